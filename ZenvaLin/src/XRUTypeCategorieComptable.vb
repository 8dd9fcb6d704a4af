''' <summary>
''' Form for maintaining accounting-category types in a grid bound through UnitOfWork1, which every
''' handler shares. Row edits are committed as soon as a row is updated, and the Add button commits
''' pending work before opening a new row. Deletion asks for confirmation and is refused while any
''' TVA, CATEGORIE_COMPTABLE or CATEGORIE_COMPTABLE_VISU record still references the type's code.
''' </summary>
Public Class XRUTypeCategorieComptable

    Private Sub XRUTypeCategorieComptable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ZenvaLin.Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        ZenvaLin.Ralnono.skin.GridView.GridNoFilter(GrvType, UnitOfWork1)
    End Sub

    Private Sub GrvType_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvType.RowUpdated
        Try
            ' Errors are logged rather than rethrown, so a failed row stays pending in the unit of
            ' work until the next commit.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending changes are saved first so that an earlier new row is not left uncommitted
            ' when another one starts.
            Me.UnitOfWork1.CommitChanges()
            GrvType.AddNewRow()
            ' Focusing the label column and opening its editor lets the user start typing the new
            ' row right away.
            GrvType.FocusedColumn = Me.coltyc_libelle
            GrvType.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        ' The focused row's tyc_code is looked up in the same unit of work, and nothing happens if
        ' no object matches.
        Dim objType As ORDER.TYPE_CATEGORIE_COMPTABLE = UnitOfWork1.FindObject(Of ORDER.TYPE_CATEGORIE_COMPTABLE)(New DevExpress.Data.Filtering.BinaryOperator("tyc_code", GrvType.GetFocusedRowCellValue("tyc_code")))
        If Not IsNothing(objType) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer le type : " & objType.tyc_libelle & " ?",
                            "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim xpCollTva As New DevExpress.Xpo.XPCollection(Of ORDER.TVA)(UnitOfWork1)
                ' "tyc_code!Key" compares the key of the referenced type object with the code; the
                ' three checks run in order, and the first one that finds a reference warns and
                ' leaves.
                xpCollTva.Criteria = New DevExpress.Data.Filtering.BinaryOperator("tyc_code!Key", objType.tyc_code)
                If xpCollTva.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Ce type est lié à un ou plusieurs TVA", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                xpCollTva.Dispose()

                Dim xpCollCat As New DevExpress.Xpo.XPCollection(Of ORDER.CATEGORIE_COMPTABLE)(UnitOfWork1)
                xpCollCat.Criteria = New DevExpress.Data.Filtering.BinaryOperator("tyc_code!Key", objType.tyc_code)
                If xpCollCat.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Ce type est lié à une ou plusieurs catégorie comptable", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                xpCollCat.Dispose()

                Dim xpCollVisu As New DevExpress.Xpo.XPCollection(Of ORDER.CATEGORIE_COMPTABLE_VISU)(UnitOfWork1)
                xpCollVisu.Criteria = New DevExpress.Data.Filtering.BinaryOperator("tyc_code!Key", objType.tyc_code)
                If xpCollVisu.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Ce type est lié à un ou plusieurs support (Article,Famille,Sous-famille...)", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                xpCollVisu.Dispose()

                UnitOfWork1.Delete(objType)
                ' The deleted object is purged and committed, then the grid's collection is
                ' reloaded so the removed row disappears.
                UnitOfWork1.PurgeDeletedObjects()
                UnitOfWork1.CommitChanges()
                XpCollType.Reload()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
