' Lets the user view, add, edit and delete document statuses (DOCSTATUT records) in a grid backed
' by UnitOfWork1. On load, shared ribbon and grid settings are applied. Each finished row edit is
' committed at once. New rows start as client-quote statuses, and a status cannot be deleted while
' any document header still uses it. Commit errors are logged, not shown.
Imports ZenvaLin.ORDER
Imports DevExpress.Xpo
Imports System.Linq
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class XRUDocStatut
    Private Sub XRUDocStatut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvStatut, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlStatut)
    End Sub

    Private Sub GrvStatut_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvStatut.InitNewRow
        ' Each new row gets its dot_code set to the client-quote document type before the user
        ' types anything.
        GrvStatut.SetFocusedRowCellValue(coldot_code, SuiviProdEnum.TypeDoc.DevisClient)
    End Sub

    Private Sub GrvStatut_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvStatut.RowUpdated
        Try

            ' A failed commit is only logged, so the edit stays pending in the unit of work until
            ' a later commit.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending edits are committed first; if that commit throws, no new row is added.
            UnitOfWork1.CommitChanges()
            GrvStatut.AddNewRow()
            GrvStatut.FocusedColumn = coldst_code
            GrvStatut.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim Xp As DOCSTATUT
        ' Looks up the status by the focused row's dst_code; if nothing matches, Xp is Nothing and
        ' the click does nothing.
        Xp = UnitOfWork1.FindObject(Of DOCSTATUT)(New DevExpress.Data.Filtering.BinaryOperator("dst_code", GrvStatut.GetFocusedRowCellValue("dst_code")))
        If Not IsNothing(Xp) Then


            If (XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette élément", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                Dim _DocEnt As XPCollection(Of DOCENTETE)
                _DocEnt = New XPCollection(Of DOCENTETE)(UnitOfWork1)
                _DocEnt.Criteria = New DevExpress.Data.Filtering.BinaryOperator("doe_statut", Xp.dst_code)
                ' Deletion is refused when at least one DOCENTETE record has doe_statut equal to
                ' this status code.
                If _DocEnt.Count > 0 Then
                    XtraMessageBox.Show("Cet élément est en lien avec un ou plusieurs documents (Vente/Achat).", "Suppression", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    Xp.Delete()
                End If

                Try
                    ' The deletion is only saved by this commit; a failure here is logged.
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try


            End If


        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
