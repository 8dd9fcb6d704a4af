' Lets a user list, add, edit and delete nutritional elements in a grid, with every change written
' through UnitOfWork1. Row edits are committed as soon as a row is updated, and the Add button
' commits pending edits before it opens a new row. Both deletion paths work the same way. Each
' looks the element up by elem_code, asks for confirmation and refuses when any
' ARTICLE_ELEMNUTRITIONNEL row references it. Otherwise it deletes, purges and commits.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ZenvaLin.Ralnono

Public Class XElementNutritionnel
    Private Sub XElementNutritionnel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call skin.GridView.GridNoFilter(GrvElement, UnitOfWork1)

        ' Hiding Append and Remove leaves adding and deleting to the SplAjouter and SplSupprimer
        ' buttons.
        GrdCtlElement.EmbeddedNavigator.Buttons.Append.Visible = False
        GrdCtlElement.EmbeddedNavigator.Buttons.Remove.Visible = False
    End Sub

    Private Sub GrvElement_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvElement.RowUpdated
        Try
            ' Each edited row is saved at once; a failed commit is only logged and is not rolled
            ' back here.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrdCtlElement_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlElement.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            ' The grid's new-item row has no stored element yet,
            ' so only saved rows are looked up.
            If GrvElement.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim Elnt As ORDER.ELEMENTNUTRITIONNEL = UnitOfWork1.FindObject(Of ORDER.ELEMENTNUTRITIONNEL)(New DevExpress.Data.Filtering.BinaryOperator("elem_code", GrvElement.GetFocusedRowCellValue("elem_code")))
                If Not Elnt Is Nothing Then
                    If XtraMessageBox.Show("Voulez-vous supprimer l'élément " + Elnt.elem_libelle + "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        Dim SousElement As DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_ELEMNUTRITIONNEL) = New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_ELEMNUTRITIONNEL)(UnitOfWork1)
                        ' The "!Key" suffix compares the key of the referenced element rather than
                        ' the object itself, so any article linked to this code counts.
                        SousElement.Criteria = New BinaryOperator("elem_code!Key", Elnt.elem_code)
                        If SousElement.Count > 0 Then
                            XtraMessageBox.Show("Cet élément ne peut être supprimé car il est lié à un ou plusieurs articles.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return
                        End If
                        Try
                            ' Purging after Delete removes the objects marked as deleted, and the
                            ' commit then writes the removal to the database.
                            UnitOfWork1.Delete(Elnt)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            ' On failure the transaction is rolled back and XpCollElement
                            ' reloaded, so the grid shows the stored rows again.
                            UnitOfWork1.RollbackTransaction()
                            XpCollElement.Reload()
                            Core.Messaging.LogMsg(ex)
                        End Try
                    End If
                End If
                ' Marking the event handled stops the grid from also removing the row itself,
                ' whether the user confirmed, declined or was refused because of linked articles.
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub SplFermer_Click(sender As Object, e As EventArgs) Handles SplFermer.Click
        Me.Close()
    End Sub

    Private Sub SplAjouter_Click(sender As Object, e As EventArgs) Handles SplAjouter.Click
        Try
            ' Committing first saves any row still being edited, so the new row starts after the
            ' earlier changes are stored.
            UnitOfWork1.CommitChanges()
            GrvElement.AddNewRow()
            ' Focusing colelem_libelle and opening its editor lets the user type the label
            ' straight away.
            GrvElement.FocusedColumn = colelem_libelle
            GrvElement.ShowEditor()
        Catch ex As Exception
            Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SplSupprimer_Click(sender As Object, e As EventArgs) Handles SplSupprimer.Click
        ' No focused row, or a new row whose code is still empty, ends here without any prompt.
        If IsNothing(GrvElement.GetFocusedRowCellValue("elem_code")) OrElse IsDBNull(GrvElement.GetFocusedRowCellValue("elem_code")) Then Return
        ' The cell value is converted through its string to an Integer, so elem_code is expected
        ' to hold an integral number.
        Dim element As ORDER.ELEMENTNUTRITIONNEL = UnitOfWork1.FindObject(Of ORDER.ELEMENTNUTRITIONNEL)(New BinaryOperator("elem_code", CInt(GrvElement.GetFocusedRowCellValue("elem_code").ToString)))
        If Not IsNothing(element) Then
            If XtraMessageBox.Show("Voulez-vous supprimer la catégorie nutritionnelle : " + element.elem_libelle + " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim SousElement As DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_ELEMNUTRITIONNEL) = New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_ELEMNUTRITIONNEL)(UnitOfWork1)
                SousElement.Criteria = New BinaryOperator("elem_code!Key", element.elem_code)
                ' In the navigator path the refusal returns at once. Here it shows a warning and
                ' then still reaches the Dispose below.
                If SousElement.Count > 0 Then
                    XtraMessageBox.Show("Cette catégorie nutritionnelle est liée à un ou plusieurs articles", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    UnitOfWork1.Delete(element)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    ' Reloading refreshes the grid's data source after the commit.
                    XpCollElement.Reload()
                End If
                SousElement.Dispose()
            End If
        End If
    End Sub

End Class
