' Edits document statuses in a grid bound to an XPO collection through one unit of work. New rows
' get a default document type, and each updated row is committed at once. Deleting through the
' grid navigator asks for confirmation and refuses when any document header uses the status code.
' Otherwise it deletes and commits. Any failed commit is logged, rolled back, and the collection
' is reloaded.
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar

Public Class XDocStatut

    Private Sub XDocStatut_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.GridView.GridNoFilter(GrvStatut, UnitOfWork1)
    End Sub

    Private Sub GrvStatut_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvStatut.InitNewRow
        ' Every new status row starts tied to the DevisClient document type.
        GrvStatut.SetFocusedRowCellValue(coldot_code, SuiviProdEnum.TypeDoc.DevisClient)
    End Sub

    Private Sub GrvStatut_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvStatut.RowUpdated
        Try
            ' Each edited row is saved at once; on error it is logged, shown, and the pending changes are dropped.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            UnitOfWork1.RollbackTransaction()
            UnitOfWork1.DropIdentityMap()
            XpCollStatut.Reload()
        End Try
    End Sub

    Private Sub GrdCtlStatut_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlStatut.EmbeddedNavigator.ButtonClick
        ' With an empty collection there is no current item, so the navigator's own action runs
        ' untouched.
        If XpCollStatut.Count > 0 Then
            Dim currentItem As ORDER.DOCSTATUT = CType(TryCast(BindingContext(XpCollStatut), CurrencyManager).Current, ORDER.DOCSTATUT)

            If (e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove) Then
                If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette élément", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim documentsLies As XPCollection(Of ORDER.DOCENTETE) = New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
                    ' Counting this collection runs the query for headers whose doe_statut equals
                    ' the status code.
                    documentsLies.Criteria = New DevExpress.Data.Filtering.BinaryOperator("doe_statut", currentItem.dst_code)
                    If documentsLies.Count > 0 Then
                        XtraMessageBox.Show("Cet élément est en lien avec un ou plusieurs documents (Vente/Achat).", "Suppression", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    Else
                        currentItem.Delete()
                        ' Marking the click handled keeps the navigator from removing the already
                        ' deleted row a second time.
                        e.Handled = True
                        Try
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)
                            UnitOfWork1.RollbackTransaction()
                            ' Dropping the identity map discards cached objects, so the reload
                            ' brings the grid back to the stored data.
                            UnitOfWork1.DropIdentityMap()
                            XpCollStatut.Reload()
                        End Try
                    End If
                Else
                    ' A "No" answer is marked handled so the navigator keeps the row.
                    e.Handled = True
                    Exit Sub
                End If
            End If
        End If
    End Sub
End Class
