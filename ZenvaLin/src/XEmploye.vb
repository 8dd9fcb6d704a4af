' Lists employees from an XPO collection in a grid, reloads it whenever the form is activated, and
' saves edits and deletions at once through the form's single unit of work. The row-update handler
' and the navigator-remove handler both take the current employee from the form's currency manager
' and commit. On failure they log, roll back and reload so the grid matches the store again.
Imports DevExpress.XtraEditors
Public Class XEmploye

    Private Sub SplExportExcel_Click(sender As Object, e As EventArgs) Handles SplExportExcel.Click
        Ralnono.skin.GridView.ExportExcel(GrvEmp, "ListeEmployes.xls")
    End Sub

    Private Sub XEmploye_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        XpCollEmp.Reload()
    End Sub

    Private Sub XEmploye_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Grid filtering is set up once on load, tied to the same unit of work that later commits.
        Ralnono.skin.GridView.GridFilter(GrvEmp, UnitOfWork1)
    End Sub

    Private Sub GrvEmp_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvEmp.RowUpdated
        'si c'est le curent qui est modifié
        Dim row As ORDER.EMPLOYE = TryCast(BindingContext(XpCollEmp), CurrencyManager).Current
        ' A row whose employee code is null or empty is left uncommitted, so a new employee is
        ' saved only once it has a code.
        If Not String.IsNullOrEmpty(row.emp_code) = True Then
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                ' Failures are logged, shown to the user, and the pending changes are discarded.
                Ralnono.Core.Messaging.LogMsg(ex)
                UnitOfWork1.RollbackTransaction()
                XpCollEmp.Reload()
            End Try
        End If
    End Sub
    Private Sub GrdCtlEmp_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlEmp.EmbeddedNavigator.ButtonClick
        ' Manage remove
        If XpCollEmp.Count > 0 Then
            Dim row As ORDER.EMPLOYE = TryCast(BindingContext(XpCollEmp), CurrencyManager).Current
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cet employé?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    row.Delete()
                    ' Marking the click as handled stops the grid's own removal, because the
                    ' object has already been deleted above.
                    e.Handled = True
                    'Update
                    Try
                        UnitOfWork1.CommitChanges()
                    Catch ex As Exception
                        Ralnono.Core.Messaging.LogMsg(ex)
                        UnitOfWork1.RollbackTransaction()
                        XpCollEmp.Reload()
                    End Try
                Else
                    ' Declining also suppresses the default removal, so the employee stays in the
                    ' grid.
                    e.Handled = True
                End If
            End If
        End If
    End Sub

End Class
