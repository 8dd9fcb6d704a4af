' Maintains the article-unit list in a grid bound to UnitOfWork1 and XpCollArticleUnite. The
' constructor reads the dossier with dos_code 1 to add its soc_type to the type combo and to show
' or hide the barquettage coefficient column. Grid edits are committed when a row is validated,
' and new rows start with the type STANDARD. Changing a unit's type can be pushed to every article
' using that unit. Both delete paths, the navigator Remove button and BarButtonItem1, refuse to
' delete a unit that any article still references.
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Public Class XRUArticle_Unite
    Private m_dossier As ORDER.DOSSIER

    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
        If Not IsNothing(m_dossier) Then
            If Not String.IsNullOrEmpty(m_dossier.soc_type) Then
                RpCombo_type.Items.Add(m_dossier.soc_type)
            End If
            ' The coefficient column is shown only when the dossier's soc_optBarquettage is set,
            ' and is re-evaluated each time the form is constructed.
            If m_dossier.soc_optBarquettage Then
                Me.colaru_coeffBarquettage.Visible = True
            Else
                Me.colaru_coeffBarquettage.Visible = False
            End If
        End If
    End Sub

    Private Sub XRUArticle_Unite_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridNoFilter(Me.GrvArticleUnite, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlArticleUnite)
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
    End Sub
    Private Sub GrvArticleUnite_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvArticleUnite.InitNewRow
        ' During InitNewRow the focused row is the new-item row, so each new unit gets art_type
        ' "STANDARD" before the user types anything.
        GrvArticleUnite.SetFocusedRowCellValue("art_type", "STANDARD")
    End Sub

    Private Sub RpCombo_type_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RpCombo_type.EditValueChanging
        Try
            ' Only a real change of value leads to propagation, so re-selecting the same type does
            ' nothing. Exceptions in this block are only logged, and e.Cancel is never set, so the
            ' edit itself always goes ahead.
            If Not e.OldValue.ToString = e.NewValue.ToString Then
                Dim xArticle = New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE)(UnitOfWork1)
                ' Articles are matched on art_unite against the focused row's code. For example,
                ' with 3 matching articles the prompt reads "le(s) 3 article(s)".
                xArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_unite", GrvArticleUnite.GetFocusedRowCellValue(colaru_code))
                If xArticle.Count > 0 Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez vous effectuer la modification sur le(s) " & xArticle.Count & " article(s) ayant cette unité ?", "Unité", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        For Each item In xArticle
                            ' Each article takes the new type, and the unit of work is committed
                            ' once per article. Each commit also saves any other pending edits.
                            item.art_type = e.NewValue.ToString
                            UnitOfWork1.CommitChanges()
                        Next
                    End If
                End If

            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub GrvArticleUnite_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GrvArticleUnite.ValidateRow
        Try
            ' This commits everything pending in the unit of work, not just this row. A failed
            ' commit is logged, and the row is rejected so it stays in edit.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            e.Valid = False
            e.ErrorText = ex.Message
        End Try
    End Sub

    Private Sub GrdCtlArticleUnite_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlArticleUnite.EmbeddedNavigator.ButtonClick
        Dim stat As ORDER.ARTICLE_UNITE
        Dim xArticle = New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE)(UnitOfWork1)
        Try
            If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
                ' The new-item row has no stored unit, so a Remove on it is left to the grid's
                ' default handling.
                If GrvArticleUnite.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                    stat = UnitOfWork1.FindObject(Of ORDER.ARTICLE_UNITE)(New DevExpress.Data.Filtering.BinaryOperator("aru_code", GrvArticleUnite.GetFocusedRowCellValue("aru_code")))
                    If IsNothing(stat) = False Then
                        If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer l'unité " + stat.aru_libelle + "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' Articles are counted by the key of their art_unite reference, and a
                            ' count of one or more blocks the deletion.
                            xArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_unite!Key", stat.aru_code)
                            If xArticle.Count > 0 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show("Suppression impossible, L'unité est associée à un ou plusieurs articles. ", "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                e.Handled = True
                                Exit Sub
                            Else
                                Try
                                    ' Delete, purge and commit run in that order. On failure the
                                    ' transaction is rolled back and the collection is reloaded
                                    ' from the database.
                                    UnitOfWork1.Delete(stat)
                                    UnitOfWork1.PurgeDeletedObjects()
                                    UnitOfWork1.CommitChanges()
                                Catch ex As Exception
                                    Ralnono.Core.Messaging.LogMsg(ex)
                                    UnitOfWork1.RollbackTransaction()
                                    XpCollArticleUnite.Reload()
                                End Try
                            End If

                        End If
                    End If
                    ' Remove is marked handled whether or not the user confirmed, so the grid
                    ' never removes the row on its own.
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending edits are committed before the new row is added, and then the label cell
            ' opens for typing.
            UnitOfWork1.CommitChanges()
            Me.GrvArticleUnite.AddNewRow()
            Me.GrvArticleUnite.FocusedColumn = Me.colaru_libelle
            Me.GrvArticleUnite.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Exits when the focused row has no code yet, such as an unsaved new row.
        If GrvArticleUnite.GetFocusedRowCellValue("aru_code") Is Nothing Then Exit Sub
        ' The code is converted to Integer through its string form before the lookup.
        Dim artUnit = UnitOfWork1.FindObject(Of ORDER.ARTICLE_UNITE)(New DevExpress.Data.Filtering.BinaryOperator("aru_code", CInt(GrvArticleUnite.GetFocusedRowCellValue("aru_code").ToString)))
        If Not IsNothing(artUnit) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer l'unité : " & artUnit.aru_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim xArticle = New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE)(UnitOfWork1)
                xArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_unite!Key", artUnit.aru_code)
                If xArticle.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Cette unité est liée à un ou plusieurs articles", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    UnitOfWork1.Delete(artUnit)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    ' After a successful delete the grid collection is reloaded, so the removed
                    ' unit disappears from the list.
                    XpCollArticleUnite.Reload()
                End If
                ' The temporary article collection is disposed on both branches once the check is
                ' done.
                xArticle.Dispose()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
