' A touch-screen order form uses these handlers to swap one tile view, TileVFamArticle on
' GrdCtlArticle, between family, sub-family and article tiles. Each switch handler removes the
' current columns and tile template, rebinds the grid to another XPO collection, rebuilds the
' template and records the shown list in m_tablerecherche. ItemCustomize reads that field to
' choose how each tile is decorated, and a tile click passes the focused row's codes to
' ActualiseTuiles. Other handlers duplicate the current quote or order, release the document lock,
' keep the header groups expanded together and supply tooltips.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core.Messaging
Imports ZenvaLin.Ralnono.Core.ModuleParam
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Tile
Partial Public Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Removes the lock keyed "&lt;m_typedoc&gt;_&lt;piece number&gt;", for example m_typedoc 20
    ''' and piece 1234 give "20_1234". The number comes from the loaded ocom when there is one,
    ''' otherwise from the piece text box.
    ''' </summary>
    Public Function VerrouLibereOldPiece()
        If Not IsNothing(ocom) Then
            Ralnono.Core.Verrouillage.supprimerVerrou(m_typedoc & "_" & Me.ocom.doe_piece)
        Else
            Ralnono.Core.Verrouillage.supprimerVerrou(m_typedoc & "_" & Me.doe_pieceTextEdit.Text)

        End If
    End Function

    Private Sub doe_prestaExterieurCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles doe_prestaExterieurCheckEdit.CheckedChanged


    End Sub

    ''' <summary>
    ''' Copies GroupInfo's expanded state to the client and order groups, so the three always open
    ''' or close together.
    ''' </summary>
    Private Sub GroupInfo_Click(sender As Object, e As EventArgs) Handles GroupInfo.Click
        If Me.GroupInfo.Expanded Then
            Me.GroupClient.Expanded = True
            Me.GroupComm.Expanded = True

        Else
            Me.GroupClient.Expanded = False
            Me.GroupComm.Expanded = False

        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, lets XDuplication collect the target client, delivery address, date
    ''' and time, then duplicates through ocom.dupliquer. On success it opens the copy in a new form
    ''' under the same MDI parent and closes this one.
    ''' </summary>
    Private Sub BarBtnDupliquer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnDupliquer.ItemClick
        Dim Client As String = ""
        Dim Livraison As Integer = 0
        Dim message As String = ""
        Try
            ' Type 30 gets the quote wording, and every other document type gets the order
            ' wording.
            Select Case m_typedoc

                Case 30
                    message = "Voulez-vous dupliquer ce devis ?"
                Case Else
                    message = "Voulez-vous dupliquer cette commande ?"
            End Select

            If XtraMessageBox.Show(message, "Dupliquer", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
               = DialogResult.Yes Then
                If Not IsNothing(ocom) Then
                    ' Only documents whose dot_code is 20 or 30 are duplicated, and for any other
                    ' code answering Yes does nothing.
                    If (ocom.dot_code = 20 Or ocom.dot_code = 30) Then
                        Dim ofrm = New ZenvaLin.XDuplication(ocom)
                        ofrm.StartPosition = FormStartPosition.CenterScreen
                        ofrm.ShowDialog()
                        ' The copy is made only when the dialog returned a client and a delivery
                        ' date that is not the default value. Otherwise the handler ends quietly.
                        If ofrm.m_oclient IsNot Nothing And (Not (IsNothing(ofrm.m_DateLiv)) And ofrm.m_DateLiv <> Nothing) Then
                            Client = ofrm.m_oclient.cli_code
                            ' Livraison stays 0 when no delivery address was chosen in the dialog.
                            If Not IsNothing(ofrm.m_oLiv) Then Livraison = ofrm.m_oLiv.clv_code
                            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                            Dim idoc = ocom.dupliquer(UnitOfWork1, Me.oDossier, Client, Livraison, ofrm.m_DateLiv, ofrm.m_HeureLiv)
                            ' dupliquer returns the new document id, and any value of 0 or less is
                            ' treated as a failed duplication.
                            If idoc > 0 Then
                                Dim f1 As XRUCommandeFicheTactileV3 = New XRUCommandeFicheTactileV3(idoc, Me.m_typedoc)
                                f1.Tag = "Commande " & idoc.ToString
                                f1.MdiParent = Me.MdiParent
                                f1.Show()
                                ' The wait form was shown against Me, so it is closed before this
                                ' form closes.
                                Ralnono.Core.waitForm.CloseWait(Me)
                                Me.Close()
                            Else
                                Ralnono.Core.waitForm.CloseWait(Me)
                                XtraMessageBox.Show("Erreur lors de la duplication.", "Dupliquer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If

                    End If

                End If
            End If


        Catch ex As Exception
            ' The wait form is closed here as well, so an exception during duplication does not
            ' leave it on screen; the error is only logged.
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the tiles to families. If a fam_libelle column already exists, families are already
    ''' shown and the handler returns without rebuilding.
    ''' </summary>
    Private Sub Spl_Famille_Click(sender As Object, e As EventArgs) Handles Spl_Famille.Click
        Dim col As New GridColumn()
        Dim crit_tuile_fam As BinaryOperator = Nothing
        Dim crit_tuile_ssfam As BinaryOperator = Nothing
        Try

            ' With soc_AfficheTuile off, both criteria stay Nothing. CriteriaOperator.And then
            ' ignores the missing operand, so only the fam_code > 0 filter applies.
            If oDossier.soc_AfficheTuile Then
                crit_tuile_fam = New BinaryOperator("fam_visibleTuile", True)
                crit_tuile_ssfam = New BinaryOperator("sfm_visibleTuile", True)
            End If


            If IsNothing(TileVFamArticle.Columns.ColumnByFieldName("fam_libelle")) Then
                ' Columns are removed one at a time from index 0 until the view has none left.
                While TileVFamArticle.Columns.Count > 0
                    TileVFamArticle.Columns.Remove(TileVFamArticle.Columns(0))
                End While
                ' m_tablerecherche must say "FAMILLE" so that ItemCustomize uses the family branch
                ' for these tiles.
                m_tablerecherche = "FAMILLE"
                Call zoneRecherche(m_tablerecherche)
                TileVFamArticle.TileTemplate.Clear()
                XpCollFamille.Criteria = CriteriaOperator.And(New BinaryOperator("fam_code", 0, BinaryOperatorType.Greater), crit_tuile_fam)
                GrdCtlArticle.DataSource = XpCollFamille
                col.FieldName = "fam_libelle"
                ' col is replaced by the view's own fam_libelle column, looked up after rebinding.
                ' The FieldName set on the previous line only affected the discarded instance.
                col = TileVFamArticle.Columns.ColumnByFieldName("fam_libelle")
                m_tablerecherche = "FAMILLE"
                TileVFamArticle.Columns.Add(col)
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = col, .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter})

                ' Each list has its own default tile colour: orange for families, pink for
                ' sub-families and light blue for articles.
                TileVFamArticle.Appearance.ItemNormal.BackColor = Color.FromArgb(255, 192, 128)
                TileVFamArticle.RefreshData()
            Else
                Return
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the tiles to sub-families, following the same rebuild pattern as the family
    ''' handler. The filter is sfm_code &gt; 0, plus sfm_visibleTuile when soc_AfficheTuile is set.
    ''' </summary>
    Private Sub Spl_SsFamille_Click(sender As Object, e As EventArgs) Handles Spl_SsFamille.Click
        Dim crit_tuile_fam As BinaryOperator = Nothing
        Dim crit_tuile_ssfam As BinaryOperator = Nothing
        Dim col As New GridColumn()
        Try
            If oDossier.soc_AfficheTuile Then
                crit_tuile_fam = New BinaryOperator("fam_visibleTuile", True)
                crit_tuile_ssfam = New BinaryOperator("sfm_visibleTuile", True)
            End If

            If IsNothing(TileVFamArticle.Columns.ColumnByFieldName("sfm_designation")) Then
                While TileVFamArticle.Columns.Count > 0
                    TileVFamArticle.Columns.Remove(TileVFamArticle.Columns(0))
                End While
                ' ItemCustomize has no explicit "SOUS-FAMILLE" test, so this value sends
                ' sub-family tiles through its final branch.
                m_tablerecherche = "SOUS-FAMILLE"
                Call zoneRecherche("ARTICLE")
                TileVFamArticle.TileTemplate.Clear()
                XpCollSousFam.Criteria = CriteriaOperator.And(New BinaryOperator("sfm_code", 0, BinaryOperatorType.Greater), crit_tuile_ssfam)
                GrdCtlArticle.DataSource = XpCollSousFam
                col.FieldName = "sfm_designation"
                col = TileVFamArticle.Columns.ColumnByFieldName("sfm_designation")

                m_tablerecherche = "SOUS-FAMILLE"
                TileVFamArticle.Columns.Add(col)

                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = col, .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter})
                TileVFamArticle.Appearance.ItemNormal.BackColor = Color.FromArgb(255, 192, 192)

                TileVFamArticle.RefreshData()
            Else
                Return
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the tiles to articles. Only articles that are not marked deleted and whose code
    ''' differs from "AAAAAA" are shown.
    ''' </summary>
    Private Sub Spl_Article_Click(sender As Object, e As EventArgs) Handles Spl_Article.Click
        Dim col As New GridColumn()
        Dim col_prix As New GridColumn()
        Dim col_code As New GridColumn()
        Dim currenc As New TileViewItemElement()
        Try
            If IsNothing(TileVFamArticle.Columns.ColumnByFieldName("art_libelle")) Then
                While TileVFamArticle.Columns.Count > 0
                    TileVFamArticle.Columns.Remove(TileVFamArticle.Columns(0))
                End While
                ' m_tablerecherche stays empty while the view is rebuilt and becomes "ARTICLE"
                ' only after the final refresh.
                m_tablerecherche = ""
                Call zoneRecherche("SOUS-FAMILLE")
                TileVFamArticle.TileTemplate.Clear()
                XpCollArticle.Criteria = CriteriaOperator.And(New BinaryOperator("art_code", "AAAAAA", BinaryOperatorType.NotEqual), New BinaryOperator("art_isSupp", False))
                GrdCtlArticle.DataSource = XpCollArticle
                TileVFamArticle.RefreshData()

                col.FieldName = "art_libelle"
                col = TileVFamArticle.Columns.ColumnByFieldName("art_libelle")
                col_prix.FieldName = "art_prixVente"
                col_prix = TileVFamArticle.Columns.ColumnByFieldName("art_prixVente")
                ' "c2" formats the price as currency with two decimals in the current culture. A
                ' separate static "€" element is also placed at the bottom right.
                col_prix.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col_prix.DisplayFormat.FormatString = "c2"
                ' The code column and its top-left tile element exist only when the company
                ' setting soc_filtreparCodeArt is on.
                If (oDossier.soc_filtreparCodeArt) Then
                    col_code.FieldName = "art_code"
                    col_code = TileVFamArticle.Columns.ColumnByFieldName("art_code")
                End If

                currenc.Text = "€"
                currenc.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight

                TileVFamArticle.Columns.Add(col)

                ' The order of template elements matters: label is 0, price is 1, "€" is 2 and the
                ' optional code is 3. ItemCustomize attaches the allergen icon to element 1, which
                ' is the price.
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = col, .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter})
                TileVFamArticle.Columns.Add(col_prix)
                TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = col_prix, .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight})
                TileVFamArticle.TileTemplate.Add(currenc)
                If (oDossier.soc_filtreparCodeArt) Then
                    TileVFamArticle.Columns.Add(col_code)
                    TileVFamArticle.TileTemplate.Add(New TileViewItemElement() With {.Column = col_code, .TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft})

                End If

                TileVFamArticle.Appearance.ItemNormal.BackColor = Color.FromArgb(192, 192, 255)
                ' Article tiles are laid out in five rows, a setting that the family and
                ' sub-family handlers never change.
                TileVFamArticle.OptionsTiles.RowCount = 5
                TileVFamArticle.RefreshData()
                m_tablerecherche = "ARTICLE"
            Else
                Return
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The focused row's family, sub-family and article codes all go to ActualiseTuiles, whichever
    ''' list is currently shown.
    ''' </summary>
    Private Sub TileVFamArticle_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles TileVFamArticle.ItemClick
        ActualiseTuiles(CInt(Me.TileVFamArticle.GetFocusedRowCellValue("fam_code")), CInt(Me.TileVFamArticle.GetFocusedRowCellValue("sfm_code")), CStr(Me.TileVFamArticle.GetFocusedRowCellValue("art_code")))
    End Sub

    ''' <summary>
    ''' Decorates each tile as it is drawn, according to m_tablerecherche. Each branch looks up the
    ''' row's record in UnitOfWork1 by its code and changes nothing when no record matches.
    ''' </summary>
    Private Sub TileVFamArticle_ItemCustomize(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles TileVFamArticle.ItemCustomize
        Try
            If m_tablerecherche = "ARTICLE" Then
                If IsNothing(e.Item) Then Return
                ' Tiles with no item or no elements are skipped before any lookup.
                If e.Item.Elements.Count = 0 Then Return
                Dim oArticle As ORDER.ARTICLE = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", Me.TileVFamArticle.GetRowCellValue(e.RowHandle, "art_code")))
                If Not IsNothing(oArticle) Then
                    ' An allergenic article gets a fruit-and-vegetable icon at the bottom left of
                    ' its price element.
                    If (oArticle.art_estAllergene) Then
                        e.Item.Elements(1).Image = My.Resources.Fruits_Vegetables_icon24px
                        e.Item.Elements(1).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
                    End If
                End If

            ElseIf m_tablerecherche = "FAMILLE" Then
                ' Family and sub-family tiles are decorated only when the company enables tile
                ' colours.
                If oDossier.soc_ActiveCouleurTuile Then
                    If IsNothing(e.Item) Then Return
                    If e.Item.Elements.Count = 0 Then Return
                    Dim oFamille As ORDER.ARTICLE_FAMILLE = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_code", Me.TileVFamArticle.GetRowCellValue(e.RowHandle, "fam_code")))
                    If Not IsNothing(oFamille) Then
                        ' A stored image takes precedence over the colour. It is squeezed to fit
                        ' the tile, and the text is cleared so that only the image shows.
                        If Not IsNothing(oFamille.fam_image) Then
                            Dim ms As New MemoryStream(oFamille.fam_image)
                            e.Item.BackgroundImage = Image.FromStream(ms)
                            e.Item.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
                            e.Item.Text = ""
                        Else
                            ' A colour value of 0 leaves the default orange. Any other value is
                            ' read as a 32-bit ARGB integer.
                            If Not IsNothing(oFamille.fam_couleur) AndAlso oFamille.fam_couleur <> 0 Then
                                e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(oFamille.fam_couleur)
                            End If
                        End If

                        e.Item.AppearanceItem.Normal.Font = New Font("Tahoma", 9, FontStyle.Bold)

                    End If
                End If
            Else
                ' This branch covers sub-family tiles and any other value of m_tablerecherche.
                If oDossier.soc_ActiveCouleurTuile Then
                    If IsNothing(e.Item) Then Return
                    If e.Item.Elements.Count = 0 Then Return
                    Dim oSsFamille As ORDER.ARTICLE_FAMILLE_SSFAM = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", Me.TileVFamArticle.GetRowCellValue(e.RowHandle, "sfm_code")))
                    If Not IsNothing(oSsFamille) Then
                        ' Unlike family tiles, sub-family tiles keep their text over the
                        ' background image.
                        If Not IsNothing(oSsFamille.sfm_image) Then
                            Dim ms As New MemoryStream(oSsFamille.sfm_image)
                            e.Item.BackgroundImage = Image.FromStream(ms)
                            e.Item.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
                        Else
                            If Not IsNothing(oSsFamille.sfm_couleur) AndAlso oSsFamille.sfm_couleur <> 0 Then
                                e.Item.AppearanceItem.Normal.BackColor = Color.FromArgb(oSsFamille.sfm_couleur)
                            End If
                        End If
                        ' Bold 9-point Tahoma is applied whenever the record is found, whether it
                        ' has an image, a colour or neither.
                        e.Item.AppearanceItem.Normal.Font = New Font("Tahoma", 9, FontStyle.Bold)
                    End If
                End If
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Provides tooltips for the two comment memos and for the entries of ImageTicket.
    ''' </summary>
    Private Sub ToolTipController1_GetActiveObjectInfo(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        Try
            Dim edit As MemoEdit = TryCast(e.SelectedControl, MemoEdit)
            If edit IsNot Nothing Then
                Dim pos = e.ControlMousePosition
                ' The mouse position is shifted by the MaskBox offset, so the tooltip point is
                ' expressed relative to the memo's inner text box.
                pos.Offset(-edit.MaskBox.Location.X, -edit.MaskBox.Location.Y)
                ' Each memo's tooltip shows its full text, which may be too long for the box to
                ' display.
                If edit.Name = Me.doe_commentaireTextEdit.Name Then e.Info = New ToolTipControlInfo(pos, Me.doe_commentaireTextEdit.Text)
                If edit.Name = Me.doe_commentaireInterneTextEdit.Name Then e.Info = New ToolTipControlInfo(pos, Me.doe_commentaireInterneTextEdit.Text)
            End If
            If e.SelectedControl Is Me.ImageTicket Then
                Dim index As Integer = Me.ImageTicket.IndexFromPoint(e.ControlMousePosition)
                ' IndexFromPoint returns -1 when the cursor is over no entry, and in that case no
                ' tooltip is set.
                If index <> -1 Then
                    Dim text As String = CStr(ImageTicket.GetItem(index))
                    ' The key combines the index and the text, so moving to another entry produces
                    ' a new key and the tooltip updates.
                    Dim key As Object = index.ToString() & text
                    e.Info = New ToolTipControlInfo(key, text)
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
