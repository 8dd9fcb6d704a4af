' A window lists document types from one unit of work and lets the user add, edit and delete them.
' Each row edit is committed at once. Adding first commits pending work, then opens a new row with
' the editor on the code column. Deleting finds the type by its code, asks for confirmation and
' refuses if any document header uses that code. Failed commits are logged, rolled back and the
' collection reloaded.
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.Xpo
Imports ZenvaLin.Ralnono
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports ZenvaLin.ORDER

Public Class XRUTypeDocument

    Private Sub XRUTypeDocument_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        skin.GridView.GridNoFilter(GrvDocType, UnitOfWork1)
        skin.GridView.GridNoButton(GrdCtlTypeDoc)
    End Sub

    Private Sub GrvDocType_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvDocType.RowUpdated
        Try
            ' Each edited row is saved at once. A failed save is logged, shown and discarded.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Messaging.LogMsg(ex)
            UnitOfWork1.RollbackTransaction()
            XpCollDocType.Reload()
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try

            ' Pending edits are saved before the new row is opened. If this commit throws, no row
            ' is added and the error is only logged.
            UnitOfWork1.CommitChanges()
            GrvDocType.AddNewRow()
            GrvDocType.FocusedColumn = coldot_code
            GrvDocType.ShowEditor()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        ' The type is matched on the focused row's code. If nothing matches, the click does
        ' nothing.
        Dim DocType = UnitOfWork1.FindObject(Of ORDER.DOCTYPE)(New BinaryOperator("dot_code", GrvDocType.GetFocusedRowCellValue("dot_code")))
        If IsNothing(DocType) = False Then
            If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette édition ?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim coll As New XPCollection(Of DOCENTETE)(UnitOfWork1)
                coll.Criteria = New BinaryOperator("dot_code", DocType.dot_code)
                ' The delete is blocked when even one document header carries this code.
                If coll.Count > 0 Then
                    XtraMessageBox.Show("Des documents sont liés au type sélectionné", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' The delete stays pending in the unit of work until the commit below. On failure,
                ' the rollback and reload bring the row back.
                DocType.Delete()
                Try
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Messaging.LogMsg(ex)
                    UnitOfWork1.RollbackTransaction()
                    XpCollDocType.Reload()
                End Try
            End If
        End If
    End Sub


    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Close()
    End Sub

End Class
