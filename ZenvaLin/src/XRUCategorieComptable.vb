''' <summary>
''' Maintains accounting categories in a grid backed by UnitOfWork1, saving each edited row as soon
''' as it is updated. Adding a row first commits pending edits, then opens the label editor on the
''' new row. Deleting is refused while any CATEGORIE_COMPTABLE_VISU record still references the
''' category. The web-default column is shown only when globPrestashop is True.
''' </summary>
Public Class XRUCategorieComptable

    Private Sub XRUCategorieComptable_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvCateg, UnitOfWork1)
        If globPrestashop = True Then
            colcco_webDefaut.Visible = True
        Else
            colcco_webDefaut.Visible = False
        End If
    End Sub
    Private Sub GrvCateg_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvCateg.RowUpdated

        Try
            ' Each updated row is committed at once; a failure is only logged, so its changes stay
            ' pending in UnitOfWork1 until a later commit.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick

        Try
            ' Pending edits are saved before the new row appears, so a failed commit stops the add
            ' and the error is logged instead.
            UnitOfWork1.CommitChanges()
            GrvCateg.AddNewRow()
            GrvCateg.FocusedColumn = colcco_libelle
            GrvCateg.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub
    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick

        ' The category is looked up by the focused row's cco_code; if none matches, the click does
        ' nothing.
        Dim cat As ORDER.CATEGORIE_COMPTABLE = UnitOfWork1.FindObject(Of ORDER.CATEGORIE_COMPTABLE)(New DevExpress.Data.Filtering.BinaryOperator("cco_code", GrvCateg.GetFocusedRowCellValue("cco_code")))
        If Not IsNothing(cat) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer la catégorie comptable : " + cat.cco_libelle + " ?", "Confirmation", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' The "!Key" suffix matches records whose cco_code reference has this category's
                ' key.
                Dim xpcollCtr As New DevExpress.Xpo.XPCollection(Of ORDER.CATEGORIE_COMPTABLE_VISU)(UnitOfWork1) With {
                            .Criteria = New DevExpress.Data.Filtering.BinaryOperator("cco_code!Key", cat.cco_code)
                }
                If xpcollCtr.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Cette catégorie comptable est lié à un ou plusieurs support (Article,Famille,Sous-famille...)", "Suppression impossible", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Else
                    UnitOfWork1.Delete(cat)
                    ' Purging before the commit removes the object outright, not just marking it
                    ' as deleted.
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    ' Reloading drops the deleted row from the grid.
                    XpCollCateg.Reload() 'recharge la collection
                End If
                xpcollCtr.Dispose()
            End If
        End If

    End Sub
End Class
