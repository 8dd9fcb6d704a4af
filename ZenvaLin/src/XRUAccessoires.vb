' A form for maintaining ORDER.ACCESSOIRES records through a grid bound to XpCollAccessoire, with
' every change going through the single UnitOfWork1. Load applies shared grid and ribbon skin
' helpers. Row edits commit at once, and ribbon buttons add a row, delete the focused record after
' confirmation, or close the form. Because all handlers share UnitOfWork1, each commit flushes
' every change it holds.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Public Class XRUAccessoires

    Private Sub XRUAccessoires_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Ralnono.skin.GridView.GridFilter(GrvAccessoires, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlAccessoire)
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
    End Sub

    Private Sub GrvAccessoires_RowUpdated(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvAccessoires.RowUpdated
        Try
            ' Each edited row is saved as soon as the grid finishes updating it. A failed commit
            ' is logged, shown to the user, and the pending change is cancelled.
            UnitOfWork1.CommitChanges()
        Catch ex As System.Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            UnitOfWork1.RollbackTransaction()
            XpCollAccessoire.Reload()
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Outstanding edits are saved before the blank row is added, so if this commit fails,
            ' no row is added and the error is only logged.
            UnitOfWork1.CommitChanges()
            GrvAccessoires.AddNewRow()
            GrvAccessoires.FocusedColumn = colacc_libelle
            GrvAccessoires.ShowEditor()
        Catch ex As System.Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupp_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupp.ItemClick
        Dim acc As ORDER.ACCESSOIRES
        ' The record is found by the acc_code of the focused row. With no focused row or no match,
        ' acc is Nothing and the click does nothing.
        acc = UnitOfWork1.FindObject(Of ORDER.ACCESSOIRES)(New BinaryOperator("acc_code", GrvAccessoires.GetFocusedRowCellValue("acc_code")))
        If Not IsNothing(acc) Then
            If XtraMessageBox.Show("Voulez-vous supprimer l' accessoire : " & acc.acc_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                UnitOfWork1.Delete(acc)
                UnitOfWork1.PurgeDeletedObjects()
                UnitOfWork1.CommitChanges()
                ' Reloading the collection refreshes the grid so the deleted record no longer
                ' shows.
                XpCollAccessoire.Reload()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
