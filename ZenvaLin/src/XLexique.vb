' Shows LEXIQUE records in a grid bound to XpCollLexique and saves changes through the XPO unit of
' work UnitOfWork1. Edited rows are committed at once, the navigator's Remove button deletes the
' current record after confirmation, and the validate button commits, calls GlobLexique.initColl
' and closes the form.
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class XLexique

    Private Sub XLexique_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Ralnono.skin.GridView.GridFilter(GrvLexique, UnitOfWork1)

    End Sub

    Private Sub GrvLexique_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvLexique.RowUpdated

        ' Each updated row is saved right away, so edits do not pile up until the form closes.
        UnitOfWork1.CommitChanges()
    End Sub

    Private Sub GrdLexique_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdLexique.EmbeddedNavigator.ButtonClick

        '///Commandes de navigation
        If XpCollLexique.Count > 0 Then

            ' The Count check above ensures the currency manager has a current record to cast.
            Dim currentLex As LEXIQUE = CType(TryCast(Me.BindingContext(XpCollLexique), CurrencyManager).Current, LEXIQUE)

            '-----Commande Supprimer--------
            If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
                ' Any answer but Yes marks the click handled, so the navigator removes nothing.
                If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cet élément?", "Demande de confirmation", _
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then e.Handled = True : Exit Sub
                currentLex.Delete()
                Try
                    UnitOfWork1.CommitChanges()
                    ' Marking the click handled stops the navigator's own removal, because the
                    ' object is already deleted through XPO; if the commit fails the deletion
                    ' is rolled back and the row is kept.
                    e.Handled = True
                Catch ex As Exception
                    ' The collection is reloaded after the rollback so the grid again shows the
                    ' stored rows.
                    UnitOfWork1.RollbackTransaction()
                    XpCollLexique.Reload()
                    e.Handled = True
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try


            End If
            '-----------------------------------
        End If

    End Sub

    Private Sub SplValider_Click(sender As System.Object, e As System.EventArgs) Handles SplValider.Click

        ' The commit runs first, so pending changes are saved before initColl runs and the form
        ' closes.
        UnitOfWork1.CommitChanges()
        GlobLexique.initColl()
        Me.Close()

    End Sub
End Class
