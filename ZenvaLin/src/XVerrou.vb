' A grid form for editing VERROU rows through a unit of work and a bound collection. Loading sets
' the grid's filter using that unit of work. Both row edits and confirmed navigator deletions are
' committed at once. On failure, the error is logged, the transaction rolled back and the
' collection reloaded.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class XVerrou

    Private Sub XVerrou_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridFilter(GrvVerrou, UnitOfWork1)
    End Sub

    Private Sub GrvVerrou_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvVerrou.RowUpdated
        Try
            ' Each edited row is committed at once; a failure is logged and shown, its changes are dropped and the stored rows reloaded.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            UnitOfWork1.RollbackTransaction()
            XpCollVerrou.Reload()
        End Try
    End Sub

    Private Sub GrdCtrlVerrou_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs) Handles GrdCtrlVerrou.EmbeddedNavigator.ButtonClick
        ' With an empty collection, every navigator button keeps its default behaviour.
        If XpCollVerrou.Count > 0 Then
            ' The current row comes from the form's binding context for the collection.
            Dim currows As VERROU = CType(TryCast(Me.BindingContext(XpCollVerrou), CurrencyManager).Current, VERROU)
            If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
                If (XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cet élément ?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then

                    currows.Delete()
                    ' Marking the click handled stops the navigator's own removal, so deletion
                    ' only goes through the object and the commit.
                    e.Handled = True
                    Try
                        UnitOfWork1.CommitChanges()
                    Catch ex As Exception
                        Ralnono.Core.Messaging.LogMsg(ex)
                        UnitOfWork1.RollbackTransaction()
                        XpCollVerrou.Reload()
                    End Try
                Else
                    ' Declining also marks it handled, leaving the row in place.
                    e.Handled = True
                End If
            End If
        End If
    End Sub

End Class
