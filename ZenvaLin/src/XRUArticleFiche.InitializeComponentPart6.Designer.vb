Partial Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.GroupTarifTheo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup6, Me.LayoutControlGroup7, Me.LayoutControlGroup5})
        Me.GroupTarifTheo.Location = New System.Drawing.Point(889, 184)
        Me.GroupTarifTheo.Name = "GroupTarifTheo"
        Me.GroupTarifTheo.Size = New System.Drawing.Size(434, 339)
        Me.GroupTarifTheo.Text = "Tarif théorique"
        Me.GroupTarifTheo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 282)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(410, 12)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForart_PVTheoHT, Me.ItemForart_PVTheoTTC, Me.ItemForart_CMTheoPourc, Me.EmptySpaceItem11})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(202, 117)
        Me.LayoutControlGroup6.Text = "Théorique"
        '
        'ItemForart_PVTheoHT
        '
        Me.ItemForart_PVTheoHT.Control = Me.art_PVTheoHTTextEdit
        Me.ItemForart_PVTheoHT.Location = New System.Drawing.Point(0, 24)
        Me.ItemForart_PVTheoHT.Name = "ItemForart_PVTheoHT"
        Me.ItemForart_PVTheoHT.Size = New System.Drawing.Size(168, 24)
        Me.ItemForart_PVTheoHT.Text = "art_PV Theo HT"
        Me.ItemForart_PVTheoHT.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_PVTheoHT.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_PVTheoHT.TextToControlDistance = 5
        '
        'ItemForart_PVTheoTTC
        '
        Me.ItemForart_PVTheoTTC.Control = Me.art_PVTheoTTCTextEdit
        Me.ItemForart_PVTheoTTC.Location = New System.Drawing.Point(0, 48)
        Me.ItemForart_PVTheoTTC.Name = "ItemForart_PVTheoTTC"
        Me.ItemForart_PVTheoTTC.Size = New System.Drawing.Size(168, 24)
        Me.ItemForart_PVTheoTTC.Text = "art_PV Theo TTC"
        Me.ItemForart_PVTheoTTC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_PVTheoTTC.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_PVTheoTTC.TextToControlDistance = 5
        '
        'ItemForart_CMTheoPourc
        '
        Me.ItemForart_CMTheoPourc.Control = Me.art_CMTheoPourcTextEdit
        Me.ItemForart_CMTheoPourc.Location = New System.Drawing.Point(0, 0)
        Me.ItemForart_CMTheoPourc.Name = "ItemForart_CMTheoPourc"
        Me.ItemForart_CMTheoPourc.Size = New System.Drawing.Size(168, 24)
        Me.ItemForart_CMTheoPourc.Text = "art_CM Theo Pourc"
        Me.ItemForart_CMTheoPourc.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_CMTheoPourc.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_CMTheoPourc.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(168, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForart_prixRevient, Me.ItemForart_pertePourc, Me.ItemForart_TVATheo, Me.ItemForart_totaltheoApresPerteHT, Me.EmptySpaceItem3, Me.ItemForart_coeffPortion})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(410, 165)
        Me.LayoutControlGroup7.Text = "Elements"
        '
        'ItemForart_prixRevient
        '
        Me.ItemForart_prixRevient.Control = Me.art_prixRevientTextEdit
        Me.ItemForart_prixRevient.Location = New System.Drawing.Point(0, 24)
        Me.ItemForart_prixRevient.Name = "ItemForart_prixRevient"
        Me.ItemForart_prixRevient.Size = New System.Drawing.Size(268, 24)
        Me.ItemForart_prixRevient.Text = "art_prix Revient"
        Me.ItemForart_prixRevient.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_prixRevient.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_prixRevient.TextToControlDistance = 5
        '
        'ItemForart_pertePourc
        '
        Me.ItemForart_pertePourc.Control = Me.art_pertePourcTextEdit
        Me.ItemForart_pertePourc.Location = New System.Drawing.Point(0, 48)
        Me.ItemForart_pertePourc.Name = "ItemForart_pertePourc"
        Me.ItemForart_pertePourc.Size = New System.Drawing.Size(268, 24)
        Me.ItemForart_pertePourc.Text = "art_perte Pourc"
        Me.ItemForart_pertePourc.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_pertePourc.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_pertePourc.TextToControlDistance = 5
        '
        'ItemForart_TVATheo
        '
        Me.ItemForart_TVATheo.Control = Me.art_TVATheoTextEdit
        Me.ItemForart_TVATheo.Location = New System.Drawing.Point(0, 96)
        Me.ItemForart_TVATheo.Name = "ItemForart_TVATheo"
        Me.ItemForart_TVATheo.Size = New System.Drawing.Size(268, 24)
        Me.ItemForart_TVATheo.Text = "art_TVA Theo"
        Me.ItemForart_TVATheo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_TVATheo.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_TVATheo.TextToControlDistance = 5
        '
        'ItemForart_totaltheoApresPerteHT
        '
        Me.ItemForart_totaltheoApresPerteHT.Control = Me.art_totaltheoApresPerteHTTextEdit
        Me.ItemForart_totaltheoApresPerteHT.Location = New System.Drawing.Point(0, 72)
        Me.ItemForart_totaltheoApresPerteHT.Name = "ItemForart_totaltheoApresPerteHT"
        Me.ItemForart_totaltheoApresPerteHT.Size = New System.Drawing.Size(268, 24)
        Me.ItemForart_totaltheoApresPerteHT.Text = "art_totaltheo Apres Perte HT"
        Me.ItemForart_totaltheoApresPerteHT.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_totaltheoApresPerteHT.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_totaltheoApresPerteHT.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(268, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(118, 120)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForart_coeffPortion
        '
        Me.ItemForart_coeffPortion.Control = Me.art_coeffPortionTextEdit
        Me.ItemForart_coeffPortion.Location = New System.Drawing.Point(0, 0)
        Me.ItemForart_coeffPortion.Name = "ItemForart_coeffPortion"
        Me.ItemForart_coeffPortion.Size = New System.Drawing.Size(268, 24)
        Me.ItemForart_coeffPortion.Text = "art_coeff Portion"
        Me.ItemForart_coeffPortion.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_coeffPortion.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_coeffPortion.TextToControlDistance = 5
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForart_PVTReelTTC, Me.ItemForart_CMReelPourc, Me.EmptySpaceItem12})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(202, 165)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(208, 117)
        Me.LayoutControlGroup5.Text = "Réél"
        '
        'ItemForart_PVTReelTTC
        '
        Me.ItemForart_PVTReelTTC.Control = Me.art_PVTReelTTCTextEdit
        Me.ItemForart_PVTReelTTC.Location = New System.Drawing.Point(0, 0)
        Me.ItemForart_PVTReelTTC.Name = "ItemForart_PVTReelTTC"
        Me.ItemForart_PVTReelTTC.Size = New System.Drawing.Size(174, 24)
        Me.ItemForart_PVTReelTTC.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.ItemForart_PVTReelTTC.Text = "art_PVT Reel TTC"
        Me.ItemForart_PVTReelTTC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_PVTReelTTC.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_PVTReelTTC.TextToControlDistance = 5
        '
        'ItemForart_CMReelPourc
        '
        Me.ItemForart_CMReelPourc.Control = Me.art_CMReelPourcTextEdit
        Me.ItemForart_CMReelPourc.Location = New System.Drawing.Point(0, 24)
        Me.ItemForart_CMReelPourc.Name = "ItemForart_CMReelPourc"
        Me.ItemForart_CMReelPourc.Size = New System.Drawing.Size(174, 48)
        Me.ItemForart_CMReelPourc.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.ItemForart_CMReelPourc.Text = "art_CM Reel Pourc"
        Me.ItemForart_CMReelPourc.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ItemForart_CMReelPourc.TextSize = New System.Drawing.Size(105, 13)
        Me.ItemForart_CMReelPourc.TextToControlDistance = 5
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(174, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(889, 174)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(434, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(889, 523)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(434, 97)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'XpCollLigneAchat
        '
        Me.XpCollLigneAchat.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLigneAchat.Session = Me.UnitOfWork1
        '
        'XpCollLigneVente
        '
        Me.XpCollLigneVente.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLigneVente.Session = Me.UnitOfWork1
        '
        'XpOperation
        '
        Me.XpOperation.ObjectType = GetType(ZenvaLin.ORDER.OPERATION)
        Me.XpOperation.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("ope_code", DevExpress.Xpo.SortDirection.Ascending, "[ope_code]", False, True), New DevExpress.Xpo.ViewProperty("Libelle", DevExpress.Xpo.SortDirection.None, "[ope_code] + ' - ' + [ope_libelle]", False, True)})
        Me.XpOperation.Session = Me.XpoDefaultSession1
        Me.XpOperation.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[Libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        Me.SvgImageCollection1.Add("preview", "image://svgimages/reports/preview.svg")
        Me.SvgImageCollection1.Add("glyph_mail", "image://svgimages/outlook inspired/glyph_mail.svg")
        Me.SvgImageCollection1.Add("print", "image://svgimages/print/print.svg")
        '
        'XpCollAttributDetail
        '
        Me.XpCollAttributDetail.CriteriaString = "[atd_code] = -1"
        Me.XpCollAttributDetail.ObjectType = GetType(ZenvaLin.ORDER.ATTRIBUT_GROUPE_DETAIL)
        Me.XpCollAttributDetail.Session = Me.UnitOfWork1
        '
        'RichEditBarController1
        '
        Me.RichEditBarController1.BarItems.Add(Me.SetNormalSectionPageMarginsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetNarrowSectionPageMarginsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetModerateSectionPageMarginsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetWideSectionPageMarginsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ShowPageMarginsSetupFormItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionPageMarginsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetPortraitPageOrientationItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetLandscapePageOrientationItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionPageOrientationItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionPaperKindItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetSectionOneColumnItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetSectionTwoColumnsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetSectionThreeColumnsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ShowColumnsSetupFormItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionColumnsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertPageBreakItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertColumnBreakItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakNextPageItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakContinuousItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakEvenPageItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakOddPageItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertBreakItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingNoneItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingContinuousItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingRestartNewPageItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingRestartNewSectionItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphSuppressLineNumbersItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ShowLineNumberingFormItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionLineNumberingItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetHyphenateDocumentNoneItem1)
        Me.RichEditBarController1.BarItems.Add(Me.SetHyphenateDocumentAutomaticItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ShowHyphenationOptionsFormItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangeHyphenationOptionsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ChangePageColorItem1)
        Me.RichEditBarController1.Control = Me.RichEditControl2
        '
        'XRUArticleFiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1343, 793)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUArticleFiche"
        Me.Ribbon = Me.RibbonControl1
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Article fiche"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArtSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvArtSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArtFourn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtFourn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvArtFourn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdAttributValeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArticleValAttribut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAttributValeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlVisuCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpColCategVisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvVisuCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLUpTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlNutritionnelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtNutri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvNutritionnelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpNutri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollNutri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptQte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedListAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVxVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArticleComposant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArticleComposant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvArticleComposant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpLkUpArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVxArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckAllerg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpTextEditQte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpCheckImprimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpEtape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtEtape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_libelleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_typeLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_uniteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtUnite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sfm_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollssFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_prixVenteSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_prixAchatSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_coeffBarquettageTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_commentaireMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_photoPictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_tauxMargeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_margeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_prixVenteHTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_tauxTVATextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_isSuppCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkUpLabo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_venteChoixCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_publicationWebCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.atg_codeLkpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAttribut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_prixVentePoidsTTCTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_prixRevientTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_pertePourcTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_totaltheoApresPerteHTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_CMTheoPourcTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_PVTheoHTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_TVATheoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_PVTheoTTCTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_PVTReelTTCTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_CMReelPourcTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_coeffPortionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_prixBrutTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_coeffPerteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_typeNomenclatureImageComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_secondeSousFamilleLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollVueFamSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_gestionEnStockCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_equivalentPoidsUnitaireSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_baliseTitreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_metaDescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkUpTransporteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTransporteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_libPeriodeTransporteurTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_NbPortionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art_modeCalculImageComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_unite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_libelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForfam_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsfm_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_publicationWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_isSupp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptyStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_equivalentPoidsUnitaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_gestionEnStock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletComposants, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleArticleComposant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_AjoutLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Layout_SupprimerLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_venteChoix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_typeNomenclature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_NbPortion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletVisuCodeArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlGrdVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletValeurNutri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupValeurNutri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleNutritionnelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoupConsigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_commentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCategComptable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletDescriptionWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForatg_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_prixVentePoidsTTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_secondeSousFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_baliseTitre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_metaDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_libPeriodeTransporteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletArtFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletTexte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlRecette, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTarif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_prixAchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_prixVente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_coeffBarquettage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_tauxTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_tauxMarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_prixVenteHT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_marge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpacePxVente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpacePxHt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_prixBrut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_coeffPerte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpacePxAch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_modeCalcul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_photo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTarifTheo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_PVTheoHT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_PVTheoTTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_CMTheoPourc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_prixRevient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_pertePourc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_TVATheo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_totaltheoApresPerteHT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_coeffPortion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_PVTReelTTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForart_CMReelPourc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigneAchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigneVente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAttributDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RichEditBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
