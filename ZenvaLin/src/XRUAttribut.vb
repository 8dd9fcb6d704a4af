' Maintains attribute groups (ATTRIBUT_GROUPE) and their values (ATTRIBUT_GROUPE_DETAIL) in two
' linked grids that share one XPO unit of work, UnitOfWork1. Focusing a group row refilters the
' detail collection. The second grid, the defaults for a new value, the group delete check and the
' value renumbering therefore all act on the group focused in the first grid. Row edits are
' committed as soon as a row update finishes. Both embedded navigators route Remove through
' confirmations and dependency checks, and they turn every other button into an add.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ZenvaLin.ORDER

Public Class XRUAttribut
    Private Sub XRUAttribut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs on load, before any grid event can fire, so the ribbon and both grid views are set
        ' up with the shared unit of work before the user edits anything.
        Ralnono.skin.Ribbon.InitSkin(RibbonControl, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvAttribut, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvAttributDetail, UnitOfWork1)
    End Sub

    Private Sub GrvAttribut_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GrvAttribut.FocusedRowChanged
        ' "atg_code!Key" compares the key of each value's referenced group with the focused
        ' group's atg_code, so the detail grid lists only that group's values; the filter is
        ' rebuilt on every focus change.
        XpCollAttributDetail.Criteria = New DevExpress.Data.Filtering.BinaryOperator("atg_code!Key", GrvAttribut.GetFocusedRowCellValue("atg_code"))
    End Sub

    Private Sub GrvAttribut_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvAttribut.RowUpdated
        Try
            ' Commits the whole unit of work as soon as an edited group row is posted; an
            ' exception is caught and handed to LogMsg rather than propagated.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrdAttribut_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdAttribut.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            ' Remove on the not-yet-saved new-item row is not handled here and e.Handled stays
            ' False, so the navigator's default handling applies to that row.
            If GrvAttribut.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim Attribut As ATTRIBUT_GROUPE = UnitOfWork1.FindObject(Of ATTRIBUT_GROUPE)(New DevExpress.Data.Filtering.BinaryOperator("atg_code", GrvAttribut.GetFocusedRowCellValue("atg_code")))
                If Attribut IsNot Nothing Then
                    If XtraMessageBox.Show("Voulez-vous l'attribut " + Attribut.atg_nom + "?", "Confirmation",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' XpCollAttributDetail is filtered to the focused group, so any value
                        ' still listed there blocks the delete and the group's values must be
                        ' removed first.
                        If XpCollAttributDetail.Count > 0 Then
                            XtraMessageBox.Show("Suppression impossible, vous devez supprimer les valeurs au préalable.", "Confirmation",
                                           MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Handled = True
                            Exit Sub
                        End If
                        Try
                            UnitOfWork1.Delete(Attribut)
                            ' PurgeDeletedObjects physically removes the objects marked as deleted
                            ' before the commit writes the changes.
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)
                        End Try
                    End If
                End If
                ' Marks Remove as handled whether or not the user confirmed, so the navigator
                ' never runs its own delete on a saved row.
                e.Handled = True
            End If
        Else
            ' Every navigator button other than Remove lands here and starts a new row, with the
            ' editor opened on the name column.
            Try
                GrvAttribut.AddNewRow()
                GrvAttribut.FocusedColumn = colatg_nom
                GrvAttribut.ShowEditor()
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End If
    End Sub

    Private Sub GrvAttributDetail_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvAttributDetail.InitNewRow
        ' Links a new value to the group focused above by setting its group key from that row's
        ' atg_code.
        GrvAttributDetail.SetFocusedRowCellValue("atg_code!Key", GrvAttribut.GetFocusedRowCellValue("atg_code"))
    End Sub

    Private Sub GrvAttributDetail_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvAttributDetail.RowUpdated
        Dim att As ATTRIBUT_GROUPE_DETAIL = e.Row
        Try
            UnitOfWork1.CommitChanges()
            ' When the global globPrestashop flag is set, a second commit stamps the parent
            ' group's atg_dateModif after the value is saved, so a change to any value also dates
            ' its group.
            If globPrestashop Then
                If Not IsNothing(att.atg_code) Then
                    Dim Attribut As ATTRIBUT_GROUPE = UnitOfWork1.FindObject(Of ATTRIBUT_GROUPE)(New DevExpress.Data.Filtering.BinaryOperator("atg_code", att.atg_code))
                    If Not IsNothing(Attribut) Then
                        Attribut.atg_dateModif = Now
                        UnitOfWork1.CommitChanges()
                    End If
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrdAttributDetail_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdAttributDetail.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If GrvAttributDetail.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim Attribut As ATTRIBUT_GROUPE_DETAIL = UnitOfWork1.FindObject(Of ATTRIBUT_GROUPE_DETAIL)(
                    New DevExpress.Data.Filtering.BinaryOperator("atd_code", GrvAttributDetail.GetFocusedRowCellValue("atd_code")))
                If Attribut IsNot Nothing Then
                    If XtraMessageBox.Show("Voulez-vous supprimer le détail  " + Attribut.atd_valeur + "?", "Confirmation",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        'Test si détail utilisé
                        Dim coll As New XPCollection(Of ARTICLE_VALEUR_ATTRIBUT)(UnitOfWork1)
                        ' Looks for article attribute values that reference this value. If some
                        ' exist and the user agrees, they are deleted and committed before the
                        ' value itself is deleted. Answering No leaves the procedure at once.
                        coll.Criteria = New DevExpress.Data.Filtering.BinaryOperator("atd_code", Attribut.atd_code)
                        If coll.Count > 0 Then
                            Dim res As DialogResult = XtraMessageBox.Show("Ce détail  " + Attribut.atd_valeur _
                                                           + " est lié à un ou plusieurs articles. Etes-vous sur de le supprimer ?", "Confirmation",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            If res = DialogResult.Yes Then
                                UnitOfWork1.Delete(coll)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            Else
                                Exit Sub
                            End If
                        End If
                        Dim coll1 As New XPCollection(Of DOCLIGNE)(UnitOfWork1)
                        ' Sales document lines that reference this value only produce an
                        ' information message, and execution still reaches the value delete below.
                        coll1.Criteria = New DevExpress.Data.Filtering.BinaryOperator("atd_code!Key", Attribut.atd_code)
                        If coll1.Count > 0 Then
                            XtraMessageBox.Show("Ce détail  " + Attribut.atd_valeur _
                                                           + " est lié à un ou plusieurs lignes de vente.", "Suppression",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            UnitOfWork1.Delete(coll1)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        End If
                        Try
                            ' Deleting the value has its own Try, so a failure here is logged
                            ' after the link deletions above have already been committed.
                            UnitOfWork1.Delete(Attribut)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)
                        End Try
                    End If
                End If
                e.Handled = True
            End If
        Else
            Try
                GrvAttributDetail.AddNewRow()
                GrvAttributDetail.FocusedColumn = colatd_valeur
                GrvAttributDetail.ShowEditor()
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End If
    End Sub

    Private Sub BarButtonFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFermer.ItemClick
        ' Closes without committing, and rows already committed by the RowUpdated handlers stay
        ' saved.
        Close()
    End Sub

    Private Sub BarButtonValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonValider.ItemClick
        Try
            ' Commits before closing; if the commit throws, Close is skipped and the form stays
            ' open.
            UnitOfWork1.CommitChanges()
            Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnReOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnReOrg.ItemClick
        Dim col As New XPCollection(Of ATTRIBUT_GROUPE_DETAIL)(UnitOfWork1)
        ' n holds the next order number to assign, starting at 1.
        Dim n As Integer = 1
        Try
            If GrvAttribut.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim atg As ATTRIBUT_GROUPE = UnitOfWork1.FindObject(Of ATTRIBUT_GROUPE)(
                    New DevExpress.Data.Filtering.BinaryOperator("atg_code", GrvAttribut.GetFocusedRowCellValue("atg_code")))
                If atg IsNot Nothing Then
                    If XtraMessageBox.Show("Voulez-vous mettre à jour l'ordre des attributs du groupe : " + atg.atg_nom + " ?", "Maj ordre",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                        col.Criteria = New DevExpress.Data.Filtering.BinaryOperator("atg_code", atg.atg_code)
                        ' Sorting by atd_code in ascending order fixes the new order, so values
                        ' with codes 12, 5 and 30 receive atd_ordre 2, 1 and 3.
                        col.Sorting.Add(New DevExpress.Xpo.SortProperty("atd_code", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        If Not col.Count = 0 Then
                            For Each cc As ATTRIBUT_GROUPE_DETAIL In col
                                cc.atd_ordre = n
                                n = n + 1
                                ' The commit sits inside the loop, so each renumbered value is
                                ' saved on its own, and a failure part-way leaves the earlier
                                ' values already renumbered.
                                UnitOfWork1.CommitChanges()
                            Next
                            ' The group's atg_dateModif is stamped once after all its values are
                            ' renumbered, and this step is skipped when the group has no values.
                            atg.atg_dateModif = Now
                            UnitOfWork1.CommitChanges()
                        End If
                        col.Dispose()
                        Ralnono.Core.waitForm.CloseWait(Me)
                    End If
                End If
            End If
            ' Both collections are reloaded so the grids show the stored order, and this also runs
            ' when nothing was changed.
            XpCollAttributDetail.Reload()
            XpCollAttribut.Reload()
        Catch ex As Exception
            ' Closes the wait form on failure so it does not stay over the form once the error has
            ' been logged.
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
