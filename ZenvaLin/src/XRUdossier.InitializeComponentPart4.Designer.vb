Partial Class XRUdossier
  Inherits DevExpress.XtraEditors.XtraForm

  'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
  'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
  'Ne la modifiez pas à l'aide de l'éditeur de code.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart4()
    Me.soc_ChoixVenteParDefautCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_ChoixVenteParDefautCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_ChoixVenteParDefautCheckEdit.Size = New System.Drawing.Size(353, 22)
    Me.soc_ChoixVenteParDefautCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_ChoixVenteParDefautCheckEdit.TabIndex = 77
    '
    'soc_janvierTextEdit
    '
    Me.soc_janvierTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_janvier", True))
    Me.soc_janvierTextEdit.Location = New System.Drawing.Point(432, 596)
    Me.soc_janvierTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_janvierTextEdit.Name = "soc_janvierTextEdit"
    Me.soc_janvierTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_janvierTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_janvierTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_janvierTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_janvierTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_janvierTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_janvierTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_janvierTextEdit.TabIndex = 78
    '
    'soc_fevrierTextEdit
    '
    Me.soc_fevrierTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_fevrier", True))
    Me.soc_fevrierTextEdit.Location = New System.Drawing.Point(432, 620)
    Me.soc_fevrierTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_fevrierTextEdit.Name = "soc_fevrierTextEdit"
    Me.soc_fevrierTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_fevrierTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_fevrierTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_fevrierTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_fevrierTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_fevrierTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_fevrierTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_fevrierTextEdit.TabIndex = 79
    '
    'soc_marsTextEdit
    '
    Me.soc_marsTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_mars", True))
    Me.soc_marsTextEdit.Location = New System.Drawing.Point(432, 644)
    Me.soc_marsTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_marsTextEdit.Name = "soc_marsTextEdit"
    Me.soc_marsTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_marsTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_marsTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_marsTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_marsTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_marsTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_marsTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_marsTextEdit.TabIndex = 80
    '
    'soc_avrilTextEdit
    '
    Me.soc_avrilTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_avril", True))
    Me.soc_avrilTextEdit.Location = New System.Drawing.Point(432, 668)
    Me.soc_avrilTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_avrilTextEdit.Name = "soc_avrilTextEdit"
    Me.soc_avrilTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_avrilTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_avrilTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_avrilTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_avrilTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_avrilTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_avrilTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_avrilTextEdit.TabIndex = 81
    '
    'soc_maiTextEdit
    '
    Me.soc_maiTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_mai", True))
    Me.soc_maiTextEdit.Location = New System.Drawing.Point(432, 692)
    Me.soc_maiTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_maiTextEdit.Name = "soc_maiTextEdit"
    Me.soc_maiTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_maiTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_maiTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_maiTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_maiTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_maiTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_maiTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_maiTextEdit.TabIndex = 82
    '
    'soc_juinTextEdit
    '
    Me.soc_juinTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_juin", True))
    Me.soc_juinTextEdit.Location = New System.Drawing.Point(432, 716)
    Me.soc_juinTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_juinTextEdit.Name = "soc_juinTextEdit"
    Me.soc_juinTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_juinTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_juinTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_juinTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_juinTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_juinTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_juinTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_juinTextEdit.TabIndex = 83
    '
    'soc_juilletTextEdit
    '
    Me.soc_juilletTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_juillet", True))
    Me.soc_juilletTextEdit.Location = New System.Drawing.Point(722, 596)
    Me.soc_juilletTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_juilletTextEdit.Name = "soc_juilletTextEdit"
    Me.soc_juilletTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_juilletTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_juilletTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_juilletTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_juilletTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_juilletTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_juilletTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_juilletTextEdit.TabIndex = 84
    '
    'soc_aoutTextEdit
    '
    Me.soc_aoutTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_aout", True))
    Me.soc_aoutTextEdit.Location = New System.Drawing.Point(722, 620)
    Me.soc_aoutTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_aoutTextEdit.Name = "soc_aoutTextEdit"
    Me.soc_aoutTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_aoutTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_aoutTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_aoutTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_aoutTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_aoutTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_aoutTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_aoutTextEdit.TabIndex = 85
    '
    'soc_septembreTextEdit
    '
    Me.soc_septembreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_septembre", True))
    Me.soc_septembreTextEdit.Location = New System.Drawing.Point(722, 644)
    Me.soc_septembreTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_septembreTextEdit.Name = "soc_septembreTextEdit"
    Me.soc_septembreTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_septembreTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_septembreTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_septembreTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_septembreTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_septembreTextEdit.Size = New System.Drawing.Size(37, 20)
    Me.soc_septembreTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_septembreTextEdit.TabIndex = 86
    '
    'soc_octobreTextEdit
    '
    Me.soc_octobreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_octobre", True))
    Me.soc_octobreTextEdit.Location = New System.Drawing.Point(722, 668)
    Me.soc_octobreTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_octobreTextEdit.Name = "soc_octobreTextEdit"
    Me.soc_octobreTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_octobreTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_octobreTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_octobreTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_octobreTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_octobreTextEdit.Size = New System.Drawing.Size(476, 20)
    Me.soc_octobreTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_octobreTextEdit.TabIndex = 87
    '
    'soc_novembreTextEdit
    '
    Me.soc_novembreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_novembre", True))
    Me.soc_novembreTextEdit.Location = New System.Drawing.Point(722, 692)
    Me.soc_novembreTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_novembreTextEdit.Name = "soc_novembreTextEdit"
    Me.soc_novembreTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_novembreTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_novembreTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_novembreTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_novembreTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_novembreTextEdit.Size = New System.Drawing.Size(476, 20)
    Me.soc_novembreTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_novembreTextEdit.TabIndex = 88
    '
    'soc_decembreTextEdit
    '
    Me.soc_decembreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_decembre", True))
    Me.soc_decembreTextEdit.Location = New System.Drawing.Point(722, 716)
    Me.soc_decembreTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_decembreTextEdit.Name = "soc_decembreTextEdit"
    Me.soc_decembreTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_decembreTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_decembreTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_decembreTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_decembreTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_decembreTextEdit.Size = New System.Drawing.Size(476, 20)
    Me.soc_decembreTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_decembreTextEdit.TabIndex = 89
    '
    'soc_zoneFactureMemoExEdit
    '
    Me.soc_zoneFactureMemoExEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_zoneFacture", True))
    Me.soc_zoneFactureMemoExEdit.Location = New System.Drawing.Point(432, 222)
    Me.soc_zoneFactureMemoExEdit.MenuManager = Me.RibbonControl1
    Me.soc_zoneFactureMemoExEdit.Name = "soc_zoneFactureMemoExEdit"
    Me.soc_zoneFactureMemoExEdit.Size = New System.Drawing.Size(766, 318)
    Me.soc_zoneFactureMemoExEdit.StyleController = Me.DataLayoutControl2
    Me.soc_zoneFactureMemoExEdit.TabIndex = 90
    '
    'soc_ActiveCouleurTuileCheckEdit
    '
    Me.soc_ActiveCouleurTuileCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_ActiveCouleurTuile", True))
    Me.soc_ActiveCouleurTuileCheckEdit.Location = New System.Drawing.Point(444, 282)
    Me.soc_ActiveCouleurTuileCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_ActiveCouleurTuileCheckEdit.Name = "soc_ActiveCouleurTuileCheckEdit"
    Me.soc_ActiveCouleurTuileCheckEdit.Properties.Caption = ""
    Me.soc_ActiveCouleurTuileCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_ActiveCouleurTuileCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_ActiveCouleurTuileCheckEdit.Size = New System.Drawing.Size(199, 22)
    Me.soc_ActiveCouleurTuileCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_ActiveCouleurTuileCheckEdit.TabIndex = 91
    '
    'soc_AfficheTuileCheckEdit
    '
    Me.soc_AfficheTuileCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_AfficheTuile", True))
    Me.soc_AfficheTuileCheckEdit.Location = New System.Drawing.Point(444, 308)
    Me.soc_AfficheTuileCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_AfficheTuileCheckEdit.Name = "soc_AfficheTuileCheckEdit"
    Me.soc_AfficheTuileCheckEdit.Properties.Caption = ""
    Me.soc_AfficheTuileCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_AfficheTuileCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_AfficheTuileCheckEdit.Size = New System.Drawing.Size(199, 22)
    Me.soc_AfficheTuileCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_AfficheTuileCheckEdit.TabIndex = 92
    '
    'soc_couleurTuileArticleColorPickEdit
    '
    Me.soc_couleurTuileArticleColorPickEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_couleurTuileArticle", True))
    Me.soc_couleurTuileArticleColorPickEdit.EditValue = System.Drawing.Color.Empty
    Me.soc_couleurTuileArticleColorPickEdit.Location = New System.Drawing.Point(444, 358)
    Me.soc_couleurTuileArticleColorPickEdit.MenuManager = Me.RibbonControl1
    Me.soc_couleurTuileArticleColorPickEdit.Name = "soc_couleurTuileArticleColorPickEdit"
    Me.soc_couleurTuileArticleColorPickEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_couleurTuileArticleColorPickEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_couleurTuileArticleColorPickEdit.Properties.AutoHeight = False
    Me.soc_couleurTuileArticleColorPickEdit.Properties.AutomaticColor = System.Drawing.Color.Black
    Me.soc_couleurTuileArticleColorPickEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    CType(Me.soc_couleurTuileArticleColorPickEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemColorEdit).Mask.EditMask = "N0"
    CType(Me.soc_couleurTuileArticleColorPickEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemColorEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    CType(Me.soc_couleurTuileArticleColorPickEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemColorEdit).Mask.UseMaskAsDisplayFormat = True
    CType(Me.soc_couleurTuileArticleColorPickEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemColorEdit).StoreColorAsInteger = True
    Me.soc_couleurTuileArticleColorPickEdit.Size = New System.Drawing.Size(199, 105)
    Me.soc_couleurTuileArticleColorPickEdit.StyleController = Me.DataLayoutControl2
    Me.soc_couleurTuileArticleColorPickEdit.TabIndex = 93
    '
    'soc_nbColonneTuileTextEdit
    '
    Me.soc_nbColonneTuileTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_nbColonneTuile", True))
    Me.soc_nbColonneTuileTextEdit.Location = New System.Drawing.Point(444, 334)
    Me.soc_nbColonneTuileTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_nbColonneTuileTextEdit.Name = "soc_nbColonneTuileTextEdit"
    Me.soc_nbColonneTuileTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_nbColonneTuileTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_nbColonneTuileTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_nbColonneTuileTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_nbColonneTuileTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_nbColonneTuileTextEdit.Size = New System.Drawing.Size(199, 20)
    Me.soc_nbColonneTuileTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_nbColonneTuileTextEdit.TabIndex = 94
    '
    'soc_modifPrixVenteCheckEdit
    '
    Me.soc_modifPrixVenteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_modifPrixVente", True))
    Me.soc_modifPrixVenteCheckEdit.Location = New System.Drawing.Point(1075, 354)
    Me.soc_modifPrixVenteCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_modifPrixVenteCheckEdit.Name = "soc_modifPrixVenteCheckEdit"
    Me.soc_modifPrixVenteCheckEdit.Properties.Caption = ""
    Me.soc_modifPrixVenteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_modifPrixVenteCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_modifPrixVenteCheckEdit.Size = New System.Drawing.Size(111, 22)
    Me.soc_modifPrixVenteCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_modifPrixVenteCheckEdit.TabIndex = 95
    '
    'soc_repertoireEcritureButtonEdit
    '
    Me.soc_repertoireEcritureButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_repertoireEcriture", True))
    Me.soc_repertoireEcritureButtonEdit.Location = New System.Drawing.Point(432, 174)
    Me.soc_repertoireEcritureButtonEdit.MenuManager = Me.RibbonControl1
    Me.soc_repertoireEcritureButtonEdit.Name = "soc_repertoireEcritureButtonEdit"
    Me.soc_repertoireEcritureButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.soc_repertoireEcritureButtonEdit.Size = New System.Drawing.Size(256, 20)
    Me.soc_repertoireEcritureButtonEdit.StyleController = Me.DataLayoutControl2
    Me.soc_repertoireEcritureButtonEdit.TabIndex = 96
    '
    'soc_optionLaboCheckEdit
    '
    Me.soc_optionLaboCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optionLabo", True))
    Me.soc_optionLaboCheckEdit.Location = New System.Drawing.Point(444, 410)
    Me.soc_optionLaboCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_optionLaboCheckEdit.Name = "soc_optionLaboCheckEdit"
    Me.soc_optionLaboCheckEdit.Properties.Caption = ""
    Me.soc_optionLaboCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_optionLaboCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_optionLaboCheckEdit.Size = New System.Drawing.Size(353, 22)
    Me.soc_optionLaboCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_optionLaboCheckEdit.TabIndex = 97
    '
    'soc_activePrestashopCheckEdit
    '
    Me.soc_activePrestashopCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_activePrestashop", True))
    Me.soc_activePrestashopCheckEdit.Location = New System.Drawing.Point(444, 185)
    Me.soc_activePrestashopCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_activePrestashopCheckEdit.Name = "soc_activePrestashopCheckEdit"
    Me.soc_activePrestashopCheckEdit.Properties.Caption = ""
    Me.soc_activePrestashopCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_activePrestashopCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_activePrestashopCheckEdit.Size = New System.Drawing.Size(353, 22)
    Me.soc_activePrestashopCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_activePrestashopCheckEdit.TabIndex = 102
    '
    'soc_URLPrestashopTextEdit
    '
    Me.soc_URLPrestashopTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_URLPrestashop", True))
    Me.soc_URLPrestashopTextEdit.Location = New System.Drawing.Point(444, 159)
    Me.soc_URLPrestashopTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_URLPrestashopTextEdit.Name = "soc_URLPrestashopTextEdit"
    Me.soc_URLPrestashopTextEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_URLPrestashopTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_URLPrestashopTextEdit.TabIndex = 103
    '
    'soc_comptePrestashopTextEdit
    '
    Me.soc_comptePrestashopTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_comptePrestashop", True))
    Me.soc_comptePrestashopTextEdit.Location = New System.Drawing.Point(444, 207)
    Me.soc_comptePrestashopTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_comptePrestashopTextEdit.Name = "soc_comptePrestashopTextEdit"
    Me.soc_comptePrestashopTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.soc_comptePrestashopTextEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_comptePrestashopTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_comptePrestashopTextEdit.TabIndex = 104
    '
    'soc_motDePassePrestashopTextEdit
    '
    Me.soc_motDePassePrestashopTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_motDePassePrestashop", True))
    Me.soc_motDePassePrestashopTextEdit.Location = New System.Drawing.Point(444, 183)
    Me.soc_motDePassePrestashopTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_motDePassePrestashopTextEdit.Name = "soc_motDePassePrestashopTextEdit"
    Me.soc_motDePassePrestashopTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.soc_motDePassePrestashopTextEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_motDePassePrestashopTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_motDePassePrestashopTextEdit.TabIndex = 105
    '
    'soc_dateDernSynchroPrestashopDateEdit
    '
    Me.soc_dateDernSynchroPrestashopDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_dateDernSynchroPrestashop", True))
    Me.soc_dateDernSynchroPrestashopDateEdit.EditValue = Nothing
    Me.soc_dateDernSynchroPrestashopDateEdit.Location = New System.Drawing.Point(444, 276)
    Me.soc_dateDernSynchroPrestashopDateEdit.MenuManager = Me.RibbonControl1
    Me.soc_dateDernSynchroPrestashopDateEdit.Name = "soc_dateDernSynchroPrestashopDateEdit"
    Me.soc_dateDernSynchroPrestashopDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.soc_dateDernSynchroPrestashopDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    CType(Me.soc_dateDernSynchroPrestashopDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).Mask.EditMask = "g"
    CType(Me.soc_dateDernSynchroPrestashopDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).Mask.UseMaskAsDisplayFormat = True
    Me.soc_dateDernSynchroPrestashopDateEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_dateDernSynchroPrestashopDateEdit.StyleController = Me.DataLayoutControl2
    Me.soc_dateDernSynchroPrestashopDateEdit.TabIndex = 106
    '
    'soc_dateDernRecupPrestashopDateEdit
    '
    Me.soc_dateDernRecupPrestashopDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_dateDernRecupPrestashop", True))
    Me.soc_dateDernRecupPrestashopDateEdit.EditValue = Nothing
    Me.soc_dateDernRecupPrestashopDateEdit.Location = New System.Drawing.Point(444, 300)
    Me.soc_dateDernRecupPrestashopDateEdit.MenuManager = Me.RibbonControl1
    Me.soc_dateDernRecupPrestashopDateEdit.Name = "soc_dateDernRecupPrestashopDateEdit"
    Me.soc_dateDernRecupPrestashopDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.soc_dateDernRecupPrestashopDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    CType(Me.soc_dateDernRecupPrestashopDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).Mask.EditMask = "g"
    CType(Me.soc_dateDernRecupPrestashopDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemDateEdit).Mask.UseMaskAsDisplayFormat = True
    Me.soc_dateDernRecupPrestashopDateEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_dateDernRecupPrestashopDateEdit.StyleController = Me.DataLayoutControl2
    Me.soc_dateDernRecupPrestashopDateEdit.TabIndex = 107
    '
    'soc_optImprimeWebCheckEdit
    '
    Me.soc_optImprimeWebCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optImprimeWeb", True))
    Me.soc_optImprimeWebCheckEdit.Location = New System.Drawing.Point(444, 372)
    Me.soc_optImprimeWebCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_optImprimeWebCheckEdit.Name = "soc_optImprimeWebCheckEdit"
    Me.soc_optImprimeWebCheckEdit.Properties.Caption = ""
    Me.soc_optImprimeWebCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_optImprimeWebCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_optImprimeWebCheckEdit.Size = New System.Drawing.Size(28, 22)
    Me.soc_optImprimeWebCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_optImprimeWebCheckEdit.TabIndex = 108
    '
    'soc_imprimanteWebTextEdit
    '
    Me.soc_imprimanteWebTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_imprimanteWeb", True))
    Me.soc_imprimanteWebTextEdit.Location = New System.Drawing.Point(444, 550)
    Me.soc_imprimanteWebTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_imprimanteWebTextEdit.Name = "soc_imprimanteWebTextEdit"
    Me.soc_imprimanteWebTextEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_imprimanteWebTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_imprimanteWebTextEdit.TabIndex = 109
    '
    'soc_delaiTimerMilliSecTextEdit
    '
    Me.soc_delaiTimerMilliSecTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_delaiTimerMilliSec", True))
    Me.soc_delaiTimerMilliSecTextEdit.Location = New System.Drawing.Point(444, 324)
    Me.soc_delaiTimerMilliSecTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_delaiTimerMilliSecTextEdit.Name = "soc_delaiTimerMilliSecTextEdit"
    Me.soc_delaiTimerMilliSecTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_delaiTimerMilliSecTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_delaiTimerMilliSecTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_delaiTimerMilliSecTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_delaiTimerMilliSecTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_delaiTimerMilliSecTextEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_delaiTimerMilliSecTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_delaiTimerMilliSecTextEdit.TabIndex = 110
    '
    'soc_mailAvecSignatureCheckEdit
    '
    Me.soc_mailAvecSignatureCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_mailAvecSignature", True))
    Me.soc_mailAvecSignatureCheckEdit.Location = New System.Drawing.Point(444, 457)
    Me.soc_mailAvecSignatureCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_mailAvecSignatureCheckEdit.Name = "soc_mailAvecSignatureCheckEdit"
    Me.soc_mailAvecSignatureCheckEdit.Properties.Caption = ""
    Me.soc_mailAvecSignatureCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_mailAvecSignatureCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_mailAvecSignatureCheckEdit.Size = New System.Drawing.Size(28, 22)
    Me.soc_mailAvecSignatureCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_mailAvecSignatureCheckEdit.TabIndex = 113
    '
    'soc_temporequeteTextEdit
    '
    Me.soc_temporequeteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_temporequete", True))
    Me.soc_temporequeteTextEdit.Location = New System.Drawing.Point(444, 348)
    Me.soc_temporequeteTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_temporequeteTextEdit.Name = "soc_temporequeteTextEdit"
    Me.soc_temporequeteTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_temporequeteTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_temporequeteTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_temporequeteTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_temporequeteTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_temporequeteTextEdit.Size = New System.Drawing.Size(586, 20)
    Me.soc_temporequeteTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_temporequeteTextEdit.TabIndex = 114
    '
    'soc_filtreparCodeArtCheckEdit
    '
    Me.soc_filtreparCodeArtCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_filtreparCodeArt", True))
    Me.soc_filtreparCodeArtCheckEdit.Location = New System.Drawing.Point(1075, 380)
    Me.soc_filtreparCodeArtCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_filtreparCodeArtCheckEdit.Name = "soc_filtreparCodeArtCheckEdit"
    Me.soc_filtreparCodeArtCheckEdit.Properties.Caption = ""
    Me.soc_filtreparCodeArtCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_filtreparCodeArtCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_filtreparCodeArtCheckEdit.Size = New System.Drawing.Size(111, 22)
    Me.soc_filtreparCodeArtCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_filtreparCodeArtCheckEdit.TabIndex = 115
    '
    'soc_prefixComptableTextEdit
    '
    Me.soc_prefixComptableTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_prefixComptable", True))
    Me.soc_prefixComptableTextEdit.Location = New System.Drawing.Point(432, 200)
    Me.soc_prefixComptableTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_prefixComptableTextEdit.Name = "soc_prefixComptableTextEdit"
    Me.soc_prefixComptableTextEdit.Size = New System.Drawing.Size(226, 20)
    Me.soc_prefixComptableTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_prefixComptableTextEdit.TabIndex = 116
    '
    'soc_echeanceParDefautLookUpEdit
    '
    Me.soc_echeanceParDefautLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_echeanceParDefaut", True))
    Me.soc_echeanceParDefautLookUpEdit.Location = New System.Drawing.Point(432, 126)
    Me.soc_echeanceParDefautLookUpEdit.MenuManager = Me.RibbonControl1
    Me.soc_echeanceParDefautLookUpEdit.Name = "soc_echeanceParDefautLookUpEdit"
    Me.soc_echeanceParDefautLookUpEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_echeanceParDefautLookUpEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_echeanceParDefautLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.soc_echeanceParDefautLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cmd_libelle", "Libelle", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
    Me.soc_echeanceParDefautLookUpEdit.Properties.DataSource = Me.XpCollCondition
    Me.soc_echeanceParDefautLookUpEdit.Properties.DisplayMember = "cmd_libelle"
    Me.soc_echeanceParDefautLookUpEdit.Properties.NullText = ""
    Me.soc_echeanceParDefautLookUpEdit.Properties.ShowFooter = False
    Me.soc_echeanceParDefautLookUpEdit.Properties.ShowHeader = False
    Me.soc_echeanceParDefautLookUpEdit.Properties.ValueMember = "cmd_code"
    Me.soc_echeanceParDefautLookUpEdit.Size = New System.Drawing.Size(256, 20)
    Me.soc_echeanceParDefautLookUpEdit.StyleController = Me.DataLayoutControl2
    Me.soc_echeanceParDefautLookUpEdit.TabIndex = 117
    '
    'soc_NbreCaractCompteComptableTextEdit
    '
    Me.soc_NbreCaractCompteComptableTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_NbreCaractCompteComptable", True))
    Me.soc_NbreCaractCompteComptableTextEdit.Location = New System.Drawing.Point(432, 150)
    Me.soc_NbreCaractCompteComptableTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_NbreCaractCompteComptableTextEdit.Name = "soc_NbreCaractCompteComptableTextEdit"
    Me.soc_NbreCaractCompteComptableTextEdit.Properties.Appearance.Options.UseTextOptions = True
    Me.soc_NbreCaractCompteComptableTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.soc_NbreCaractCompteComptableTextEdit.Properties.Mask.EditMask = "N0"
    Me.soc_NbreCaractCompteComptableTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.soc_NbreCaractCompteComptableTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.soc_NbreCaractCompteComptableTextEdit.Size = New System.Drawing.Size(62, 20)
    Me.soc_NbreCaractCompteComptableTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_NbreCaractCompteComptableTextEdit.TabIndex = 118
    '
    'cheminPhotomanquantWebTextEdit
    '
    Me.cheminPhotomanquantWebTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "cheminPhotomanquantWeb", True))
    Me.cheminPhotomanquantWebTextEdit.Location = New System.Drawing.Point(444, 643)
    Me.cheminPhotomanquantWebTextEdit.MenuManager = Me.RibbonControl1
    Me.cheminPhotomanquantWebTextEdit.Name = "cheminPhotomanquantWebTextEdit"
    Me.cheminPhotomanquantWebTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.cheminPhotomanquantWebTextEdit.Size = New System.Drawing.Size(586, 20)
    Me.cheminPhotomanquantWebTextEdit.StyleController = Me.DataLayoutControl2
    Me.cheminPhotomanquantWebTextEdit.TabIndex = 112
    '
    'soc_repertoirePhotoWebTextEdit
    '
    Me.soc_repertoirePhotoWebTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_repertoirePhotoWeb", True))
    Me.soc_repertoirePhotoWebTextEdit.Location = New System.Drawing.Point(444, 619)
    Me.soc_repertoirePhotoWebTextEdit.MenuManager = Me.RibbonControl1
    Me.soc_repertoirePhotoWebTextEdit.Name = "soc_repertoirePhotoWebTextEdit"
    Me.soc_repertoirePhotoWebTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.soc_repertoirePhotoWebTextEdit.Size = New System.Drawing.Size(246, 20)
    Me.soc_repertoirePhotoWebTextEdit.StyleController = Me.DataLayoutControl2
    Me.soc_repertoirePhotoWebTextEdit.TabIndex = 111
    '
    'soc_tactilViaProfilCheckEdit
    '
    Me.soc_tactilViaProfilCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tactilViaProfil", True))
    Me.soc_tactilViaProfilCheckEdit.Location = New System.Drawing.Point(444, 159)
    Me.soc_tactilViaProfilCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_tactilViaProfilCheckEdit.Name = "soc_tactilViaProfilCheckEdit"
    Me.soc_tactilViaProfilCheckEdit.Properties.Caption = ""
    Me.soc_tactilViaProfilCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_tactilViaProfilCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_tactilViaProfilCheckEdit.Size = New System.Drawing.Size(28, 22)
    Me.soc_tactilViaProfilCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_tactilViaProfilCheckEdit.TabIndex = 119
    '
    'soc_optTarifTheoFicheArtCheckEdit
    '
    Me.soc_optTarifTheoFicheArtCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optTarifTheoFicheArt", True))
    Me.soc_optTarifTheoFicheArtCheckEdit.Location = New System.Drawing.Point(444, 590)
    Me.soc_optTarifTheoFicheArtCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_optTarifTheoFicheArtCheckEdit.Name = "soc_optTarifTheoFicheArtCheckEdit"
    Me.soc_optTarifTheoFicheArtCheckEdit.Properties.Caption = ""
    Me.soc_optTarifTheoFicheArtCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_optTarifTheoFicheArtCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_optTarifTheoFicheArtCheckEdit.Size = New System.Drawing.Size(44, 22)
    Me.soc_optTarifTheoFicheArtCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_optTarifTheoFicheArtCheckEdit.TabIndex = 120
    '
    'soc_libelleWebCheckEdit
    '
    Me.soc_libelleWebCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_libelleWeb", True))
    Me.soc_libelleWebCheckEdit.Location = New System.Drawing.Point(444, 398)
    Me.soc_libelleWebCheckEdit.MenuManager = Me.RibbonControl1
    Me.soc_libelleWebCheckEdit.Name = "soc_libelleWebCheckEdit"
    Me.soc_libelleWebCheckEdit.Properties.Caption = ""
    Me.soc_libelleWebCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
    Me.soc_libelleWebCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
    Me.soc_libelleWebCheckEdit.Size = New System.Drawing.Size(28, 22)
    Me.soc_libelleWebCheckEdit.StyleController = Me.DataLayoutControl2
    Me.soc_libelleWebCheckEdit.TabIndex = 121
    '
    'soc_allergeneWebCheckEdit
    '
    Me.soc_allergeneWebCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_allergeneWeb", True))
    Me.soc_allergeneWebCheckEdit.Location = New System.Drawing.Point(444, 424)
    Me.soc_allergeneWebCheckEdit.MenuManager = Me.RibbonControl1
  End Sub
End Class
