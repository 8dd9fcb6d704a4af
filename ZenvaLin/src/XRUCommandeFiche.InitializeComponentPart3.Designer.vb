Partial Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Il peut être modifié à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUCommandeFiche))
        Me.doe_pieceTextEdit.TabIndex = 2
        Me.doe_enfantTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_enfant", True))
        Me.doe_enfantTextEdit.Location = New System.Drawing.Point(319, 225)
        Me.doe_enfantTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_enfantTextEdit.Name = "doe_enfantTextEdit"
        Me.doe_enfantTextEdit.Properties.Appearance.Options.UseTextOptions = true
        Me.doe_enfantTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_enfantTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_enfantTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_enfantTextEdit.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.doe_enfantTextEdit.Size = New System.Drawing.Size(61, 20)
        Me.doe_enfantTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_enfantTextEdit.TabIndex = 36
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnAnnuler, Me.BarBtnFermer, Me.BarSubTicket, Me.BarSubImprimer, Me.BarBtnAjoutAllArt, Me.BarBtnValidDef, Me.BarBtnEcheancier, Me.BarBtnTransfert, Me.BarBtnAjoutArtFourn, Me.BarBtnEnvoiFournisseur, Me.BarBtnDupliquer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 15
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1229, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnAnnuler
        '
        Me.BarBtnAnnuler.Caption = "Annuler"
        Me.BarBtnAnnuler.Id = 2
        Me.BarBtnAnnuler.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAnnuler.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAnnuler.Name = "BarBtnAnnuler"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarSubTicket
        '
        Me.BarSubTicket.Caption = "Tickets"
        Me.BarSubTicket.Id = 6
        Me.BarSubTicket.ImageOptions.SvgImage = CType(resources.GetObject("BarSubTicket.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarSubTicket.Name = "BarSubTicket"
        '
        'BarSubImprimer
        '
        Me.BarSubImprimer.Caption = "Imprimer"
        Me.BarSubImprimer.Id = 7
        Me.BarSubImprimer.ImageOptions.SvgImage = CType(resources.GetObject("BarSubImprimer.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarSubImprimer.Name = "BarSubImprimer"
        '
        'BarBtnAjoutAllArt
        '
        Me.BarBtnAjoutAllArt.Caption = "Ajout tous les articles"
        Me.BarBtnAjoutAllArt.Id = 8
        Me.BarBtnAjoutAllArt.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAjoutAllArt.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAjoutAllArt.Name = "BarBtnAjoutAllArt"
        Me.BarBtnAjoutAllArt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnValidDef
        '
        Me.BarBtnValidDef.Caption = "Validation définitive"
        Me.BarBtnValidDef.Id = 9
        Me.BarBtnValidDef.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValidDef.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValidDef.Name = "BarBtnValidDef"
        Me.BarBtnValidDef.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnEcheancier
        '
        Me.BarBtnEcheancier.Caption = "Echéancier"
        Me.BarBtnEcheancier.Id = 10
        Me.BarBtnEcheancier.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnEcheancier.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnEcheancier.Name = "BarBtnEcheancier"
        '
        'BarBtnTransfert
        '
        Me.BarBtnTransfert.Caption = "Transférer en facture"
        Me.BarBtnTransfert.Id = 11
        Me.BarBtnTransfert.ImageOptions.SvgImage = My.Resources.Resources.Factur_xmdi
        Me.BarBtnTransfert.Name = "BarBtnTransfert"
        '
        'BarBtnAjoutArtFourn
        '
        Me.BarBtnAjoutArtFourn.Caption = "Ajout tous les articles du fournisseur"
        Me.BarBtnAjoutArtFourn.Id = 12
        Me.BarBtnAjoutArtFourn.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAjoutArtFourn.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAjoutArtFourn.Name = "BarBtnAjoutArtFourn"
        Me.BarBtnAjoutArtFourn.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnEnvoiFournisseur
        '
        Me.BarBtnEnvoiFournisseur.Caption = "Envoyer la commande"
        Me.BarBtnEnvoiFournisseur.Id = 13
        Me.BarBtnEnvoiFournisseur.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnEnvoiFournisseur.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnEnvoiFournisseur.Name = "BarBtnEnvoiFournisseur"
        '
        'BarBtnDupliquer
        '
        Me.BarBtnDupliquer.Caption = "Dupliquer"
        Me.BarBtnDupliquer.Id = 14
        Me.BarBtnDupliquer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnDupliquer.ImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnDupliquer.Name = "BarBtnDupliquer"
        Me.BarBtnDupliquer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGrpAction, Me.RibbonGpeExport, Me.RibbonGrpImpression, Me.RibbonGrpFermer, Me.RibbonGrpEcheancier})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonGrpAction
        '
        Me.RibbonGrpAction.AllowTextClipping = false
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnAnnuler)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnValidDef)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnAjoutAllArt)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnAjoutArtFourn)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnDupliquer)
        Me.RibbonGrpAction.Name = "RibbonGrpAction"
        Me.RibbonGrpAction.Text = "Actions"
        '
        'RibbonGpeExport
        '
        Me.RibbonGpeExport.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonGpeExport.AllowTextClipping = false
        Me.RibbonGpeExport.ItemLinks.Add(Me.BarBtnEnvoiFournisseur)
        Me.RibbonGpeExport.Name = "RibbonGpeExport"
        Me.RibbonGpeExport.Text = "Export"
        Me.RibbonGpeExport.Visible = false
        '
        'RibbonGrpImpression
        '
        Me.RibbonGrpImpression.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonGrpImpression.AllowTextClipping = false
        Me.RibbonGrpImpression.ItemLinks.Add(Me.BarSubTicket)
        Me.RibbonGrpImpression.ItemLinks.Add(Me.BarSubImprimer)
        Me.RibbonGrpImpression.Name = "RibbonGrpImpression"
        Me.RibbonGrpImpression.Text = "Impressions"
        '
        'RibbonGrpFermer
        '
        Me.RibbonGrpFermer.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonGrpFermer.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonGrpFermer.Name = "RibbonGrpFermer"
        '
        'RibbonGrpEcheancier
        '
        Me.RibbonGrpEcheancier.ItemLinks.Add(Me.BarBtnEcheancier)
        Me.RibbonGrpEcheancier.ItemLinks.Add(Me.BarBtnTransfert)
        Me.RibbonGrpEcheancier.Name = "RibbonGrpEcheancier"
        '
        'doe_nbEtiquetteTextEdit
        '
        Me.doe_nbEtiquetteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_nbEtiquette", true))
        Me.doe_nbEtiquetteTextEdit.Location = New System.Drawing.Point(103, 273)
        Me.doe_nbEtiquetteTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_nbEtiquetteTextEdit.Name = "doe_nbEtiquetteTextEdit"
        Me.doe_nbEtiquetteTextEdit.Properties.Appearance.Options.UseTextOptions = true
        Me.doe_nbEtiquetteTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_nbEtiquetteTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_nbEtiquetteTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_nbEtiquetteTextEdit.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.doe_nbEtiquetteTextEdit.Size = New System.Drawing.Size(56, 20)
        Me.doe_nbEtiquetteTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_nbEtiquetteTextEdit.TabIndex = 37
        '
        'doe_prestaExterieurCheckEdit
        '
        Me.doe_prestaExterieurCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_prestaExterieur", true))
        Me.doe_prestaExterieurCheckEdit.Location = New System.Drawing.Point(290, 273)
        Me.doe_prestaExterieurCheckEdit.MenuManager = Me.RibbonControl1
        Me.doe_prestaExterieurCheckEdit.Name = "doe_prestaExterieurCheckEdit"
        Me.doe_prestaExterieurCheckEdit.Properties.Caption = ""
        Me.doe_prestaExterieurCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Style3
        Me.doe_prestaExterieurCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.doe_prestaExterieurCheckEdit.Size = New System.Drawing.Size(25, 22)
        Me.doe_prestaExterieurCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_prestaExterieurCheckEdit.TabIndex = 38
        '
        'doe_refCdeWebTextEdit
        '
        Me.doe_refCdeWebTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_refCdeWeb", true))
        Me.doe_refCdeWebTextEdit.Location = New System.Drawing.Point(163, 81)
        Me.doe_refCdeWebTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_refCdeWebTextEdit.Name = "doe_refCdeWebTextEdit"
        Me.doe_refCdeWebTextEdit.Size = New System.Drawing.Size(288, 20)
        Me.doe_refCdeWebTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_refCdeWebTextEdit.TabIndex = 41
        '
        'doe_WebTransporteurTextEdit
        '
        Me.doe_WebTransporteurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_WebTransporteur", true))
        Me.doe_WebTransporteurTextEdit.Location = New System.Drawing.Point(163, 105)
        Me.doe_WebTransporteurTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_WebTransporteurTextEdit.Name = "doe_WebTransporteurTextEdit"
        Me.doe_WebTransporteurTextEdit.Size = New System.Drawing.Size(288, 88)
        Me.doe_WebTransporteurTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_WebTransporteurTextEdit.TabIndex = 39
        '
        'doe_WebPaiementTextEdit
        '
        Me.doe_WebPaiementTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_WebPaiement", true))
        Me.doe_WebPaiementTextEdit.Location = New System.Drawing.Point(163, 197)
        Me.doe_WebPaiementTextEdit.MenuManager = Me.RibbonControl1
        Me.doe_WebPaiementTextEdit.Name = "doe_WebPaiementTextEdit"
        Me.doe_WebPaiementTextEdit.Size = New System.Drawing.Size(288, 98)
        Me.doe_WebPaiementTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_WebPaiementTextEdit.TabIndex = 40
        '
        'CmbVendeur
        '
        Me.CmbVendeur.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_PreneurCde", true))
        Me.CmbVendeur.Location = New System.Drawing.Point(103, 249)
        Me.CmbVendeur.Name = "CmbVendeur"
        Me.CmbVendeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbVendeur.Properties.PopupSizeable = true
        Me.CmbVendeur.Size = New System.Drawing.Size(145, 20)
        Me.CmbVendeur.StyleController = Me.DataLayoutControl1
        Me.CmbVendeur.TabIndex = 27
        '
        'ItemFordot_code
        '
        Me.ItemFordot_code.Control = Me.dot_codeSpinEdit
        Me.ItemFordot_code.CustomizationFormText = "dot_code"
        Me.ItemFordot_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordot_code.Name = "ItemFordot_code"
        Me.ItemFordot_code.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordot_code.Text = "dot_code"
        Me.ItemFordot_code.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemFordoe_codeEDI
        '
        Me.ItemFordoe_codeEDI.Control = Me.doe_codeEDITextEdit
        Me.ItemFordoe_codeEDI.CustomizationFormText = "doe_code EDI"
        Me.ItemFordoe_codeEDI.Location = New System.Drawing.Point(0, 96)
        Me.ItemFordoe_codeEDI.Name = "ItemFordoe_codeEDI"
        Me.ItemFordoe_codeEDI.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordoe_codeEDI.Text = "doe_code EDI"
        Me.ItemFordoe_codeEDI.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemFordoe_statutenvoi
        '
        Me.ItemFordoe_statutenvoi.Control = Me.doe_statutenvoiSpinEdit
        Me.ItemFordoe_statutenvoi.CustomizationFormText = "doe_statutenvoi"
        Me.ItemFordoe_statutenvoi.Location = New System.Drawing.Point(0, 96)
        Me.ItemFordoe_statutenvoi.Name = "ItemFordoe_statutenvoi"
        Me.ItemFordoe_statutenvoi.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordoe_statutenvoi.Text = "doe_statutenvoi"
        Me.ItemFordoe_statutenvoi.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemFordoe_infopied
        '
        Me.ItemFordoe_infopied.Control = Me.doe_infopiedTextEdit
        Me.ItemFordoe_infopied.CustomizationFormText = "doe_infopied"
        Me.ItemFordoe_infopied.Location = New System.Drawing.Point(0, 120)
        Me.ItemFordoe_infopied.Name = "ItemFordoe_infopied"
        Me.ItemFordoe_infopied.Size = New System.Drawing.Size(708, 24)
        Me.ItemFordoe_infopied.Text = "doe_infopied"
        Me.ItemFordoe_infopied.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit1
        Me.LayoutControlItem1.CustomizationFormText = "doe_tiers"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "ItemFordoe_tiers!"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(303, 24)
        Me.LayoutControlItem1.Text = "doe_tiers"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TextEdit3
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "GroupCommande"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = false
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGrille})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1229, 575)
        Me.LayoutControlGroup1.TextVisible = false
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = false
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = false
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupRechArt, Me.GroupInfo, Me.GroupCommentaire, Me.GroupClient})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1209, 341)
        '
        'GroupRechArt
        '
        Me.GroupRechArt.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupRechArt.CaptionImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.GroupRechArt.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupRechArt.CustomizationFormText = "Recherche article"
        Me.GroupRechArt.ExpandButtonVisible = true
        Me.GroupRechArt.Expanded = false
        Me.GroupRechArt.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlLkpFamille, Me.LayoutCtrlSplAjoutArt, Me.LayoutCtrl_LkpSsFamille, Me.LayoutCtrl_LkpArticle, Me.EmptySpaceItem8, Me.EmptySpaceItem9})
        Me.GroupRechArt.Location = New System.Drawing.Point(0, 311)
        Me.GroupRechArt.Name = "GroupRechArt"
        Me.GroupRechArt.Size = New System.Drawing.Size(1209, 30)
        Me.GroupRechArt.Text = "Recherche article"
        '
        'LayoutCtrlLkpFamille
        '
        Me.LayoutCtrlLkpFamille.Control = Me.LkpFamille
        Me.LayoutCtrlLkpFamille.CustomizationFormText = "Famille"
        Me.LayoutCtrlLkpFamille.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlLkpFamille.Name = "LayoutCtrlLkpFamille"
        Me.LayoutCtrlLkpFamille.Size = New System.Drawing.Size(251, 26)
        Me.LayoutCtrlLkpFamille.Text = "Famille"
        Me.LayoutCtrlLkpFamille.TextSize = New System.Drawing.Size(124, 13)
        '
        'LayoutCtrlSplAjoutArt
        '
        Me.LayoutCtrlSplAjoutArt.Control = Me.SplAjoutArticle
        Me.LayoutCtrlSplAjoutArt.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutCtrlSplAjoutArt.Location = New System.Drawing.Point(874, 0)
        Me.LayoutCtrlSplAjoutArt.Name = "LayoutCtrlSplAjoutArt"
        Me.LayoutCtrlSplAjoutArt.Size = New System.Drawing.Size(124, 26)
        Me.LayoutCtrlSplAjoutArt.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtrlSplAjoutArt.TextVisible = false
        '
        'LayoutCtrl_LkpSsFamille
        '
        Me.LayoutCtrl_LkpSsFamille.Control = Me.LkpSsFam
        Me.LayoutCtrl_LkpSsFamille.CustomizationFormText = "Sous-Famille"
        Me.LayoutCtrl_LkpSsFamille.Location = New System.Drawing.Point(251, 0)
        Me.LayoutCtrl_LkpSsFamille.Name = "LayoutCtrl_LkpSsFamille"
        Me.LayoutCtrl_LkpSsFamille.Size = New System.Drawing.Size(243, 26)
        Me.LayoutCtrl_LkpSsFamille.Text = "Sous-Famille"
        Me.LayoutCtrl_LkpSsFamille.TextSize = New System.Drawing.Size(124, 13)
        '
        'LayoutCtrl_LkpArticle
        '
        Me.LayoutCtrl_LkpArticle.Control = Me.LkpArticle
        Me.LayoutCtrl_LkpArticle.CustomizationFormText = "Article"
        Me.LayoutCtrl_LkpArticle.Location = New System.Drawing.Point(494, 0)
        Me.LayoutCtrl_LkpArticle.Name = "LayoutCtrl_LkpArticle"
        Me.LayoutCtrl_LkpArticle.Size = New System.Drawing.Size(313, 26)
        Me.LayoutCtrl_LkpArticle.Text = "Article"
        Me.LayoutCtrl_LkpArticle.TextSize = New System.Drawing.Size(124, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = false
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(998, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(107, 26)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = false
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(807, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(67, 26)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupInfo
        '
        Me.GroupInfo.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupInfo.CaptionImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.GroupInfo.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupInfo.ExpandButtonVisible = true
        Me.GroupInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroupPied})
        Me.GroupInfo.Location = New System.Drawing.Point(0, 0)
        Me.GroupInfo.Name = "GroupInfo"
        Me.GroupInfo.Size = New System.Drawing.Size(467, 311)
        Me.GroupInfo.Text = "Commande"
        '
        'TabbedControlGroupPied
        '
        Me.TabbedControlGroupPied.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroupPied.Name = "TabbedControlGroupPied"
        Me.TabbedControlGroupPied.SelectedTabPage = Me.LayoutControlGroup_Info
        Me.TabbedControlGroupPied.Size = New System.Drawing.Size(443, 266)
        Me.TabbedControlGroupPied.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup_Info, Me.OngletLivraison, Me.LayoutControlGroupWEB})
        '
        'LayoutControlGroup_Info
        '
        Me.LayoutControlGroup_Info.CaptionImageOptions.SvgImage = CType(resources.GetObject("LayoutControlGroup_Info.CaptionImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.LayoutControlGroup_Info.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroup_Info.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        Me.LayoutControlGroup_Info.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup_Info.Name = "LayoutControlGroup_Info"
        Me.LayoutControlGroup_Info.Size = New System.Drawing.Size(419, 218)
        Me.LayoutControlGroup_Info.Text = "INFORMATIONS"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.GroupBordersVisible = false
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_piece, Me.ItemFordoe_dateAction, Me.ItemFordoe_date, Me.ItemFordoe_datelivraison, Me.ItemFordoe_nbrePersonne, Me.LayoutCtrlStatut, Me.EmptySpaceItem18, Me.EmptySpaceItem17, Me.LayoutCtrlHeure, Me.ItemFordoe_adulte, Me.ItemFordoe_enfant, Me.EmptySpaceItem6, Me.ItemFordoe_cloture, Me.ItemFordoe_regle, Me.ItemFordoe_credit, Me.ItemFordoe_PreneurCde, Me.ItemFordoe_nbEtiquette, Me.LayoutCtrlSite, Me.EmptySpaceItem11, Me.ItemFordoe_prestaExterieur, Me.EmptySpaceItem12, Me.EmptySpaceItem1})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(419, 218)
        Me.LayoutControlGroup5.TextVisible = false
        '
        'ItemFordoe_piece
        '
        Me.ItemFordoe_piece.Control = Me.doe_pieceTextEdit
        Me.ItemFordoe_piece.CustomizationFormText = "doe_piece"
        Me.ItemFordoe_piece.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordoe_piece.Name = "ItemFordoe_piece"
        Me.ItemFordoe_piece.Size = New System.Drawing.Size(216, 24)
        Me.ItemFordoe_piece.Tag = "Commande"
        Me.ItemFordoe_piece.Text = "Commande"
        Me.ItemFordoe_piece.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_piece.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_piece.TextToControlDistance = 5
        '
        'ItemFordoe_dateAction
        '
        Me.ItemFordoe_dateAction.Control = Me.doe_dateActionDateEdit
        Me.ItemFordoe_dateAction.Location = New System.Drawing.Point(0, 48)
        Me.ItemFordoe_dateAction.Name = "ItemFordoe_dateAction"
        Me.ItemFordoe_dateAction.Size = New System.Drawing.Size(216, 24)
        Me.ItemFordoe_dateAction.Text = "Date d'action"
        Me.ItemFordoe_dateAction.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_dateAction.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_dateAction.TextToControlDistance = 5
        '
        'ItemFordoe_date
        '
        Me.ItemFordoe_date.Control = Me.doe_dateDateEdit
        Me.ItemFordoe_date.CustomizationFormText = "doe_date"
        Me.ItemFordoe_date.Location = New System.Drawing.Point(0, 72)
        Me.ItemFordoe_date.Name = "ItemFordoe_date"
        Me.ItemFordoe_date.Size = New System.Drawing.Size(216, 24)
        Me.ItemFordoe_date.Text = "Date"
        Me.ItemFordoe_date.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_date.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_date.TextToControlDistance = 5
        '
        'ItemFordoe_datelivraison
        '
        Me.ItemFordoe_datelivraison.Control = Me.doe_datelivraisonDateEdit
        Me.ItemFordoe_datelivraison.CustomizationFormText = "doe_datelivraison"
        Me.ItemFordoe_datelivraison.Location = New System.Drawing.Point(0, 96)
        Me.ItemFordoe_datelivraison.Name = "ItemFordoe_datelivraison"
        Me.ItemFordoe_datelivraison.Size = New System.Drawing.Size(216, 24)
        Me.ItemFordoe_datelivraison.Text = "Date Liv."
        Me.ItemFordoe_datelivraison.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_datelivraison.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_datelivraison.TextToControlDistance = 5
        '
        'ItemFordoe_nbrePersonne
        '
        Me.ItemFordoe_nbrePersonne.Control = Me.doe_nbrePersonneTextEdit
        Me.ItemFordoe_nbrePersonne.Location = New System.Drawing.Point(0, 120)
        Me.ItemFordoe_nbrePersonne.Name = "ItemFordoe_nbrePersonne"
        Me.ItemFordoe_nbrePersonne.Size = New System.Drawing.Size(216, 24)
        Me.ItemFordoe_nbrePersonne.Text = "Nbre Pers."
        Me.ItemFordoe_nbrePersonne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_nbrePersonne.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_nbrePersonne.TextToControlDistance = 5
        '
        'LayoutCtrlStatut
        '
        Me.LayoutCtrlStatut.Control = Me.LookUpEdit1
        Me.LayoutCtrlStatut.Location = New System.Drawing.Point(216, 48)
        Me.LayoutCtrlStatut.Name = "LayoutCtrlStatut"
        Me.LayoutCtrlStatut.Size = New System.Drawing.Size(132, 24)
        Me.LayoutCtrlStatut.Text = "Statut"
        Me.LayoutCtrlStatut.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.LayoutCtrlStatut.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutCtrlStatut.TextToControlDistance = 5
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = false
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(216, 0)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(132, 27)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = false
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(216, 72)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(132, 31)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtrlHeure
        '
        Me.LayoutCtrlHeure.Control = Me.TimeHeureLivraison
        Me.LayoutCtrlHeure.CustomizationFormText = "Heure"
        Me.LayoutCtrlHeure.Location = New System.Drawing.Point(216, 103)
        Me.LayoutCtrlHeure.Name = "LayoutCtrlHeure"
        Me.LayoutCtrlHeure.Size = New System.Drawing.Size(132, 24)
        Me.LayoutCtrlHeure.Text = "Heure Liv."
        Me.LayoutCtrlHeure.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.LayoutCtrlHeure.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutCtrlHeure.TextToControlDistance = 5
        '
        'ItemFordoe_adulte
        '
        Me.ItemFordoe_adulte.Control = Me.doe_adulteTextEdit
        Me.ItemFordoe_adulte.Location = New System.Drawing.Point(0, 144)
        Me.ItemFordoe_adulte.Name = "ItemFordoe_adulte"
        Me.ItemFordoe_adulte.Size = New System.Drawing.Size(216, 24)
        Me.ItemFordoe_adulte.Text = "Adulte"
        Me.ItemFordoe_adulte.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_adulte.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_adulte.TextToControlDistance = 5
        '
        'ItemFordoe_enfant
        '
        Me.ItemFordoe_enfant.Control = Me.doe_enfantTextEdit
        Me.ItemFordoe_enfant.Location = New System.Drawing.Point(216, 144)
        Me.ItemFordoe_enfant.Name = "ItemFordoe_enfant"
        Me.ItemFordoe_enfant.Size = New System.Drawing.Size(132, 24)
        Me.ItemFordoe_enfant.Text = "Enfant"
        Me.ItemFordoe_enfant.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_enfant.TextSize = New System.Drawing.Size(62, 20)
        Me.ItemFordoe_enfant.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = false
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(216, 127)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(132, 17)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordoe_cloture
        '
        Me.ItemFordoe_cloture.Control = Me.doe_clotureCheckEdit
        Me.ItemFordoe_cloture.CustomizationFormText = "doe_cloture"
        Me.ItemFordoe_cloture.Location = New System.Drawing.Point(348, 0)
        Me.ItemFordoe_cloture.Name = "ItemFordoe_cloture"
        Me.ItemFordoe_cloture.Size = New System.Drawing.Size(71, 26)
        Me.ItemFordoe_cloture.Text = "Clôture"
        Me.ItemFordoe_cloture.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_cloture.TextSize = New System.Drawing.Size(38, 13)
        Me.ItemFordoe_cloture.TextToControlDistance = 5
        '
        'ItemFordoe_regle
        '
        Me.ItemFordoe_regle.Control = Me.doe_regleCheckEdit
        Me.ItemFordoe_regle.Location = New System.Drawing.Point(348, 26)
        Me.ItemFordoe_regle.Name = "ItemFordoe_regle"
        Me.ItemFordoe_regle.Size = New System.Drawing.Size(71, 46)
        Me.ItemFordoe_regle.Text = "Réglé"
        Me.ItemFordoe_regle.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_regle.TextSize = New System.Drawing.Size(38, 13)
        Me.ItemFordoe_regle.TextToControlDistance = 5
        '
        'ItemFordoe_credit
        '
        Me.ItemFordoe_credit.Control = Me.doe_creditCheckEdit
        Me.ItemFordoe_credit.Location = New System.Drawing.Point(348, 72)
        Me.ItemFordoe_credit.Name = "ItemFordoe_credit"
        Me.ItemFordoe_credit.Size = New System.Drawing.Size(71, 146)
        Me.ItemFordoe_credit.Text = "Crédit"
        Me.ItemFordoe_credit.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_credit.TextSize = New System.Drawing.Size(38, 13)
        Me.ItemFordoe_credit.TextToControlDistance = 5
        '
        'ItemFordoe_PreneurCde
        '
        Me.ItemFordoe_PreneurCde.Control = Me.CmbVendeur
        Me.ItemFordoe_PreneurCde.Location = New System.Drawing.Point(0, 168)
        Me.ItemFordoe_PreneurCde.Name = "ItemFordoe_PreneurCde"
        Me.ItemFordoe_PreneurCde.Size = New System.Drawing.Size(216, 24)
        Me.ItemFordoe_PreneurCde.Text = "Vendeur"
        Me.ItemFordoe_PreneurCde.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_PreneurCde.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_PreneurCde.TextToControlDistance = 5
        '
        'ItemFordoe_nbEtiquette
        '
        Me.ItemFordoe_nbEtiquette.Control = Me.doe_nbEtiquetteTextEdit
        Me.ItemFordoe_nbEtiquette.Location = New System.Drawing.Point(0, 192)
        Me.ItemFordoe_nbEtiquette.Name = "ItemFordoe_nbEtiquette"
        Me.ItemFordoe_nbEtiquette.Size = New System.Drawing.Size(127, 26)
        Me.ItemFordoe_nbEtiquette.Text = "nb Etiquette"
        Me.ItemFordoe_nbEtiquette.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.ItemFordoe_nbEtiquette.TextSize = New System.Drawing.Size(62, 13)
        Me.ItemFordoe_nbEtiquette.TextToControlDistance = 5
        '
        'LayoutCtrlSite
        '
        Me.LayoutCtrlSite.Control = Me.LkpSite
        Me.LayoutCtrlSite.Location = New System.Drawing.Point(0, 24)
        Me.LayoutCtrlSite.Name = "LayoutCtrlSite"
        Me.LayoutCtrlSite.Size = New System.Drawing.Size(216, 24)
        Me.LayoutCtrlSite.Text = "doe_site"
        Me.LayoutCtrlSite.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignLocal
        Me.LayoutCtrlSite.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutCtrlSite.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = false
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(216, 27)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(132, 21)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordoe_prestaExterieur
        '
        Me.ItemFordoe_prestaExterieur.Control = Me.doe_prestaExterieurCheckEdit
        Me.ItemFordoe_prestaExterieur.Location = New System.Drawing.Point(127, 192)
        Me.ItemFordoe_prestaExterieur.Name = "ItemFordoe_prestaExterieur"
        Me.ItemFordoe_prestaExterieur.Size = New System.Drawing.Size(156, 26)
        Me.ItemFordoe_prestaExterieur.Text = "doe_presta Exterieur"
        Me.ItemFordoe_prestaExterieur.TextSize = New System.Drawing.Size(124, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = false
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(283, 192)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(65, 26)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = false
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(216, 168)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(132, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'OngletLivraison
        '
        Me.OngletLivraison.CaptionImageOptions.SvgImage = CType(resources.GetObject("OngletLivraison.CaptionImageOptions.SvgImage"),DevExpress.Utils.Svg.SvgImage)
        Me.OngletLivraison.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.OngletLivraison.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_livreur, Me.ItemFordoe_vehicule, Me.ItemFordoe_heureEnlevement, Me.ItemFordoe_debutReception, Me.ItemFordoe_depart, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.EmptySpaceItem16})
        Me.OngletLivraison.Location = New System.Drawing.Point(0, 0)
        Me.OngletLivraison.Name = "OngletLivraison"
        Me.OngletLivraison.Size = New System.Drawing.Size(419, 218)
        Me.OngletLivraison.Text = "LIVRAISON"
        '
        'ItemFordoe_livreur
        '
        Me.ItemFordoe_livreur.Control = Me.doe_livreurTextEdit
        Me.ItemFordoe_livreur.Location = New System.Drawing.Point(0, 25)
        Me.ItemFordoe_livreur.Name = "ItemFordoe_livreur"
        Me.ItemFordoe_livreur.Size = New System.Drawing.Size(397, 24)
        Me.ItemFordoe_livreur.Text = "doe_livreur"
        Me.ItemFordoe_livreur.TextSize = New System.Drawing.Size(124, 13)
        '
        'ItemFordoe_vehicule
        '
        Me.ItemFordoe_vehicule.Control = Me.doe_vehiculeTextEdit
        Me.ItemFordoe_vehicule.Location = New System.Drawing.Point(0, 49)
        Me.ItemFordoe_vehicule.Name = "ItemFordoe_vehicule"
        Me.ItemFordoe_vehicule.Size = New System.Drawing.Size(397, 24)
        Me.ItemFordoe_vehicule.Text = "doe_vehicule"
        Me.ItemFordoe_vehicule.TextSize = New System.Drawing.Size(124, 13)
        '
        'ItemFordoe_heureEnlevement
        '
        Me.ItemFordoe_heureEnlevement.Control = Me.doe_heureEnlevementDateEdit
        Me.ItemFordoe_heureEnlevement.Location = New System.Drawing.Point(0, 73)
        Me.ItemFordoe_heureEnlevement.Name = "ItemFordoe_heureEnlevement"
        Me.ItemFordoe_heureEnlevement.Size = New System.Drawing.Size(397, 24)
        Me.ItemFordoe_heureEnlevement.Text = "doe_heure Enlevement"
        Me.ItemFordoe_heureEnlevement.TextSize = New System.Drawing.Size(124, 13)
        '
        'ItemFordoe_debutReception
        '
        Me.ItemFordoe_debutReception.Control = Me.doe_debutReceptionDateEdit
        Me.ItemFordoe_debutReception.Location = New System.Drawing.Point(0, 97)
        Me.ItemFordoe_debutReception.Name = "ItemFordoe_debutReception"
        Me.ItemFordoe_debutReception.Size = New System.Drawing.Size(397, 24)
        Me.ItemFordoe_debutReception.Text = "doe_debut Reception"
        Me.ItemFordoe_debutReception.TextSize = New System.Drawing.Size(124, 13)
        '
        'ItemFordoe_depart
        '
        Me.ItemFordoe_depart.Control = Me.doe_departDateEdit
        Me.ItemFordoe_depart.Location = New System.Drawing.Point(0, 121)
        Me.ItemFordoe_depart.Name = "ItemFordoe_depart"
        Me.ItemFordoe_depart.Size = New System.Drawing.Size(397, 24)
        Me.ItemFordoe_depart.Text = "doe_depart"
        Me.ItemFordoe_depart.TextSize = New System.Drawing.Size(124, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = false
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(419, 25)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = false
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(397, 25)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(22, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = false
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(397, 49)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(22, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = false
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(397, 73)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(22, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = false
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(397, 97)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(22, 24)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = false
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(397, 121)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(22, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = false
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 145)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(419, 73)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupWEB
        '
        Me.LayoutControlGroupWEB.CaptionImageOptions.SvgImage = My.Resources.Resources.functionsweb
        Me.LayoutControlGroupWEB.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroupWEB.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_refCdeWeb, Me.ItemFordoe_WebPaiement, Me.ItemFordoe_WebTransporteur})
        Me.LayoutControlGroupWEB.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupWEB.Name = "LayoutControlGroupWEB"
        Me.LayoutControlGroupWEB.Size = New System.Drawing.Size(419, 218)
    End Sub

End Class
