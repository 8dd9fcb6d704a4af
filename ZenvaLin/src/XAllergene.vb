' A maintenance form for allergens, shown in a grid bound to XpCollAllergene and saved through
' UnitOfWork1. Grid edits are committed row by row, and the add button saves pending work before
' opening a new row for entry. Deletion and the detail dialog both act on the focused row's
' ale_code. Deletion is refused while any article link still points to the allergen. After a
' failed save, uncommitted changes are dropped and the collection is reloaded.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.Data.Helpers
Public Class XAllergene

    Private Sub XAllergene_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridFilter(GrvAllergene, UnitOfWork1)
        ' Hiding the navigator's add and remove buttons routes those actions through the form's
        ' own buttons, so every deletion passes the article-link check.
        GrdCtrlAllergene.EmbeddedNavigator.Buttons.Append.Visible = False
        GrdCtrlAllergene.EmbeddedNavigator.Buttons.Remove.Visible = False
    End Sub

    Private Sub GrvAllergene_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvAllergene.RowUpdated

        Try
            ' Each edited row is saved as soon as it is updated. On failure the error is logged,
            ' the user is told, and the pending changes in UnitOfWork1 are dropped.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            UnitOfWork1.DropChanges()
            ' Reloading after dropping makes the grid show the stored data again instead of the
            ' rejected edits.
            XpCollAllergene.Reload()
        End Try

    End Sub

    Private Sub Spl_Quitter_Click(sender As Object, e As EventArgs) Handles Spl_Quitter.Click
        Me.Close()
    End Sub

    Private Sub SplSupprimer_Click(sender As Object, e As EventArgs) Handles SplSupprimer.Click
        ' Nothing happens when there is no focused row with an ale_code value, for example when
        ' the grid is empty.
        If GrvAllergene.GetFocusedRowCellValue("ale_code") Is Nothing Then Exit Sub
        Dim allergene As ORDER.ALLERGENE
        ' The lookup goes through the same UnitOfWork1, so Delete and CommitChanges below act on
        ' an object that unit tracks.
        allergene = UnitOfWork1.FindObject(Of ORDER.ALLERGENE)(New BinaryOperator("ale_code", CInt(GrvAllergene.GetFocusedRowCellValue("ale_code").ToString())))
        If Not IsNothing(allergene) Then
            If (XtraMessageBox.Show("Voulez-vous supprimer l'allergène : " + allergene.ale_nom + " ?",
                        "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then

                Dim xpcollAllergeneArticle = New XPCollection(Of ORDER.ARTICLE_ALLERGENE)(UnitOfWork1)
                ' "ale_code!Key" compares the key of each link's allergen reference with this
                ' code, so Count gives the number of articles using the allergen.
                xpcollAllergeneArticle.Criteria = New BinaryOperator("ale_code!Key", allergene.ale_code)

                If xpcollAllergeneArticle.Count > 0 Then
                    XtraMessageBox.Show("Cet allergène est lié à un ou plusieurs articles", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    UnitOfWork1.Delete(allergene)
                    ' The purge removes the object for good instead of leaving a deferred-deletion
                    ' mark before the commit.
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    XpCollAllergene.Reload()
                End If
                xpcollAllergeneArticle.Dispose()


            End If

        End If

    End Sub

    Private Sub SplAjouter_Click(sender As Object, e As EventArgs) Handles SplAjouter.Click

        Try
            ' Saving pending edits first means a failure surfaces here, before a new row is
            ' started.
            UnitOfWork1.CommitChanges()

            GrvAllergene.AddNewRow()
            GrvAllergene.FocusedColumn = colale_nom
            GrvAllergene.ShowEditor()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            UnitOfWork1.DropChanges()
            XpCollAllergene.Reload()
        End Try

    End Sub

    Private Sub Spl_VoirDetailArt_Click(sender As Object, e As EventArgs) Handles Spl_VoirDetailArt.Click
        If GrvAllergene.GetFocusedRowCellValue("ale_code") Is Nothing Then Exit Sub
        Dim ale_code As Integer = CInt(GrvAllergene.GetFocusedRowCellValue("ale_code").ToString())
        Dim FM As XDetailAllergene = New XDetailAllergene("", ale_code)
        FM.StartPosition = FormStartPosition.CenterScreen
        ' ShowDialog blocks until the detail form closes, and the form is disposed right after.
        FM.ShowDialog()
        FM.Dispose()
    End Sub
End Class
