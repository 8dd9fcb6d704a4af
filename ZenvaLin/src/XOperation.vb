' Edits a grid of ORDER.OPERATION records bound to XpCollOperation and saves them through
' UnitOfWork1. Row edits and confirmed navigator deletions commit at once, and failures are
' logged, not rethrown.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class XOperation

    Private Sub XOperation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridFilter(GrvOperation, UnitOfWork1)
    End Sub

    Private Sub GrvOperation_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvOperation.RowUpdated
        ' The record is read from the current position of XpCollOperation's binding context, not
        ' from the event arguments.
        Dim ope As ORDER.OPERATION = CType(TryCast(BindingContext(XpCollOperation), CurrencyManager).Current, ORDER.OPERATION)
        ' Rows with an empty code are not committed and stay pending in UnitOfWork1 until a later
        ' commit.
        If Not (String.IsNullOrEmpty(ope.ope_code)) Then
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End If
    End Sub

    Private Sub GrdOperation_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdOperation.EmbeddedNavigator.ButtonClick

        ' With no rows, every navigator button keeps its default behaviour.
        If XpCollOperation.Count > 0 Then
            Dim ope As ORDER.OPERATION = CType(TryCast(BindingContext(XpCollOperation), CurrencyManager).Current, ORDER.OPERATION)
            Select Case e.Button.ButtonType
                Case NavigatorButtonType.Remove
                    If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette opération", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ope.Delete()
                        ' Marking the click handled stops the grid's own removal, so only
                        ' ope.Delete and the commit remove the row.
                        e.Handled = True
                        Try
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)
                        End Try
                    Else
                        ' Declining also cancels the default removal, leaving the row in place.
                        e.Handled = True
                    End If
            End Select
        End If

    End Sub

    Private Sub SplExportExcel_Click(sender As Object, e As EventArgs) Handles SplExportExcel.Click
        ' The export always uses the same file name.
        Ralnono.skin.GridView.ExportExcel(GrvOperation, "ListeOperation.xls")
    End Sub
End Class
