' Edits article families and their subfamilies in two linked grids that share one unit of work.
' Changing the focused family re-filters the subfamily collection to that family's code. New
' subfamilies take the focused family's code. Row edits commit at once. The two navigators' delete
' buttons confirm, check for dependent rows, then delete and commit through the same unit of work.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class XArticleFamille
    Private Sub XArticleFamille_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both grids get the same unit of work that every handler below commits, so all pending
        ' family and subfamily changes are saved together.
        Ralnono.skin.GridView.GridNoFilter(GrvFam, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvSsFam, UnitOfWork1)
    End Sub
    Public Sub RefreshSsFamille()
        ' A missing cell value converts to 0, which passes the check below, so the subfamily list
        ' is then filtered on code 0.
        Dim fam_code As Integer = GrvFam.GetFocusedRowCellValue("fam_code")
        If fam_code >= 0 Then
            ' Replacing the criteria reloads the collection, so focusing family 3 leaves only
            ' subfamilies whose fam_code is 3.
            XpCollSsFam.Criteria = New BinaryOperator("fam_code", fam_code)
        End If
    End Sub
    Private Sub GrvFam_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GrvFam.CellValueChanged
        RefreshSsFamille()
    End Sub
    Private Sub GrvFam_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GrvFam.FocusedRowChanged
        RefreshSsFamille()
    End Sub
    Private Sub GrvFam_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvFam.InitNewRow
        RefreshSsFamille()
    End Sub
    Private Sub GrvFam_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvFam.RowUpdated
        Try
            ' The commit comes before the refresh; if it throws, the error is logged and the
            ' subfamily filter is left as it was.
            UnitOfWork1.CommitChanges()
            RefreshSsFamille()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvSsFam_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvSsFam.InitNewRow
        ' CInt of a missing value gives 0, so having no focused family falls into the check below.
        Dim fam_code As Integer = CInt(GrvFam.GetFocusedRowCellValue("fam_code"))
        ' A code of zero or less means no saved family is focused, so the new row is given up.
        If fam_code <= 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Vous devez sélectionner une famille", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The cancel is queued with BeginInvoke so that it runs only after this handler has
            ' returned.
            Me.BeginInvoke(New MethodInvoker(AddressOf GrvSsFam.CancelUpdateCurrentRow))
            Exit Sub
        End If

        ' Giving the new row the parent's code makes it match the current filter, so it stays
        ' visible under the focused family.
        GrvSsFam.SetFocusedRowCellValue("fam_code", fam_code)

    End Sub

    Private Sub GrvSsFam_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvSsFam.RowUpdated
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrdCtlFam_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlFam.EmbeddedNavigator.ButtonClick
        'suppression
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            ' The new-item row has no stored object, and Handled is not set here, so the grid's
            ' own removal goes ahead.
            If GrvFam.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Exit Sub
            End If
            Dim fam As ZenvaLin.ORDER.ARTICLE_FAMILLE = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_code", GrvFam.GetFocusedRowCellValue("fam_code")))
            If fam Is Nothing Then
                Exit Sub
            End If

            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer la famille " & fam.fam_libelle & "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The collection holds only the focused family's subfamilies, so any count above
                ' zero means this family still has children.
                If XpCollSsFam.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Suppression impossible, vous devez supprimer les sous-familles au préalable.", "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                    Exit Sub
                End If
                Try
                    UnitOfWork1.Delete(fam)
                    ' Deleted objects are purged before the commit, so the row is removed rather
                    ' than just marked.
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try
            End If
            ' Handled is set on every path past the lookup, so the grid never removes the row
            ' itself, and answering No leaves it in place.
            e.Handled = True
        End If
    End Sub

    Private Sub GrdSsFam_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdSsFam.EmbeddedNavigator.ButtonClick
        'suppression
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If GrvSsFam.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Exit Sub
            End If

            Dim sfamille As ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", GrvSsFam.GetFocusedRowCellValue("sfm_code")))
            If sfamille Is Nothing Then
                Exit Sub
            End If

            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer la sous-famille " & sfamille.sfm_designation & "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Finding a single article with this subfamily code is enough to block the
                ' deletion.
                Dim article As ZenvaLin.ORDER.ARTICLE = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.ARTICLE)(New BinaryOperator("sfm_code", sfamille.sfm_code))
                If Not IsNothing(article) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Suppression impossible,la sous-famille est utilisée dans au moins un article: " & article.art_libelle, "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                    Exit Sub
                End If
                Try
                    UnitOfWork1.Delete(sfamille)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub SplQuitter_Click(sender As Object, e As EventArgs) Handles SplQuitter.Click
        Me.Close()
    End Sub

    Private Sub SplValider_Click(sender As Object, e As EventArgs) Handles SplValider.Click
        Try
            ' If the commit fails, the error is logged and the form stays open, whereas Quitter
            ' closes without committing.
            UnitOfWork1.CommitChanges()
            Me.Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
