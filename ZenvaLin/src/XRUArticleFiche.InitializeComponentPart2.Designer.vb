Partial Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne pas la modifier à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUArticleFiche))
        Me.DataLayoutControl1.Controls.Add(Me.art_NbPortionTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.art_modeCalculImageComboBoxEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollArt
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 131)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(116, 246, 646, 715)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(1343, 640)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'RichEditControl2
        '
        Me.RichEditControl2.Location = New System.Drawing.Point(24, 309)
        Me.RichEditControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RichEditControl2.MenuManager = Me.RibbonControl1
        Me.RichEditControl2.Name = "RichEditControl2"
        Me.RichEditControl2.Size = New System.Drawing.Size(861, 307)
        Me.RichEditControl2.TabIndex = 56
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnDupliquer, Me.BarButtonItemFermer, Me.BarBtnFermer, Me.BarBtnHistoVente, Me.BarBtnHistoAchat, Me.BarButtonExportExcel, Me.BarBtnSimuler, Me.BarSubEdition, Me.ChangeSectionPageMarginsItem1, Me.SetNormalSectionPageMarginsItem1, Me.SetNarrowSectionPageMarginsItem1, Me.SetModerateSectionPageMarginsItem1, Me.SetWideSectionPageMarginsItem1, Me.ShowPageMarginsSetupFormItem1, Me.ChangeSectionPageOrientationItem1, Me.SetPortraitPageOrientationItem1, Me.SetLandscapePageOrientationItem1, Me.ChangeSectionPaperKindItem1, Me.ChangeSectionColumnsItem1, Me.SetSectionOneColumnItem1, Me.SetSectionTwoColumnsItem1, Me.SetSectionThreeColumnsItem1, Me.ShowColumnsSetupFormItem1, Me.InsertBreakItem1, Me.InsertPageBreakItem1, Me.InsertColumnBreakItem1, Me.InsertSectionBreakNextPageItem1, Me.InsertSectionBreakContinuousItem1, Me.InsertSectionBreakEvenPageItem1, Me.InsertSectionBreakOddPageItem1, Me.ChangeSectionLineNumberingItem1, Me.SetSectionLineNumberingNoneItem1, Me.SetSectionLineNumberingContinuousItem1, Me.SetSectionLineNumberingRestartNewPageItem1, Me.SetSectionLineNumberingRestartNewSectionItem1, Me.ToggleParagraphSuppressLineNumbersItem1, Me.ShowLineNumberingFormItem1, Me.ChangeHyphenationOptionsItem1, Me.SetHyphenateDocumentNoneItem1, Me.SetHyphenateDocumentAutomaticItem1, Me.ShowHyphenationOptionsFormItem1, Me.ChangePageColorItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 57
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.PageLayoutRibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1343, 131)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = My.Resources.Resources.actions_checkcircled
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnDupliquer
        '
        Me.BarBtnDupliquer.Caption = "Dupliquer"
        Me.BarBtnDupliquer.Id = 2
        Me.BarBtnDupliquer.ImageOptions.SvgImage = My.Resources.Resources.copy
        Me.BarBtnDupliquer.Name = "BarBtnDupliquer"
        '
        'BarButtonItemFermer
        '
        Me.BarButtonItemFermer.Caption = "Fermer"
        Me.BarButtonItemFermer.Id = 3
        Me.BarButtonItemFermer.ImageOptions.SvgImage = My.Resources.Resources.close
        Me.BarButtonItemFermer.Name = "BarButtonItemFermer"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 4
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnHistoVente
        '
        Me.BarBtnHistoVente.Caption = "Historique Ventes"
        Me.BarBtnHistoVente.Id = 5
        Me.BarBtnHistoVente.ImageOptions.SvgImage = My.Resources.Resources.salesanalysis
        Me.BarBtnHistoVente.Name = "BarBtnHistoVente"
        '
        'BarBtnHistoAchat
        '
        Me.BarBtnHistoAchat.Caption = "Historique Achats"
        Me.BarBtnHistoAchat.Id = 6
        Me.BarBtnHistoAchat.ImageOptions.SvgImage = My.Resources.Resources.customerquicksales
        Me.BarBtnHistoAchat.Name = "BarBtnHistoAchat"
        '
        'BarButtonExportExcel
        '
        Me.BarButtonExportExcel.Caption = "Export Excel"
        Me.BarButtonExportExcel.Id = 7
        Me.BarButtonExportExcel.ImageOptions.SvgImage = My.Resources.Resources.export
        Me.BarButtonExportExcel.Name = "BarButtonExportExcel"
        '
        'BarBtnSimuler
        '
        Me.BarBtnSimuler.Caption = "Simulation Prix de revient"
        Me.BarBtnSimuler.Id = 8
        Me.BarBtnSimuler.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnSimuler.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnSimuler.Name = "BarBtnSimuler"
        Me.BarBtnSimuler.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubEdition
        '
        Me.BarSubEdition.Caption = "Editions"
        Me.BarSubEdition.Id = 9
        Me.BarSubEdition.ImageOptions.SvgImage = My.Resources.Resources.printlayoutview
        Me.BarSubEdition.Name = "BarSubEdition"
        '
        'ChangeSectionPageMarginsItem1
        '
        Me.ChangeSectionPageMarginsItem1.Id = 12
        Me.ChangeSectionPageMarginsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetNormalSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetNarrowSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetModerateSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetWideSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowPageMarginsSetupFormItem1, True)})
        Me.ChangeSectionPageMarginsItem1.Name = "ChangeSectionPageMarginsItem1"
        '
        'SetNormalSectionPageMarginsItem1
        '
        Me.SetNormalSectionPageMarginsItem1.Id = 13
        Me.SetNormalSectionPageMarginsItem1.Name = "SetNormalSectionPageMarginsItem1"
        '
        'SetNarrowSectionPageMarginsItem1
        '
        Me.SetNarrowSectionPageMarginsItem1.Id = 14
        Me.SetNarrowSectionPageMarginsItem1.Name = "SetNarrowSectionPageMarginsItem1"
        '
        'SetModerateSectionPageMarginsItem1
        '
        Me.SetModerateSectionPageMarginsItem1.Id = 15
        Me.SetModerateSectionPageMarginsItem1.Name = "SetModerateSectionPageMarginsItem1"
        '
        'SetWideSectionPageMarginsItem1
        '
        Me.SetWideSectionPageMarginsItem1.Id = 16
        Me.SetWideSectionPageMarginsItem1.Name = "SetWideSectionPageMarginsItem1"
        '
        'ShowPageMarginsSetupFormItem1
        '
        Me.ShowPageMarginsSetupFormItem1.Id = 17
        Me.ShowPageMarginsSetupFormItem1.Name = "ShowPageMarginsSetupFormItem1"
        '
        'ChangeSectionPageOrientationItem1
        '
        Me.ChangeSectionPageOrientationItem1.Id = 18
        Me.ChangeSectionPageOrientationItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetPortraitPageOrientationItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetLandscapePageOrientationItem1)})
        Me.ChangeSectionPageOrientationItem1.Name = "ChangeSectionPageOrientationItem1"
        '
        'SetPortraitPageOrientationItem1
        '
        Me.SetPortraitPageOrientationItem1.Id = 19
        Me.SetPortraitPageOrientationItem1.Name = "SetPortraitPageOrientationItem1"
        '
        'SetLandscapePageOrientationItem1
        '
        Me.SetLandscapePageOrientationItem1.Id = 20
        Me.SetLandscapePageOrientationItem1.Name = "SetLandscapePageOrientationItem1"
        '
        'ChangeSectionPaperKindItem1
        '
        Me.ChangeSectionPaperKindItem1.Id = 21
        Me.ChangeSectionPaperKindItem1.Name = "ChangeSectionPaperKindItem1"
        '
        'ChangeSectionColumnsItem1
        '
        Me.ChangeSectionColumnsItem1.Id = 22
        Me.ChangeSectionColumnsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionOneColumnItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionTwoColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionThreeColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowColumnsSetupFormItem1, True)})
        Me.ChangeSectionColumnsItem1.Name = "ChangeSectionColumnsItem1"
        '
        'SetSectionOneColumnItem1
        '
        Me.SetSectionOneColumnItem1.Id = 23
        Me.SetSectionOneColumnItem1.Name = "SetSectionOneColumnItem1"
        '
        'SetSectionTwoColumnsItem1
        '
        Me.SetSectionTwoColumnsItem1.Id = 24
        Me.SetSectionTwoColumnsItem1.Name = "SetSectionTwoColumnsItem1"
        '
        'SetSectionThreeColumnsItem1
        '
        Me.SetSectionThreeColumnsItem1.Id = 25
        Me.SetSectionThreeColumnsItem1.Name = "SetSectionThreeColumnsItem1"
        '
        'ShowColumnsSetupFormItem1
        '
        Me.ShowColumnsSetupFormItem1.Id = 26
        Me.ShowColumnsSetupFormItem1.Name = "ShowColumnsSetupFormItem1"
        '
        'InsertBreakItem1
        '
        Me.InsertBreakItem1.Id = 27
        Me.InsertBreakItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.InsertPageBreakItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "B", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertColumnBreakItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakNextPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakContinuousItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakEvenPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakOddPageItem1)})
        Me.InsertBreakItem1.Name = "InsertBreakItem1"
        '
        'InsertPageBreakItem1
        '
        Me.InsertPageBreakItem1.Id = 28
        Me.InsertPageBreakItem1.Name = "InsertPageBreakItem1"
        '
        'InsertColumnBreakItem1
        '
        Me.InsertColumnBreakItem1.Id = 29
        Me.InsertColumnBreakItem1.Name = "InsertColumnBreakItem1"
        '
        'InsertSectionBreakNextPageItem1
        '
        Me.InsertSectionBreakNextPageItem1.Id = 30
        Me.InsertSectionBreakNextPageItem1.Name = "InsertSectionBreakNextPageItem1"
        '
        'InsertSectionBreakContinuousItem1
        '
        Me.InsertSectionBreakContinuousItem1.Id = 31
        Me.InsertSectionBreakContinuousItem1.Name = "InsertSectionBreakContinuousItem1"
        '
        'InsertSectionBreakEvenPageItem1
        '
        Me.InsertSectionBreakEvenPageItem1.Id = 32
        Me.InsertSectionBreakEvenPageItem1.Name = "InsertSectionBreakEvenPageItem1"
        '
        'InsertSectionBreakOddPageItem1
        '
        Me.InsertSectionBreakOddPageItem1.Id = 33
        Me.InsertSectionBreakOddPageItem1.Name = "InsertSectionBreakOddPageItem1"
        '
        'ChangeSectionLineNumberingItem1
        '
        Me.ChangeSectionLineNumberingItem1.Id = 34
        Me.ChangeSectionLineNumberingItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingNoneItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingContinuousItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingRestartNewPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingRestartNewSectionItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphSuppressLineNumbersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowLineNumberingFormItem1, True)})
        Me.ChangeSectionLineNumberingItem1.Name = "ChangeSectionLineNumberingItem1"
        '
        'SetSectionLineNumberingNoneItem1
        '
        Me.SetSectionLineNumberingNoneItem1.Id = 35
        Me.SetSectionLineNumberingNoneItem1.Name = "SetSectionLineNumberingNoneItem1"
        '
        'SetSectionLineNumberingContinuousItem1
        '
        Me.SetSectionLineNumberingContinuousItem1.Id = 36
        Me.SetSectionLineNumberingContinuousItem1.Name = "SetSectionLineNumberingContinuousItem1"
        '
        'SetSectionLineNumberingRestartNewPageItem1
        '
        Me.SetSectionLineNumberingRestartNewPageItem1.Id = 37
        Me.SetSectionLineNumberingRestartNewPageItem1.Name = "SetSectionLineNumberingRestartNewPageItem1"
        '
        'SetSectionLineNumberingRestartNewSectionItem1
        '
        Me.SetSectionLineNumberingRestartNewSectionItem1.Id = 38
        Me.SetSectionLineNumberingRestartNewSectionItem1.Name = "SetSectionLineNumberingRestartNewSectionItem1"
        '
        'ToggleParagraphSuppressLineNumbersItem1
        '
        Me.ToggleParagraphSuppressLineNumbersItem1.Id = 39
        Me.ToggleParagraphSuppressLineNumbersItem1.Name = "ToggleParagraphSuppressLineNumbersItem1"
        '
        'ShowLineNumberingFormItem1
        '
        Me.ShowLineNumberingFormItem1.Id = 40
        Me.ShowLineNumberingFormItem1.Name = "ShowLineNumberingFormItem1"
        '
        'ChangeHyphenationOptionsItem1
        '
        Me.ChangeHyphenationOptionsItem1.Id = 41
        Me.ChangeHyphenationOptionsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetHyphenateDocumentNoneItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetHyphenateDocumentAutomaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowHyphenationOptionsFormItem1)})
        Me.ChangeHyphenationOptionsItem1.Name = "ChangeHyphenationOptionsItem1"
        '
        'SetHyphenateDocumentNoneItem1
        '
        Me.SetHyphenateDocumentNoneItem1.Id = 42
        Me.SetHyphenateDocumentNoneItem1.Name = "SetHyphenateDocumentNoneItem1"
        '
        'SetHyphenateDocumentAutomaticItem1
        '
        Me.SetHyphenateDocumentAutomaticItem1.Id = 43
        Me.SetHyphenateDocumentAutomaticItem1.Name = "SetHyphenateDocumentAutomaticItem1"
        '
        'ShowHyphenationOptionsFormItem1
        '
        Me.ShowHyphenationOptionsFormItem1.Id = 44
        Me.ShowHyphenationOptionsFormItem1.Name = "ShowHyphenationOptionsFormItem1"
        '
        'ChangePageColorItem1
        '
        Me.ChangePageColorItem1.Id = 45
        Me.ChangePageColorItem1.Name = "ChangePageColorItem1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4, Me.RibbonPageGroup3, Me.RibbonPageGroupFermer, Me.RibbonPageGroupHisto})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Menu"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ImageOptions.SvgImage = CType(resources.GetObject("RibbonPageGroup1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnDupliquer)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnSimuler)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Traitements"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonExportExcel)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Export"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubEdition)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Impression"
        '
        'RibbonPageGroupFermer
        '
        Me.RibbonPageGroupFermer.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroupFermer.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroupFermer.Name = "RibbonPageGroupFermer"
        '
        'RibbonPageGroupHisto
        '
        Me.RibbonPageGroupHisto.ItemLinks.Add(Me.BarBtnHistoVente)
        Me.RibbonPageGroupHisto.ItemLinks.Add(Me.BarBtnHistoAchat)
        Me.RibbonPageGroupHisto.Name = "RibbonPageGroupHisto"
        Me.RibbonPageGroupHisto.Text = "Historique"
        '
        'PageLayoutRibbonPage1
        '
        Me.PageLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PageSetupRibbonPageGroup1, Me.PageBackgroundRibbonPageGroup1})
        Me.PageLayoutRibbonPage1.Name = "PageLayoutRibbonPage1"
        '
        'PageSetupRibbonPageGroup1
        '
        Me.PageSetupRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionPageMarginsItem1, "M")
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionPageOrientationItem1, "O")
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionPaperKindItem1, "SZ")
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionColumnsItem1, "J")
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.InsertBreakItem1, "B")
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeSectionLineNumberingItem1, "LN")
        Me.PageSetupRibbonPageGroup1.ItemLinks.Add(Me.ChangeHyphenationOptionsItem1)
        Me.PageSetupRibbonPageGroup1.Name = "PageSetupRibbonPageGroup1"
        '
        'PageBackgroundRibbonPageGroup1
        '
        Me.PageBackgroundRibbonPageGroup1.AllowTextClipping = False
        Me.PageBackgroundRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PageBackgroundRibbonPageGroup1.ItemLinks.Add(Me.ChangePageColorItem1, "PC")
        Me.PageBackgroundRibbonPageGroup1.Name = "PageBackgroundRibbonPageGroup1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 771)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1343, 22)
        '
        'SplRAZSsFam
        '
        Me.SplRAZSsFam.ImageOptions.SvgImage = My.Resources.Resources.removedataitems4
        Me.SplRAZSsFam.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplRAZSsFam.Location = New System.Drawing.Point(313, 556)
        Me.SplRAZSsFam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SplRAZSsFam.Name = "SplRAZSsFam"
        Me.SplRAZSsFam.Size = New System.Drawing.Size(72, 22)
        Me.SplRAZSsFam.StyleController = Me.DataLayoutControl1
        Me.SplRAZSsFam.TabIndex = 49
        Me.SplRAZSsFam.Text = "RAZ"
        '
        'SplSuppSite
        '
        Me.SplSuppSite.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.SplSuppSite.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplSuppSite.Location = New System.Drawing.Point(130, 309)
        Me.SplSuppSite.Name = "SplSuppSite"
        Me.SplSuppSite.Size = New System.Drawing.Size(88, 22)
        Me.SplSuppSite.StyleController = Me.DataLayoutControl1
        Me.SplSuppSite.TabIndex = 44
        Me.SplSuppSite.Text = "Supprimer"
        '
        'SplAddSite
        '
        Me.SplAddSite.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled
        Me.SplAddSite.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAddSite.Location = New System.Drawing.Point(24, 309)
        Me.SplAddSite.Name = "SplAddSite"
        Me.SplAddSite.Size = New System.Drawing.Size(102, 22)
        Me.SplAddSite.StyleController = Me.DataLayoutControl1
        Me.SplAddSite.TabIndex = 43
        Me.SplAddSite.Text = "Ajouter"
        '
        'GrdCtlArtSite
        '
        Me.GrdCtlArtSite.DataSource = Me.XpCollArtSite
        Me.GrdCtlArtSite.Location = New System.Drawing.Point(24, 335)
        Me.GrdCtlArtSite.MainView = Me.GrvArtSite
        Me.GrdCtlArtSite.MenuManager = Me.RibbonControl1
        Me.GrdCtlArtSite.Name = "GrdCtlArtSite"
        Me.GrdCtlArtSite.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpSite})
        Me.GrdCtlArtSite.Size = New System.Drawing.Size(861, 281)
        Me.GrdCtlArtSite.TabIndex = 42
        Me.GrdCtlArtSite.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvArtSite})
        '
        'XpCollArtSite
        '
        Me.XpCollArtSite.CriteriaString = "[code] = -1"
        Me.XpCollArtSite.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_SITE)
        Me.XpCollArtSite.Session = Me.UnitOfWork1
        '
        'GrvArtSite
        '
        Me.GrvArtSite.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcode1, Me.colprincipal1, Me.GridColumn8, Me.colcodeSite})
        Me.GrvArtSite.GridControl = Me.GrdCtlArtSite
        Me.GrvArtSite.Name = "GrvArtSite"
        '
        'colcode1
        '
        Me.colcode1.FieldName = "code"
        Me.colcode1.Name = "colcode1"
        '
        'colprincipal1
        '
        Me.colprincipal1.FieldName = "principal"
        Me.colprincipal1.Name = "colprincipal1"
        '
        'GridColumn8
        '
        Me.GridColumn8.FieldName = "art_code!Key"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'colcodeSite
        '
        Me.colcodeSite.ColumnEdit = Me.RptLkUpSite
        Me.colcodeSite.FieldName = "codeSite"
        Me.colcodeSite.Name = "colcodeSite"
        Me.colcodeSite.Visible = True
        Me.colcodeSite.VisibleIndex = 0
        '
        'RptLkUpSite
        '
        Me.RptLkUpSite.AutoHeight = False
        Me.RptLkUpSite.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpSite.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "Site", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpSite.DataSource = Me.XpCollSite
        Me.RptLkUpSite.DisplayMember = "sit_libelle"
        Me.RptLkUpSite.Name = "RptLkUpSite"
        Me.RptLkUpSite.NullText = "-"
        Me.RptLkUpSite.ValueMember = "sit_code"
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'SplAddFour
        '
        Me.SplAddFour.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled
        Me.SplAddFour.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAddFour.Location = New System.Drawing.Point(24, 309)
        Me.SplAddFour.Name = "SplAddFour"
        Me.SplAddFour.Size = New System.Drawing.Size(88, 22)
        Me.SplAddFour.StyleController = Me.DataLayoutControl1
        Me.SplAddFour.TabIndex = 41
        Me.SplAddFour.Text = "Ajouter"
        '
        'SplSuppFou
        '
        Me.SplSuppFou.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.SplSuppFou.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplSuppFou.Location = New System.Drawing.Point(116, 309)
        Me.SplSuppFou.Name = "SplSuppFou"
        Me.SplSuppFou.Size = New System.Drawing.Size(90, 22)
        Me.SplSuppFou.StyleController = Me.DataLayoutControl1
        Me.SplSuppFou.TabIndex = 40
        Me.SplSuppFou.Text = "Supprimer"
        '
        'GrdCtlArtFourn
        '
        Me.GrdCtlArtFourn.DataSource = Me.XpCollArtFourn
        Me.GrdCtlArtFourn.Location = New System.Drawing.Point(24, 335)
        Me.GrdCtlArtFourn.MainView = Me.GrvArtFourn
        Me.GrdCtlArtFourn.MenuManager = Me.RibbonControl1
        Me.GrdCtlArtFourn.Name = "GrdCtlArtFourn"
        Me.GrdCtlArtFourn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpFournisseur, Me.RptCheckPrincipal})
        Me.GrdCtlArtFourn.Size = New System.Drawing.Size(861, 281)
        Me.GrdCtlArtFourn.TabIndex = 39
        Me.GrdCtlArtFourn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvArtFourn})
        '
        'XpCollArtFourn
        '
        Me.XpCollArtFourn.CriteriaString = "[code] = -1"
        Me.XpCollArtFourn.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FOURNISSEUR)
        Me.XpCollArtFourn.Session = Me.UnitOfWork1
        '
        'GrvArtFourn
        '
        Me.GrvArtFourn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcodeFournisseur, Me.colart_codeFournisseur, Me.colart_nomFournisseur, Me.colart_prixFournisseur, Me.colEan13, Me.colPcb, Me.colEDI_CommandePar, Me.colEDI_LivrePar, Me.colprincipal, Me.colcode, Me.GridColumn3, Me.coldateCreation, Me.coldateModif, Me.coluserModif, Me.coluserCreation, Me.colDuan14})
        Me.GrvArtFourn.GridControl = Me.GrdCtlArtFourn
        Me.GrvArtFourn.Name = "GrvArtFourn"
        '
        'colcodeFournisseur
        '
        Me.colcodeFournisseur.ColumnEdit = Me.RptLkUpFournisseur
        Me.colcodeFournisseur.FieldName = "codeFournisseur"
        Me.colcodeFournisseur.Name = "colcodeFournisseur"
        Me.colcodeFournisseur.Visible = True
        Me.colcodeFournisseur.VisibleIndex = 0
        Me.colcodeFournisseur.Width = 199
        '
        'RptLkUpFournisseur
        '
        Me.RptLkUpFournisseur.AutoHeight = False
        Me.RptLkUpFournisseur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpFournisseur.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Nom", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpFournisseur.DataSource = Me.XpCollFournisseur
        Me.RptLkUpFournisseur.DisplayMember = "cli_facintitule"
        Me.RptLkUpFournisseur.Name = "RptLkUpFournisseur"
        Me.RptLkUpFournisseur.NullText = "-"
        Me.RptLkUpFournisseur.ValueMember = "cli_code"
        '
        'XpCollFournisseur
        '
        Me.XpCollFournisseur.CriteriaString = "[cli_type] = 'FOURNISSEUR'"
        Me.XpCollFournisseur.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollFournisseur.Session = Me.UnitOfWork1
        '
        'colart_codeFournisseur
        '
        Me.colart_codeFournisseur.FieldName = "art_codeFournisseur"
        Me.colart_codeFournisseur.Name = "colart_codeFournisseur"
        Me.colart_codeFournisseur.Visible = True
        Me.colart_codeFournisseur.VisibleIndex = 1
        Me.colart_codeFournisseur.Width = 76
        '
        'colart_nomFournisseur
        '
        Me.colart_nomFournisseur.FieldName = "art_nomFournisseur"
        Me.colart_nomFournisseur.Name = "colart_nomFournisseur"
        Me.colart_nomFournisseur.Visible = True
        Me.colart_nomFournisseur.VisibleIndex = 2
        Me.colart_nomFournisseur.Width = 391
        '
        'colart_prixFournisseur
        '
        Me.colart_prixFournisseur.FieldName = "art_prixFournisseur"
        Me.colart_prixFournisseur.Name = "colart_prixFournisseur"
        Me.colart_prixFournisseur.Visible = True
        Me.colart_prixFournisseur.VisibleIndex = 3
        Me.colart_prixFournisseur.Width = 107
        '
        'colEan13
        '
        Me.colEan13.FieldName = "Ean13"
        Me.colEan13.MinWidth = 21
        Me.colEan13.Name = "colEan13"
        Me.colEan13.Width = 145
        '
        'colPcb
        '
        Me.colPcb.FieldName = "Pcb"
        Me.colPcb.MinWidth = 21
        Me.colPcb.Name = "colPcb"
        Me.colPcb.Width = 111
        '
        'colEDI_CommandePar
        '
        Me.colEDI_CommandePar.FieldName = "EDI_CommandePar"
        Me.colEDI_CommandePar.MinWidth = 21
        Me.colEDI_CommandePar.Name = "colEDI_CommandePar"
        Me.colEDI_CommandePar.Width = 137
        '
        'colEDI_LivrePar
        '
        Me.colEDI_LivrePar.FieldName = "EDI_LivrePar"
        Me.colEDI_LivrePar.MinWidth = 21
        Me.colEDI_LivrePar.Name = "colEDI_LivrePar"
        Me.colEDI_LivrePar.Width = 112
        '
        'colprincipal
        '
        Me.colprincipal.ColumnEdit = Me.RptCheckPrincipal
        Me.colprincipal.FieldName = "principal"
        Me.colprincipal.Name = "colprincipal"
        Me.colprincipal.Visible = True
        Me.colprincipal.VisibleIndex = 4
        Me.colprincipal.Width = 65
        '
        'RptCheckPrincipal
        '
        Me.RptCheckPrincipal.AutoHeight = False
        Me.RptCheckPrincipal.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox2
        Me.RptCheckPrincipal.Name = "RptCheckPrincipal"
        '
        'colcode
        '
        Me.colcode.FieldName = "code"
        Me.colcode.Name = "colcode"
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "art_code!Key"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'coldateCreation
        '
        Me.coldateCreation.FieldName = "dateCreation"
        Me.coldateCreation.Name = "coldateCreation"
        '
        'coldateModif
        '
        Me.coldateModif.FieldName = "dateModif"
        Me.coldateModif.Name = "coldateModif"
        '
        'coluserModif
        '
        Me.coluserModif.FieldName = "userModif"
        Me.coluserModif.Name = "coluserModif"
        '
        'coluserCreation
        '
        Me.coluserCreation.FieldName = "userCreation"
        Me.coluserCreation.Name = "coluserCreation"
        '
        'colDuan14
        '
        Me.colDuan14.FieldName = "Duan14"
        Me.colDuan14.MinWidth = 21
        Me.colDuan14.Name = "colDuan14"
        '
        'SplReinitIdArticle
        '
        Me.SplReinitIdArticle.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SplReinitIdArticle.ImageOptions.SvgImage = My.Resources.Resources.managequeries
        Me.SplReinitIdArticle.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplReinitIdArticle.Location = New System.Drawing.Point(1249, 148)
        Me.SplReinitIdArticle.Name = "SplReinitIdArticle"
        Me.SplReinitIdArticle.Size = New System.Drawing.Size(70, 22)
        Me.SplReinitIdArticle.StyleController = Me.DataLayoutControl1
        Me.SplReinitIdArticle.TabIndex = 37
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EditValue = True
        Me.CheckEdit1.Location = New System.Drawing.Point(413, 368)
        Me.CheckEdit1.MenuManager = Me.RibbonControl1
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Cocher tous"
        Me.CheckEdit1.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox2
        Me.CheckEdit1.Size = New System.Drawing.Size(87, 22)
        Me.CheckEdit1.StyleController = Me.DataLayoutControl1
        Me.CheckEdit1.TabIndex = 27
        '
        'SplRotateRight
        '
        Me.SplRotateRight.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SplRotateRight.ImageOptions.SvgImage = CType(resources.GetObject("SplRotateRight.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplRotateRight.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplRotateRight.Location = New System.Drawing.Point(1249, 97)
        Me.SplRotateRight.Name = "SplRotateRight"
        Me.SplRotateRight.Size = New System.Drawing.Size(70, 22)
        Me.SplRotateRight.StyleController = Me.DataLayoutControl1
        Me.SplRotateRight.TabIndex = 25
        '
        'SplRotateLeft
        '
        Me.SplRotateLeft.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SplRotateLeft.ImageOptions.SvgImage = CType(resources.GetObject("SplRotateLeft.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplRotateLeft.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplRotateLeft.Location = New System.Drawing.Point(1249, 71)
        Me.SplRotateLeft.Name = "SplRotateLeft"
        Me.SplRotateLeft.Size = New System.Drawing.Size(70, 22)
        Me.SplRotateLeft.StyleController = Me.DataLayoutControl1
        Me.SplRotateLeft.TabIndex = 24
        '
        'SplRazAttribut
        '
        Me.SplRazAttribut.ImageOptions.SvgImage = My.Resources.Resources.removedataitems
        Me.SplRazAttribut.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplRazAttribut.Location = New System.Drawing.Point(613, 342)
        Me.SplRazAttribut.Name = "SplRazAttribut"
        Me.SplRazAttribut.Size = New System.Drawing.Size(88, 22)
        Me.SplRazAttribut.StyleController = Me.DataLayoutControl1
        Me.SplRazAttribut.TabIndex = 23
        Me.SplRazAttribut.Text = "RAZ Attribut"
        '
        'GrdAttributValeur
        '
        Me.GrdAttributValeur.DataSource = Me.XpCollArticleValAttribut
        Me.GrdAttributValeur.Location = New System.Drawing.Point(413, 394)
        Me.GrdAttributValeur.MainView = Me.GrvAttributValeur
        Me.GrdAttributValeur.MenuManager = Me.RibbonControl1
        Me.GrdAttributValeur.Name = "GrdAttributValeur"
        Me.GrdAttributValeur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptMontant, Me.RptCheck})
        Me.GrdAttributValeur.Size = New System.Drawing.Size(460, 210)
        Me.GrdAttributValeur.TabIndex = 22
        Me.GrdAttributValeur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAttributValeur})
        '
        'XpCollArticleValAttribut
        '
        Me.XpCollArticleValAttribut.CriteriaString = "[atv_id] = -1"
        Me.XpCollArticleValAttribut.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_VALEUR_ATTRIBUT)
        Me.XpCollArticleValAttribut.Session = Me.UnitOfWork1
        '
        'GrvAttributValeur
        '
        Me.GrvAttributValeur.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colatv_id, Me.GridColumn6, Me.GridColumn10, Me.colatv_actif, Me.colatv_defaut, Me.colValeur, Me.colatv_CalcprixUnitaireTTC, Me.colatv_prixUnitaireTTCForce, Me.colatv_ordre})
        Me.GrvAttributValeur.GridControl = Me.GrdAttributValeur
        Me.GrvAttributValeur.Name = "GrvAttributValeur"
        Me.GrvAttributValeur.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.GrvAttributValeur.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colatv_ordre, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colatv_id
        '
        Me.colatv_id.FieldName = "atv_id"
        Me.colatv_id.Name = "colatv_id"
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "art_code!Key"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn10
        '
        Me.GridColumn10.FieldName = "atd_code!Key"
        Me.GridColumn10.Name = "GridColumn10"
        '
        'colatv_actif
        '
        Me.colatv_actif.ColumnEdit = Me.RptCheck
        Me.colatv_actif.FieldName = "atv_actif"
        Me.colatv_actif.Name = "colatv_actif"
        Me.colatv_actif.Visible = True
        Me.colatv_actif.VisibleIndex = 0
        Me.colatv_actif.Width = 99
        '
        'RptCheck
        '
        Me.RptCheck.AutoHeight = False
        Me.RptCheck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox2
        Me.RptCheck.DisplayValueChecked = "True"
        Me.RptCheck.DisplayValueUnchecked = "False"
        Me.RptCheck.Name = "RptCheck"
        '
        'colatv_defaut
        '
        Me.colatv_defaut.ColumnEdit = Me.RptCheck
        Me.colatv_defaut.FieldName = "atv_defaut"
        Me.colatv_defaut.Name = "colatv_defaut"
        Me.colatv_defaut.Visible = True
        Me.colatv_defaut.VisibleIndex = 1
        Me.colatv_defaut.Width = 110
        '
        'colValeur
        '
        Me.colValeur.Caption = "Valeur"
        Me.colValeur.FieldName = "atd_code.atd_valeur"
        Me.colValeur.Name = "colValeur"
        Me.colValeur.OptionsColumn.ReadOnly = True
        Me.colValeur.Visible = True
        Me.colValeur.VisibleIndex = 2
        Me.colValeur.Width = 558
        '
        'colatv_CalcprixUnitaireTTC
        '
        Me.colatv_CalcprixUnitaireTTC.ColumnEdit = Me.RptMontant
        Me.colatv_CalcprixUnitaireTTC.FieldName = "atv_CalcprixUnitaireTTC"
        Me.colatv_CalcprixUnitaireTTC.Name = "colatv_CalcprixUnitaireTTC"
        Me.colatv_CalcprixUnitaireTTC.Visible = True
        Me.colatv_CalcprixUnitaireTTC.VisibleIndex = 3
        Me.colatv_CalcprixUnitaireTTC.Width = 228
        '
        'RptMontant
        '
        Me.RptMontant.AutoHeight = False
        Me.RptMontant.Mask.EditMask = "n2"
        Me.RptMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RptMontant.Name = "RptMontant"
        '
        'colatv_prixUnitaireTTCForce
        '
        Me.colatv_prixUnitaireTTCForce.ColumnEdit = Me.RptMontant
        Me.colatv_prixUnitaireTTCForce.FieldName = "atv_prixUnitaireTTCForce"
        Me.colatv_prixUnitaireTTCForce.Name = "colatv_prixUnitaireTTCForce"
        Me.colatv_prixUnitaireTTCForce.Visible = True
        Me.colatv_prixUnitaireTTCForce.VisibleIndex = 4
        Me.colatv_prixUnitaireTTCForce.Width = 212
        '
        'colatv_ordre
        '
        Me.colatv_ordre.FieldName = "atv_ordre"
        Me.colatv_ordre.Name = "colatv_ordre"
        Me.colatv_ordre.OptionsColumn.ReadOnly = True
        Me.colatv_ordre.Visible = True
        Me.colatv_ordre.VisibleIndex = 5
        Me.colatv_ordre.Width = 152
        '
        'RichEditControl1
        '
        Me.RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.RichEditControl1.LayoutUnit = DevExpress.XtraRichEdit.DocumentLayoutUnit.Pixel
        Me.RichEditControl1.Location = New System.Drawing.Point(36, 582)
        Me.RichEditControl1.MenuManager = Me.RibbonControl1
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Size = New System.Drawing.Size(349, 22)
        Me.RichEditControl1.TabIndex = 20
        Me.RichEditControl1.Unit = DevExpress.Office.DocumentUnit.Centimeter
        '
        'SplCategorie
        '
        Me.SplCategorie.ImageOptions.SvgImage = My.Resources.Resources.definename
        Me.SplCategorie.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplCategorie.Location = New System.Drawing.Point(316, 309)
        Me.SplCategorie.Name = "SplCategorie"
        Me.SplCategorie.Size = New System.Drawing.Size(128, 22)
        Me.SplCategorie.StyleController = Me.DataLayoutControl1
        Me.SplCategorie.TabIndex = 1
        Me.SplCategorie.Text = "Catégorie comptable"
        '
        'SplTVA
        '
        Me.SplTVA.ImageOptions.SvgImage = My.Resources.Resources.bo_price
        Me.SplTVA.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplTVA.Location = New System.Drawing.Point(197, 309)
        Me.SplTVA.Name = "SplTVA"
        Me.SplTVA.Size = New System.Drawing.Size(115, 22)
        Me.SplTVA.StyleController = Me.DataLayoutControl1
        Me.SplTVA.TabIndex = 1
        Me.SplTVA.Text = "TVA"
        '
        'SplType
        '
        Me.SplType.ImageOptions.SvgImage = My.Resources.Resources.bo_contract
        Me.SplType.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplType.Location = New System.Drawing.Point(24, 309)
        Me.SplType.Name = "SplType"
        Me.SplType.Size = New System.Drawing.Size(169, 22)
        Me.SplType.StyleController = Me.DataLayoutControl1
        Me.SplType.TabIndex = 1
        Me.SplType.Text = "Type de catégorie comptable"
        '
        'GrdCtlVisuCateg
        '
        Me.GrdCtlVisuCateg.DataSource = Me.XpColCategVisu
        Me.GrdCtlVisuCateg.Location = New System.Drawing.Point(24, 335)
        Me.GrdCtlVisuCateg.MainView = Me.GrvVisuCateg
        Me.GrdCtlVisuCateg.MenuManager = Me.RibbonControl1
        Me.GrdCtlVisuCateg.Name = "GrdCtlVisuCateg"
        Me.GrdCtlVisuCateg.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpCateg, Me.RptLUpTVA})
        Me.GrdCtlVisuCateg.Size = New System.Drawing.Size(861, 281)
        Me.GrdCtlVisuCateg.TabIndex = 1
        Me.GrdCtlVisuCateg.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvVisuCateg})
        '
        'XpColCategVisu
        '
        Me.XpColCategVisu.CriteriaString = "[ccv_code] = -1"
        Me.XpColCategVisu.ObjectType = GetType(ZenvaLin.ORDER.CATEGORIE_COMPTABLE_VISU)
        Me.XpColCategVisu.Session = Me.UnitOfWork1
        '
        'GrvVisuCateg
        '
        Me.GrvVisuCateg.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn7, Me.colccv_compte, Me.colccv_codeStr, Me.colccv_codeNum, Me.GridColumn9, Me.colccv_code, Me.colccv_type, Me.colccv_user, Me.colccv_dateCreation, Me.colccv_dateModif})
        Me.GrvVisuCateg.GridControl = Me.GrdCtlVisuCateg
        Me.GrvVisuCateg.Name = "GrvVisuCateg"
        '
        'GridColumn4
        '
        Me.GridColumn4.ColumnEdit = Me.RptLkUpCateg
        Me.GridColumn4.FieldName = "cco_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'RptLkUpCateg
        '
        Me.RptLkUpCateg.AutoHeight = False
        Me.RptLkUpCateg.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpCateg.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cco_libelle", "Catégorie", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpCateg.DataSource = Me.XpCollCateg
        Me.RptLkUpCateg.DisplayMember = "cco_libelle"
        Me.RptLkUpCateg.Name = "RptLkUpCateg"
        Me.RptLkUpCateg.NullText = "-"
        Me.RptLkUpCateg.ValueMember = "cco_code"
        '
        'XpCollCateg
        '
        Me.XpCollCateg.ObjectType = GetType(ZenvaLin.ORDER.CATEGORIE_COMPTABLE)
        Me.XpCollCateg.Session = Me.UnitOfWork1
        '
        'GridColumn7
        '
        Me.GridColumn7.ColumnEdit = Me.RptLUpTVA
        Me.GridColumn7.FieldName = "tva_code!Key"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'RptLUpTVA
        '
        Me.RptLUpTVA.AutoHeight = False
        Me.RptLUpTVA.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLUpTVA.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tva_libelle", "TVA", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLUpTVA.DataSource = Me.XpCollTVA
        Me.RptLUpTVA.DisplayMember = "tva_libelle"
        Me.RptLUpTVA.Name = "RptLUpTVA"
        Me.RptLUpTVA.NullText = "-"
        Me.RptLUpTVA.ValueMember = "tva_code"
        '
        'XpCollTVA
        '
        Me.XpCollTVA.ObjectType = GetType(ZenvaLin.ORDER.TVA)
        Me.XpCollTVA.Session = Me.UnitOfWork1
        '
        'colccv_compte
        '
        Me.colccv_compte.FieldName = "ccv_compte"
        Me.colccv_compte.Name = "colccv_compte"
        Me.colccv_compte.Visible = True
        Me.colccv_compte.VisibleIndex = 2
        '
        'colccv_codeStr
        '
        Me.colccv_codeStr.Caption = "Article"
        Me.colccv_codeStr.FieldName = "ccv_codeStr"
        Me.colccv_codeStr.Name = "colccv_codeStr"
        '
        'colccv_codeNum
        '
        Me.colccv_codeNum.FieldName = "ccv_codeNum"
        Me.colccv_codeNum.Name = "colccv_codeNum"
        '
        'GridColumn9
        '
        Me.GridColumn9.FieldName = "tyc_code!Key"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'colccv_code
        '
        Me.colccv_code.FieldName = "ccv_code"
        Me.colccv_code.Name = "colccv_code"
        '
        'colccv_type
        '
        Me.colccv_type.FieldName = "ccv_type"
        Me.colccv_type.Name = "colccv_type"
        '
        'colccv_user
        '
        Me.colccv_user.FieldName = "ccv_user"
        Me.colccv_user.Name = "colccv_user"
        '
        'colccv_dateCreation
        '
        Me.colccv_dateCreation.FieldName = "ccv_dateCreation"
        Me.colccv_dateCreation.Name = "colccv_dateCreation"
        '
        'colccv_dateModif
        '
        Me.colccv_dateModif.FieldName = "ccv_dateModif"
        Me.colccv_dateModif.Name = "colccv_dateModif"
        '
        'SplRechercheImg
        '
        Me.SplRechercheImg.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SplRechercheImg.ImageOptions.SvgImage = My.Resources.Resources.open2
    End Sub

End Class
