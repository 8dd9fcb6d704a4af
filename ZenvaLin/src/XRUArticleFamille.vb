' Maintains article families and their sub-families in two linked grids, both bound to XPO
' collections over the shared UnitOfWork1 session. Loading sets which columns and ribbon buttons
' appear, from the first DOSSIER record and from the globModeFacturation and globPrestashop flags.
' Focusing or editing a family refilters the sub-family collection through RefreshSsFamille, and
' the sub-family new-row and delete logic depends on that filter. Rows are checked for duplicate
' prefixes, committed when a row is updated, and deleted through the embedded navigators after
' checking what depends on them. Images are picked with a file dialog and shown in unbound
' columns; a CSV import creates missing families and sub-families, and ribbon buttons open related
' setup forms.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports ZenvaLin.Ralnono.Core.Messaging

''' <summary>
''' Every handler reads and commits through the single UnitOfWork1 session, so a commit triggered
''' from one grid also persists any pending changes made in the other grid.
''' </summary>
Public Class XRUArticleFamille
    ''' <summary>
    ''' Loaded in the Load handler. Both CustomUnboundColumnData handlers read its
    ''' soc_ActiveCouleurTuile flag on every call, so Load must run before either grid asks for
    ''' unbound data.
    ''' </summary>
    Private oDossier As ZenvaLin.ORDER.DOSSIER
    Private changeImg As Boolean = False

    Private Sub XRUArticleFamille_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvFam, UnitOfWork1)
        Ralnono.skin.GridView.InitImgEmbeddedNavigator(GrvFam)
        Ralnono.skin.GridView.GridNoFilter(GrvSsFam, UnitOfWork1)
        Ralnono.skin.GridView.InitImgEmbeddedNavigator(GrvSsFam)

        ' Takes the first DOSSIER whose dos_code is 1 or more. At least one such record must
        ' exist, because the lines below and the unbound-data handlers read its flags with no
        ' Nothing check.
        oDossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
        ' One flag shows or hides the colour, font colour, image and image-button columns in both
        ' grids together, so the family and sub-family layouts stay matched.
        If oDossier.soc_ActiveCouleurTuile Then
            Me.colfam_couleur.Visible = True
            Me.colfam_couleurPolice.Visible = True
            Me.colFamImage.Visible = True
            Me.colFamBtn.Visible = True

            Me.colsfm_couleur.Visible = True
            Me.colsfm_couleurPolice.Visible = True
            Me.colsfmImage.Visible = True
            Me.colSfmBtn.Visible = True
        Else
            Me.colfam_couleur.Visible = False
            Me.colfam_couleurPolice.Visible = False
            Me.colFamImage.Visible = False
            Me.colFamBtn.Visible = False

            Me.colsfm_couleur.Visible = False
            Me.colsfm_couleurPolice.Visible = False
            Me.colsfmImage.Visible = False
            Me.colSfmBtn.Visible = False
        End If

        If oDossier.soc_AfficheTuile Then
            Me.colfam_visibleTuile.Visible = True
            Me.colsfm_visibleTuile.Visible = True
        Else
            Me.colfam_visibleTuile.Visible = False
            Me.colsfm_visibleTuile.Visible = False
        End If

        ' BarBtnCateg ends up visible when either globModeFacturation or globPrestashop is set. If
        ' only globModeFacturation is set, the Else branch below skips BarBtnAttribut, so that
        ' button keeps its designer visibility.
        If globModeFacturation Then
            Me.BarBtnCateg.Visibility = BarItemVisibility.Always
            Me.colsfm_exclurePrestaExt.Visible = True
        Else
            Me.BarBtnCateg.Visibility = BarItemVisibility.Never
            Me.colsfm_exclurePrestaExt.Visible = False
        End If

        If globPrestashop Then
            Me.BarBtnCateg.Visibility = BarItemVisibility.Always
            Me.colfam_publicationWeb.Visible = True
            Me.colfam_publicationWeb.VisibleIndex = 3  'force à 3 la position dans l'affichage afin que la colonne soit alignée avec celle de la sous-famille
            Me.colsfm_publicationWeb.Visible = True
            Me.BarBtnAttribut.Visibility = BarItemVisibility.Always
        Else
            Me.colfam_publicationWeb.Visible = False
            Me.colsfm_publicationWeb.Visible = False
            If Not globModeFacturation Then
                Me.BarBtnCateg.Visibility = BarItemVisibility.Never
                Me.BarBtnAttribut.Visibility = BarItemVisibility.Never
            End If
        End If
        ' The lab option controls the sub-family lab column and its ribbon button. The column's
        ' edits are handled in GrvSsFam_CellValueChanged.
        If oDossier.soc_optionLabo Then
            Me.colLabo.Visible = True
            Me.BarBtnLabo.Visibility = BarItemVisibility.Always
        Else
            Me.colLabo.Visible = False
            Me.BarBtnLabo.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Filters XpCollSsFam down to the sub-families of the family focused in the upper grid. The
    ''' sub-family delete check and the new-row code both assume this filter is current.
    ''' </summary>
    Public Sub RefreshSsFamille()
        ' With no focused row, the cell value is Nothing and VB converts it to 0. The filter then
        ' becomes fam_code = 0 instead of being left unchanged; only a negative code keeps the
        ' previous criteria.
        Dim fam_code As Int32 = GrvFam.GetFocusedRowCellValue("fam_code")
        If fam_code >= 0 Then
            XpCollSsFam.Criteria = New BinaryOperator("fam_code", fam_code)
        End If
    End Sub

    ''' <summary>
    ''' Refreshing after a cell edit, a focus change or a new row keeps the lower grid tied to
    ''' whichever family is now focused.
    ''' </summary>
    Private Sub GrvFam_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvFam.CellValueChanged
        RefreshSsFamille()
    End Sub

    Private Sub GrvFam_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GrvFam.FocusedRowChanged
        RefreshSsFamille()
    End Sub

    Private Sub GrvFam_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvFam.InitNewRow
        RefreshSsFamille()
    End Sub

    ''' <summary>
    ''' Rejecting the row keeps it in edit mode and shows the message to the user. A Nothing row is
    ''' accepted without a check.
    ''' </summary>
    Private Sub GrvFam_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GrvFam.ValidateRow

        Dim oFamille As ORDER.ARTICLE_FAMILLE = e.Row
        If Not IsNothing(oFamille) Then
            If Not oFamille.isPrefixeDoublon(UnitOfWork1) Then
                e.Valid = True
            Else
                e.Valid = False
                e.ErrorText = "Ce prefixe est déjà utilisé."
            End If
        Else
            e.Valid = True
        End If

    End Sub

    ''' <summary>
    ''' Runs after the grid has pushed the edited values into the persistent object.
    ''' </summary>
    Private Sub GrvFam_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvFam.RowUpdated
        Dim oFamille As ORDER.ARTICLE_FAMILLE = e.Row
        Try
            ' A family with no label is not committed here, but the collection below is reloaded
            ' in either case. An exception from a Nothing row is caught and logged.
            If Not IsNothing(oFamille.fam_Libelle) Then
                UnitOfWork1.CommitChanges()
                RefreshSsFamille()
                ' Re-raises the unbound image data for this row. The image handler reads through
                ' its own unit of work, so it only sees values that are already committed.
                GrvFam.RefreshRowCell(e.RowHandle, Me.colFamImage)
            End If

            ' Reloading pulls back values that the database set during the commit, so the grid
            ' shows them.
            XpCollFam.Reload()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The file is opened only to confirm it can be read. saveRepxSql receives the file name and
    ''' the stream is closed in the Finally block.
    ''' </summary>
    Private Sub RptBtnImage_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RptBtnImage.ButtonClick
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim myStream As Stream = Nothing
        Try
            openFileDialog1.Filter = " Image Files (*.bmp, *.jpg)|*.bmp;*.jpg"
            openFileDialog1.FilterIndex = 2
            openFileDialog1.RestoreDirectory = True

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    myStream = openFileDialog1.OpenFile
                    If (myStream IsNot Nothing) Then

                        Dim oFamille As ORDER.ARTICLE_FAMILLE
                        ' The target family is found by the fam_code of the focused row. If no row
                        ' is focused, nothing is found and nothing is saved.
                        oFamille = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_code", GrvFam.GetFocusedRowCellValue(colfam_code)))
                        If Not IsNothing(oFamille) Then
                            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                            oFamille.saveRepxSql(UnitOfWork1, openFileDialog1.FileName)
                            Ralnono.Core.waitForm.CloseWait(Me)
                        End If
                    End If
                Catch Ex As Exception
                    MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
                Finally
                    ' Check this again, since we need to make sure we didn't throw an exception on open.
                    If (myStream IsNot Nothing) Then
                        myStream.Close()
                    End If
                End Try

            End If
        Catch Ex As Exception
            MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Called for each visible row whenever the grid needs the unbound image value. It fills only
    ''' colFamImage, and only when the tile colour option is on; otherwise the cell stays empty.
    ''' </summary>
    Private Sub GrvFam_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GrvFam.CustomUnboundColumnData
        Dim view As GridView = CType(sender, GridView)
        ' A fresh UnitOfWork reads straight from the data layer, apart from UnitOfWork1's pending
        ' changes. This is why callers commit before refreshing the image cell.
        Dim uow As New UnitOfWork
        Try
            If oDossier.soc_ActiveCouleurTuile Then
                If IsNothing(view) Then
                    Return
                End If
                Dim sourceRowIndex As Integer = e.ListSourceRowIndex
                ' The code comes from the underlying list row, not from the visible row handle, so
                ' sorting does not matter. For example, list row 4 holding fam_code 12 loads
                ' family 12.
                Dim fam_code As Integer = Convert.ToInt16(view.GetListSourceRowCellValue(sourceRowIndex, "fam_code"))
                If e.Column.FieldName = colFamImage.FieldName Then
                    Dim oFamille As ORDER.ARTICLE_FAMILLE = uow.FindObject(Of ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_code", fam_code))
                    If Not IsNothing(oFamille) Then
                        If Not IsNothing(oFamille.fam_image) Then
                            ' fam_image holds the raw image bytes, and Image.FromStream decodes
                            ' them into the value the grid displays.
                            Dim memstream As New MemoryStream(oFamille.fam_image)
                            e.Value = Image.FromStream(memstream)
                        End If
                    End If
                End If
                uow.Dispose()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes over the navigator's Remove button so that a family with sub-families cannot be
    ''' deleted.
    ''' </summary>
    Private Sub GrdCtlFam_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlFam.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            ' On the new-item row nothing is done here and e.Handled stays False, so the navigator
            ' applies its own handling.
            If Me.GrvFam.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim oFamille As ORDER.ARTICLE_FAMILLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_code", GrvFam.GetFocusedRowCellValue("fam_code")))
                If oFamille IsNot Nothing Then
                    If XtraMessageBox.Show("Voulez-vous supprimer la famille " & oFamille.fam_libelle & "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' XpCollSsFam holds the focused family's sub-families only because
                        ' RefreshSsFamille runs on every focus change, so its count is the number
                        ' of children. For example, a family with 2 sub-families is refused.
                        If XpCollSsFam.Count > 0 Then
                            XtraMessageBox.Show("Suppression impossible, vous devez supprimer les sous-familles au préalable.", "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            e.Handled = True
                            Exit Sub
                        End If
                        Try
                            ' PurgeDeletedObjects removes the marked object physically instead of
                            ' leaving it flagged as deleted, then the commit saves the removal.
                            UnitOfWork1.Delete(oFamille)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            LogMsg(ex)
                        End Try
                    End If
                    ' Set whether or not the user confirmed, so the navigator never removes the
                    ' row by itself.
                    e.Handled = True
                End If
            End If
        Else
            ' Any button type other than Remove comes here. It starts a new row with the label
            ' cell in edit mode.
            Try
                GrvFam.AddNewRow()
                GrvFam.FocusedColumn = colfam_libelle
                GrvFam.ShowEditor()
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Links each new sub-family to the focused family, which also keeps it inside XpCollSsFam's
    ''' fam_code filter.
    ''' </summary>
    Private Sub GrvSsFam_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvSsFam.InitNewRow
        ' The value is turned into a string and then back into an Integer. For example, focused
        ' family 7 becomes "7" and then 7; no focused family gives 0, which triggers the message
        ' and leaves the row unlinked.
        Dim fam_code As Integer = If(GrvFam.GetFocusedRowCellValue("fam_code"), 0).ToString
        If fam_code > 0 Then
            GrvSsFam.SetFocusedRowCellValue("fam_code", fam_code)
        Else
            XtraMessageBox.Show("Vous devez sélectionner une famille", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Only the lab column starts any work. When the lab changes, the user can copy it onto every
    ''' article of this sub-family.
    ''' </summary>
    Private Sub GrvSsFam_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvSsFam.CellValueChanged
        Try

            Select Case e.Column.FieldName
                Case colLabo.FieldName
                    ' "lab_code!Key" is XPO syntax for the key of the referenced LABO object
                    ' rather than the object itself.
                    If Not IsNothing(GrvSsFam.GetFocusedRowCellValue("lab_code!Key")) Then
                        Dim oLabo As ORDER.LABO = UnitOfWork1.FindObject(Of ORDER.LABO)(New DevExpress.Data.Filtering.BinaryOperator("lab_code", GrvSsFam.GetFocusedRowCellValue("lab_code!Key")))
                        If Not IsNothing(oLabo) Then
                            Dim xpColl As New XPCollection(Of ORDER.ARTICLE)(UnitOfWork1)
                            ' The articles are selected by the key of their sub-family reference,
                            ' matched against the focused row's sfm_code.
                            xpColl.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sfm_code!Key", GrvSsFam.GetFocusedRowCellValue("sfm_code"))
                            If xpColl.Count > 0 Then
                                If XtraMessageBox.Show("Voulez-vous mettre à jour le labo : " & oLabo.lab_libelle & " sur les articles ayant pour sous-famille " & GrvSsFam.GetFocusedRowCellValue("sfm_designation").ToString(), "Mise à jour", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                    Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                                    ' Each article is committed on its own, so if one commit
                                    ' fails, the articles before it stay updated and the exception
                                    ' is logged.
                                    For Each oArticle As ORDER.ARTICLE In xpColl
                                        oArticle.lab_code = oLabo
                                        UnitOfWork1.CommitChanges()
                                    Next
                                    Ralnono.Core.waitForm.CloseWait(Me)
                                End If

                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same duplicate-prefix rule as for families, but the message also covers the combination of
    ''' the sub-family prefix with the family prefix. A Nothing row leaves e.Valid as it was
    ''' received.
    ''' </summary>
    Private Sub GrvSsFam_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GrvSsFam.ValidateRow

        Dim oSSfamille As ORDER.ARTICLE_FAMILLE_SSFAM = e.Row
        If Not IsNothing(oSSfamille) Then
            If Not oSSfamille.isPrefixeDoublon(UnitOfWork1) Then
                e.Valid = True
            Else
                e.Valid = False
                e.ErrorText = "Ce prefixe est déjà utilisé ou sa combinaison avec le préfixe de la famille existe déjà."
            End If
        End If

    End Sub

    ''' <summary>
    ''' Commits first, then reloads, so the collection and the unbound image read see the stored
    ''' values.
    ''' </summary>
    Private Sub GrvSsFam_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvSsFam.RowUpdated
        Dim oSsFamille As ORDER.ARTICLE_FAMILLE_SSFAM = e.Row
        Try
            UnitOfWork1.CommitChanges()
            XpCollSsFam.Reload()

            ' When globPrestashop is set, saving a sub-family also stamps the parent family's
            ' fam_dateModif with the current time and commits a second time, so the parent's
            ' modification date covers its children's edits.
            If globPrestashop Then
                If Not IsNothing(oSsFamille.fam_code) Then
                    Dim oFamille As ORDER.ARTICLE_FAMILLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_code", oSsFamille.fam_code))
                    If Not IsNothing(oFamille) Then
                        oFamille.fam_dateModif = Now()
                        UnitOfWork1.CommitChanges()
                    End If
                End If
            End If
            ' Re-reads the image cell now that the commit has made any new image visible to the
            ' separate unit of work.
            GrvSsFam.RefreshRowCell(e.RowHandle, Me.colsfmImage)
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the family navigator. Deletion is refused when any article still references this
    ''' sub-family.
    ''' </summary>
    Private Sub GrdSsFam_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdSsFam.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            If Me.GrvSsFam.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim oSsFamille As ORDER.ARTICLE_FAMILLE_SSFAM = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", GrvSsFam.GetFocusedRowCellValue("sfm_code")))
                If oSsFamille IsNot Nothing Then
                    If XtraMessageBox.Show("Voulez-vous supprimer la sous-famille " & oSsFamille.sfm_designation & "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        ' One referencing article is enough to block the delete, and its label is
                        ' shown so the user can find it.
                        Dim oArticle As ORDER.ARTICLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("sfm_code", oSsFamille.sfm_code))
                        If Not IsNothing(oArticle) Then
                            XtraMessageBox.Show("Suppression impossible, la sous-famille est utilisée dans au moins un article:  " & oArticle.art_libelle, "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            e.Handled = True
                            Exit Sub
                        End If
                        Try
                            UnitOfWork1.Delete(oSsFamille)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            LogMsg(ex)
                        End Try
                    End If
                    e.Handled = True
                End If
            End If
        Else
            ' Any other button starts a new sub-family row, which GrvSsFam_InitNewRow then links
            ' to the focused family.
            Try
                GrvSsFam.AddNewRow()
                GrvSsFam.FocusedColumn = colsfm_designation
                GrvSsFam.ShowEditor()
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sub-family version of the image picker. The file is opened only to confirm it is readable,
    ''' and saveRepxSql receives the path.
    ''' </summary>
    Private Sub RptBtnSsImage_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RptBtnSsImage.ButtonClick
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim myStream As Stream = Nothing
        Try

            openFileDialog1.Filter = " Image Files (*.bmp, *.jpg)|*.bmp;*.jpg"
            openFileDialog1.FilterIndex = 2
            openFileDialog1.RestoreDirectory = True

            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    myStream = openFileDialog1.OpenFile
                    If (myStream IsNot Nothing) Then
                        Dim oSSFamille As ORDER.ARTICLE_FAMILLE_SSFAM
                        oSSFamille = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", GrvSsFam.GetFocusedRowCellValue(colsfm_code)))
                        If Not IsNothing(oSSFamille) Then
                            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                            oSSFamille.saveRepxSql(UnitOfWork1, openFileDialog1.FileName)
                            Ralnono.Core.waitForm.CloseWait(Me)
                        End If
                    End If
                Catch Ex As Exception
                    MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
                Finally
                    ' Check this again, since we need to make sure we didn't throw an exception on open.
                    If (myStream IsNot Nothing) Then
                        myStream.Close()
                    End If
                End Try

            End If
        Catch Ex As Exception
            MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the family handler, keyed on sfm_code, and it fills only colsfmImage.
    ''' </summary>
    Private Sub GrvSsFam_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GrvSsFam.CustomUnboundColumnData
        Dim view As GridView = CType(sender, GridView)
        Dim uow As New UnitOfWork
        Try
            If oDossier.soc_ActiveCouleurTuile Then
                If IsNothing(view) Then
                    Return
                End If
                Dim sourceRowIndex As Integer = e.ListSourceRowIndex
                ' For example, list row 0 holding sfm_code 5 makes the handler look up sub-family
                ' 5 and decode its sfm_image bytes.
                Dim sfm_code As Integer = Convert.ToInt16(view.GetListSourceRowCellValue(sourceRowIndex, "sfm_code"))
                If e.Column.FieldName = colsfmImage.FieldName Then
                    Dim oSSFamille As ORDER.ARTICLE_FAMILLE_SSFAM = uow.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", sfm_code))
                    If Not IsNothing(oSSFamille) Then
                        If Not IsNothing(oSSFamille.sfm_image) Then
                            Dim memstream As New MemoryStream(oSSFamille.sfm_image)
                            e.Value = Image.FromStream(memstream)
                        End If
                    End If
                End If
                uow.Dispose()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The form closes only if the commit succeeds; a failed commit is logged and the form stays
    ''' open with its pending changes.
    ''' </summary>
    Private Sub BarBtnValider_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Try
            UnitOfWork1.CommitChanges()
            Me.Close()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Imports a semicolon-separated file in which column 1 names a family and column 2 a
    ''' sub-family. Missing records are created, and existing ones are matched by their truncated
    ''' labels.
    ''' </summary>
    Private Sub BarBtrnImport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtrnImport.ItemClick
        Dim oFamille As ORDER.ARTICLE_FAMILLE = Nothing
        Dim oSsfamille As ORDER.ARTICLE_FAMILLE_SSFAM = Nothing
        Dim line As Integer = 0
        Dim repertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim erreurs As String = ""

        Dim fichierSelect As New System.Windows.Forms.OpenFileDialog
        With fichierSelect
            .InitialDirectory = repertoire
            .Title = "Choisir un fichier"
            .Filter = "Fichier CSV(*.csv)|*.csv"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        DevExpress.XtraEditors.XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf & vbCrLf & "colonne 1: Famille" & vbCrLf & "colonne 2: Sous-Famille" & vbCrLf & vbCrLf & "La première ligne est ignorée (considérée comme l'entête des colonnes)", "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If fichierSelect.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                ' After this line, repertoire points to the folder that getRepertoire returns for
                ' the chosen file, which is where the error log is written.
                repertoire = Ralnono.Core.Fichier.getRepertoire(fichierSelect.FileName)
                Try
                    Dim lect As New StreamReader(fichierSelect.FileName)
                    Dim ligne As String = lect.ReadLine

                    While Not ligne Is Nothing
                        If line <> 0 Then
                            Dim data() As String = ligne.Split(";")
                            ' A line without a semicolon gives one field and is skipped without an
                            ' error. For example, "A;" gives two fields with an empty second one,
                            ' so only family A is handled.
                            If Not data.Length < 2 Then 'il faut obligatoirement 2 champs renseignés : famille et sous-famille
                                If Not String.IsNullOrEmpty(data(0)) Then


                                    ' Looking up by the label truncated to 50 characters lets
                                    ' repeated family names in the file reuse one record instead
                                    ' of creating duplicates.
                                    oFamille = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE)(New BinaryOperator("fam_libelle", Ralnono.Core.Chaine.tronquer(data(0), 50)))
                                    If (oFamille Is Nothing) Then
                                        oFamille = New ORDER.ARTICLE_FAMILLE(UnitOfWork1)
                                        oFamille.fam_Libelle = Ralnono.Core.Chaine.tronquer(data(0), 50)
                                        oFamille.Save()
                                        Try
                                            ' Each new family is committed before its sub-family
                                            ' is handled, because the sub-family lookup and link
                                            ' use oFamille.fam_code.
                                            UnitOfWork1.CommitChanges()
                                        Catch ex As Exception
                                            LogMsg(ex)
                                            erreurs += vbTab & " -ligne " & line & " : La validation en base n'a pas pu être effectuée."
                                            ' A failed commit stops the whole import. Lines
                                            ' already processed stay committed, and only this line
                                            ' is reported.
                                            Exit While
                                        End Try
                                    End If
                                    If Not String.IsNullOrEmpty(data(1)) Then
                                        ' Sub-families are matched on both their family and their
                                        ' designation, so the same designation can exist under
                                        ' different families.
                                        oSsfamille = UnitOfWork1.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(CriteriaOperator.And(New BinaryOperator("fam_code", oFamille.fam_code), New BinaryOperator("sfm_designation", Ralnono.Core.Chaine.tronquer(data(1), 50))))
                                        If (oSsfamille Is Nothing) Then
                                            oSsfamille = New ORDER.ARTICLE_FAMILLE_SSFAM(UnitOfWork1)
                                            oSsfamille.sfm_designation = Ralnono.Core.Chaine.tronquer(data(1), 50)
                                            oSsfamille.fam_code = oFamille.fam_code
                                            oSsfamille.Save()
                                            Try
                                                UnitOfWork1.CommitChanges()
                                            Catch ex As Exception
                                                LogMsg(ex)
                                                erreurs += vbTab & " -ligne " & line & " : La validation en base n'a pas pu être effectuée."
                                                Exit While
                                            End Try
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ligne = lect.ReadLine
                        line += 1
                    End While
                    lect.Close()

                    fichierSelect.Dispose()
                    If erreurs.Length > 0 Then
                        ' The log file is named with a timestamp, so each failed import writes its
                        ' own file next to the imported CSV.
                        Dim fileLog As String = repertoire & "\erreurImportFamilles_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                        Dim swWrite As IO.StreamWriter = New IO.StreamWriter(fileLog)
                        swWrite.WriteLine(erreurs)
                        swWrite.Close()
                        swWrite.Dispose()

                        DevExpress.XtraEditors.XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & fileLog, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    LogMsg(ex)
                End Try
                XpCollFam.Reload()
                ' Moving focus to the last row and back guarantees that FocusedRowChanged fires
                ' for the first row, so RefreshSsFamille refilters the lower grid after the
                ' reload.
                Me.GrvFam.MoveLast()
                Me.GrvFam.MoveFirst()
                SplashScreenManager.CloseForm()
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' The wait form is closed on both the success and the exception path, so it never stays open
    ''' over the MDI parent.
    ''' </summary>
    Private Sub BarBtnCateg_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnCateg.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            ' The "FAMILLE" argument is passed to the parameter form, which opens as a non-modal
            ' child of the same MDI parent.
            Dim f As New XRUCategComptParam("FAMILLE")
            f.MdiParent = Me.MdiParent
            f.Show()
            Ralnono.Core.waitForm.CloseWait(Me)

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub
    Private Sub BarBtnAttribut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAttribut.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim f As New XRUAttribut
            f.MdiParent = Me.MdiParent
            f.Show()
            Ralnono.Core.waitForm.CloseWait(Me)

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnLabo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnLabo.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim f As New XRULabo
            f.MdiParent = Me.MdiParent
            f.Show()
            Ralnono.Core.waitForm.CloseWait(Me)

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other ribbon actions, the carrier form opens modally and centred on the screen,
    ''' and no wait form is shown.
    ''' </summary>
    Private Sub BarBtnTransporteur_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnTransporteur.ItemClick
        Try
            Dim f As New XTransporteur
            f.StartPosition = FormStartPosition.CenterScreen
            f.ShowDialog()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
End Class
