' Manages nutritional elements in a grid bound to UnitOfWork1, saving each finished row edit as
' soon as it is made. Rows can be deleted from the grid's embedded navigator or from a ribbon
' button. Both paths look up the focused element by elem_code and ask for confirmation. They
' refuse the deletion while any ARTICLE_ELEMNUTRITIONNEL record still references the element. The
' add button commits pending work before opening a new row for editing.
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors


Public Class XRUElementNutritionnel

    Private Sub XRUElementNutritionnel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridNoFilter(Me.GrvElement, Me.UnitOfWork1)
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)

        Ralnono.skin.GridView.GridNoButton(Me.GrdCtlElement)
    End Sub

    ''' <summary>
    ''' Each completed row edit is committed right away; failures are only logged, so the user gets
    ''' no message.
    ''' </summary>
    Private Sub GrvElement_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvElement.RowUpdated
        Try
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrdCtlElement_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlElement.EmbeddedNavigator.ButtonClick
        ' Only the Remove button is intercepted; other navigator buttons keep their default
        ' behaviour.
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            ' The new-item row has no stored element yet, so it is left to the navigator's default
            ' removal.
            If Not GrvElement.FocusedRowHandle = GridControl.NewItemRowHandle Then

                Dim elementEnCours = Me.UnitOfWork1.FindObject(Of ELEMENTNUTRITIONNEL)(New BinaryOperator("elem_code", GrvElement.GetFocusedRowCellValue("elem_code")))

                If Not elementEnCours Is Nothing Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer l'élément " & elementEnCours.elem_libelle & "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        Dim colElemNutriArticle = New XPCollection(Of ARTICLE_ELEMNUTRITIONNEL)(Me.UnitOfWork1)
                        ' Counts article links to this element; any count above zero blocks the
                        ' deletion.
                        colElemNutriArticle.Criteria = New BinaryOperator("elem_code!Key", elementEnCours.elem_code)
                        If colElemNutriArticle.Count > 0 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show("Cet élément ne peut être supprimé car il est lié à un ou plusieurs articles.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Try
                                Me.UnitOfWork1.Delete(elementEnCours)
                                ' Deleted objects are physically purged before commit instead of
                                ' remaining flagged as deleted.
                                Me.UnitOfWork1.PurgeDeletedObjects()
                                Me.UnitOfWork1.CommitChanges()
                            Catch ex As Exception
                                Core.Messaging.LogMsg(ex)
                            End Try

                        End If
                    End If
                End If
                ' Set for every existing row, even when the user cancels or the deletion is
                ' refused, so the navigator never removes the row itself.
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Saving first keeps edits to the previous row from being mixed into the new row's
            ' work.
            Me.UnitOfWork1.CommitChanges()
            Me.GrvElement.AddNewRow()

            ' Opens the editor on the label column so typing can start straight away.
            Me.GrvElement.FocusedColumn = Me.colelem_libelle
            Me.GrvElement.ShowEditor()
        Catch ex As Exception
            Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        ' The cell value is converted to an integer before it is used in the lookup.
        Dim elementCourant As ELEMENTNUTRITIONNEL = Me.UnitOfWork1.FindObject(Of ELEMENTNUTRITIONNEL)(New BinaryOperator("elem_code", CInt(GrvElement.GetFocusedRowCellValue("elem_code").ToString)))

        If Not IsNothing(elementCourant) Then
            If XtraMessageBox.Show("Voulez-vous supprimer la catégorie nutritionnelle : " & elementCourant.elem_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim colElemNutriArticle = New XPCollection(Of ARTICLE_ELEMNUTRITIONNEL)(Me.UnitOfWork1)
                colElemNutriArticle.Criteria = New BinaryOperator("elem_code!Key", elementCourant.elem_code)


                If colElemNutriArticle.Count > 0 Then
                    XtraMessageBox.Show("Cette catégorie nutritionnelle est liée à un ou plusieurs articles", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Me.UnitOfWork1.Delete(elementCourant)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()
                    ' Reloads the bound collection so the grid no longer shows the purged element.
                    Me.XpCollElement.Reload()
                End If
                ' The link-check collection is disposed whether or not the element was deleted.
                colElemNutriArticle.Dispose()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
