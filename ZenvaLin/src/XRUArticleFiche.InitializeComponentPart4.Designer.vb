Partial Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUArticleFiche))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.atg_codeLkpEdit.Name = "atg_codeLkpEdit"
        Me.atg_codeLkpEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.atg_codeLkpEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.atg_codeLkpEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.atg_codeLkpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.atg_codeLkpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atg_nom", "Nom", 42, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atg_nom2", "Nom interne", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atg_code", "atg_code", 68, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("atg_idWeb", "atg_id Web", 65, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.atg_codeLkpEdit.Properties.DataSource = Me.XpCollAttribut
        Me.atg_codeLkpEdit.Properties.DisplayMember = "atg_nom2"
        Me.atg_codeLkpEdit.Properties.DropDownRows = 10
        Me.atg_codeLkpEdit.Properties.NullText = ""
        Me.atg_codeLkpEdit.Properties.ValueMember = "atg_code"
        Me.atg_codeLkpEdit.Size = New System.Drawing.Size(55, 20)
        Me.atg_codeLkpEdit.StyleController = Me.DataLayoutControl1
        Me.atg_codeLkpEdit.TabIndex = 21
        '
        'XpCollAttribut
        '
        Me.XpCollAttribut.ObjectType = GetType(ZenvaLin.ORDER.ATTRIBUT_GROUPE)
        Me.XpCollAttribut.Session = Me.UnitOfWork1
        '
        'art_prixVentePoidsTTCTextEdit
        '
        Me.art_prixVentePoidsTTCTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_prixVentePoidsTTC", True))
        Me.art_prixVentePoidsTTCTextEdit.Location = New System.Drawing.Point(177, 532)
        Me.art_prixVentePoidsTTCTextEdit.MenuManager = Me.RibbonControl1
        Me.art_prixVentePoidsTTCTextEdit.Name = "art_prixVentePoidsTTCTextEdit"
        Me.art_prixVentePoidsTTCTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_prixVentePoidsTTCTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_prixVentePoidsTTCTextEdit.Properties.Mask.EditMask = "G"
        Me.art_prixVentePoidsTTCTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_prixVentePoidsTTCTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_prixVentePoidsTTCTextEdit.Size = New System.Drawing.Size(132, 20)
        Me.art_prixVentePoidsTTCTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_prixVentePoidsTTCTextEdit.TabIndex = 26
        '
        'art_prixRevientTextEdit
        '
        Me.art_prixRevientTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_prixRevient", True))
        Me.art_prixRevientTextEdit.Location = New System.Drawing.Point(1035, 286)
        Me.art_prixRevientTextEdit.MenuManager = Me.RibbonControl1
        Me.art_prixRevientTextEdit.Name = "art_prixRevientTextEdit"
        Me.art_prixRevientTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_prixRevientTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_prixRevientTextEdit.Properties.Mask.EditMask = "G"
        Me.art_prixRevientTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_prixRevientTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_prixRevientTextEdit.Properties.ReadOnly = True
        Me.art_prixRevientTextEdit.Size = New System.Drawing.Size(154, 20)
        Me.art_prixRevientTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_prixRevientTextEdit.TabIndex = 28
        '
        'art_pertePourcTextEdit
        '
        Me.art_pertePourcTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_pertePourc", True))
        Me.art_pertePourcTextEdit.Location = New System.Drawing.Point(1035, 310)
        Me.art_pertePourcTextEdit.MenuManager = Me.RibbonControl1
        Me.art_pertePourcTextEdit.Name = "art_pertePourcTextEdit"
        Me.art_pertePourcTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_pertePourcTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_pertePourcTextEdit.Properties.Mask.EditMask = "G"
        Me.art_pertePourcTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_pertePourcTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_pertePourcTextEdit.Size = New System.Drawing.Size(154, 20)
        Me.art_pertePourcTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_pertePourcTextEdit.TabIndex = 29
        '
        'art_totaltheoApresPerteHTTextEdit
        '
        Me.art_totaltheoApresPerteHTTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_totaltheoApresPerteHT", True))
        Me.art_totaltheoApresPerteHTTextEdit.Location = New System.Drawing.Point(1035, 334)
        Me.art_totaltheoApresPerteHTTextEdit.MenuManager = Me.RibbonControl1
        Me.art_totaltheoApresPerteHTTextEdit.Name = "art_totaltheoApresPerteHTTextEdit"
        Me.art_totaltheoApresPerteHTTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_totaltheoApresPerteHTTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_totaltheoApresPerteHTTextEdit.Properties.Mask.EditMask = "n3"
        Me.art_totaltheoApresPerteHTTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_totaltheoApresPerteHTTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_totaltheoApresPerteHTTextEdit.Properties.ReadOnly = True
        Me.art_totaltheoApresPerteHTTextEdit.Size = New System.Drawing.Size(154, 20)
        Me.art_totaltheoApresPerteHTTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_totaltheoApresPerteHTTextEdit.TabIndex = 30
        '
        'art_CMTheoPourcTextEdit
        '
        Me.art_CMTheoPourcTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_CMTheoPourc", True))
        Me.art_CMTheoPourcTextEdit.Location = New System.Drawing.Point(1035, 427)
        Me.art_CMTheoPourcTextEdit.MenuManager = Me.RibbonControl1
        Me.art_CMTheoPourcTextEdit.Name = "art_CMTheoPourcTextEdit"
        Me.art_CMTheoPourcTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_CMTheoPourcTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_CMTheoPourcTextEdit.Properties.Mask.EditMask = "G"
        Me.art_CMTheoPourcTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_CMTheoPourcTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_CMTheoPourcTextEdit.Size = New System.Drawing.Size(54, 20)
        Me.art_CMTheoPourcTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_CMTheoPourcTextEdit.TabIndex = 31
        '
        'art_PVTheoHTTextEdit
        '
        Me.art_PVTheoHTTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_PVTheoHT", True))
        Me.art_PVTheoHTTextEdit.Location = New System.Drawing.Point(1035, 451)
        Me.art_PVTheoHTTextEdit.MenuManager = Me.RibbonControl1
        Me.art_PVTheoHTTextEdit.Name = "art_PVTheoHTTextEdit"
        Me.art_PVTheoHTTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_PVTheoHTTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_PVTheoHTTextEdit.Properties.Mask.EditMask = "n3"
        Me.art_PVTheoHTTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_PVTheoHTTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_PVTheoHTTextEdit.Properties.ReadOnly = True
        Me.art_PVTheoHTTextEdit.Size = New System.Drawing.Size(54, 20)
        Me.art_PVTheoHTTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_PVTheoHTTextEdit.TabIndex = 32
        '
        'art_TVATheoTextEdit
        '
        Me.art_TVATheoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_TVATheo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.art_TVATheoTextEdit.Location = New System.Drawing.Point(1035, 358)
        Me.art_TVATheoTextEdit.MenuManager = Me.RibbonControl1
        Me.art_TVATheoTextEdit.Name = "art_TVATheoTextEdit"
        Me.art_TVATheoTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_TVATheoTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_TVATheoTextEdit.Properties.Mask.EditMask = "G"
        Me.art_TVATheoTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_TVATheoTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_TVATheoTextEdit.Size = New System.Drawing.Size(154, 20)
        Me.art_TVATheoTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_TVATheoTextEdit.TabIndex = 33
        '
        'art_PVTheoTTCTextEdit
        '
        Me.art_PVTheoTTCTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_PVTheoTTC", True))
        Me.art_PVTheoTTCTextEdit.Location = New System.Drawing.Point(1035, 475)
        Me.art_PVTheoTTCTextEdit.MenuManager = Me.RibbonControl1
        Me.art_PVTheoTTCTextEdit.Name = "art_PVTheoTTCTextEdit"
        Me.art_PVTheoTTCTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_PVTheoTTCTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_PVTheoTTCTextEdit.Properties.Mask.EditMask = "G"
        Me.art_PVTheoTTCTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_PVTheoTTCTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_PVTheoTTCTextEdit.Properties.ReadOnly = True
        Me.art_PVTheoTTCTextEdit.Size = New System.Drawing.Size(54, 20)
        Me.art_PVTheoTTCTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_PVTheoTTCTextEdit.TabIndex = 34
        '
        'art_PVTReelTTCTextEdit
        '
        Me.art_PVTReelTTCTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_PVTReelTTC", True))
        Me.art_PVTReelTTCTextEdit.Location = New System.Drawing.Point(1242, 427)
        Me.art_PVTReelTTCTextEdit.MenuManager = Me.RibbonControl1
        Me.art_PVTReelTTCTextEdit.Name = "art_PVTReelTTCTextEdit"
        Me.art_PVTReelTTCTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_PVTReelTTCTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_PVTReelTTCTextEdit.Properties.Mask.EditMask = "G"
        Me.art_PVTReelTTCTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_PVTReelTTCTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_PVTReelTTCTextEdit.Size = New System.Drawing.Size(55, 20)
        Me.art_PVTReelTTCTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_PVTReelTTCTextEdit.TabIndex = 35
        '
        'art_CMReelPourcTextEdit
        '
        Me.art_CMReelPourcTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_CMReelPourc", True))
        Me.art_CMReelPourcTextEdit.Location = New System.Drawing.Point(1242, 451)
        Me.art_CMReelPourcTextEdit.MenuManager = Me.RibbonControl1
        Me.art_CMReelPourcTextEdit.Name = "art_CMReelPourcTextEdit"
        Me.art_CMReelPourcTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_CMReelPourcTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_CMReelPourcTextEdit.Properties.Mask.EditMask = "G"
        Me.art_CMReelPourcTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_CMReelPourcTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_CMReelPourcTextEdit.Properties.ReadOnly = True
        Me.art_CMReelPourcTextEdit.Size = New System.Drawing.Size(55, 20)
        Me.art_CMReelPourcTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_CMReelPourcTextEdit.TabIndex = 36
        '
        'art_coeffPortionTextEdit
        '
        Me.art_coeffPortionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_coeffPortion", True))
        Me.art_coeffPortionTextEdit.Location = New System.Drawing.Point(1035, 262)
        Me.art_coeffPortionTextEdit.MenuManager = Me.RibbonControl1
        Me.art_coeffPortionTextEdit.Name = "art_coeffPortionTextEdit"
        Me.art_coeffPortionTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_coeffPortionTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_coeffPortionTextEdit.Properties.Mask.EditMask = "G"
        Me.art_coeffPortionTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_coeffPortionTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_coeffPortionTextEdit.Size = New System.Drawing.Size(154, 20)
        Me.art_coeffPortionTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_coeffPortionTextEdit.TabIndex = 38
        '
        'art_prixBrutTextEdit
        '
        Me.art_prixBrutTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_prixBrut", True))
        Me.art_prixBrutTextEdit.Location = New System.Drawing.Point(729, 69)
        Me.art_prixBrutTextEdit.MenuManager = Me.RibbonControl1
        Me.art_prixBrutTextEdit.Name = "art_prixBrutTextEdit"
        Me.art_prixBrutTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_prixBrutTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_prixBrutTextEdit.Properties.Mask.EditMask = "G"
        Me.art_prixBrutTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_prixBrutTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_prixBrutTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.art_prixBrutTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_prixBrutTextEdit.TabIndex = 45
        '
        'art_coeffPerteTextEdit
        '
        Me.art_coeffPerteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_coeffPerte", True))
        Me.art_coeffPerteTextEdit.Location = New System.Drawing.Point(729, 93)
        Me.art_coeffPerteTextEdit.MenuManager = Me.RibbonControl1
        Me.art_coeffPerteTextEdit.Name = "art_coeffPerteTextEdit"
        Me.art_coeffPerteTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_coeffPerteTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_coeffPerteTextEdit.Properties.Mask.EditMask = "G"
        Me.art_coeffPerteTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_coeffPerteTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_coeffPerteTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.art_coeffPerteTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_coeffPerteTextEdit.TabIndex = 46
        '
        'art_typeNomenclatureImageComboBoxEdit
        '
        Me.art_typeNomenclatureImageComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_typeNomenclature", True))
        Me.art_typeNomenclatureImageComboBoxEdit.Location = New System.Drawing.Point(483, 309)
        Me.art_typeNomenclatureImageComboBoxEdit.MenuManager = Me.RibbonControl1
        Me.art_typeNomenclatureImageComboBoxEdit.Name = "art_typeNomenclatureImageComboBoxEdit"
        Me.art_typeNomenclatureImageComboBoxEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_typeNomenclatureImageComboBoxEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_typeNomenclatureImageComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.art_typeNomenclatureImageComboBoxEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Standard", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Composants impactent le prix de vente", 1, -1)})
        Me.art_typeNomenclatureImageComboBoxEdit.Size = New System.Drawing.Size(151, 20)
        Me.art_typeNomenclatureImageComboBoxEdit.StyleController = Me.DataLayoutControl1
        Me.art_typeNomenclatureImageComboBoxEdit.TabIndex = 47
        '
        'art_secondeSousFamilleLookUpEdit
        '
        Me.art_secondeSousFamilleLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_secondeSousFamille", True))
        Me.art_secondeSousFamilleLookUpEdit.Location = New System.Drawing.Point(177, 556)
        Me.art_secondeSousFamilleLookUpEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.art_secondeSousFamilleLookUpEdit.MenuManager = Me.RibbonControl1
        Me.art_secondeSousFamilleLookUpEdit.Name = "art_secondeSousFamilleLookUpEdit"
        Me.art_secondeSousFamilleLookUpEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_secondeSousFamilleLookUpEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_secondeSousFamilleLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.art_secondeSousFamilleLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("famSsfamLibelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.art_secondeSousFamilleLookUpEdit.Properties.DataSource = Me.XpCollVueFamSsFam
        Me.art_secondeSousFamilleLookUpEdit.Properties.DisplayMember = "famSsfamLibelle"
        Me.art_secondeSousFamilleLookUpEdit.Properties.NullText = ""
        Me.art_secondeSousFamilleLookUpEdit.Properties.ValueMember = "sfm_code"
        Me.art_secondeSousFamilleLookUpEdit.Size = New System.Drawing.Size(132, 20)
        Me.art_secondeSousFamilleLookUpEdit.StyleController = Me.DataLayoutControl1
        Me.art_secondeSousFamilleLookUpEdit.TabIndex = 48
        '
        'XpCollVueFamSsFam
        '
        Me.XpCollVueFamSsFam.ObjectType = GetType(ZenvaLin.ORDER.VUE_FAMILLE_SOUSFAMILLE)
        Me.XpCollVueFamSsFam.Session = Me.UnitOfWork1
        Me.XpCollVueFamSsFam.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[fam_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'art_gestionEnStockCheckEdit
        '
        Me.art_gestionEnStockCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_gestionEnStock", True))
        Me.art_gestionEnStockCheckEdit.Location = New System.Drawing.Point(156, 193)
        Me.art_gestionEnStockCheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.art_gestionEnStockCheckEdit.MenuManager = Me.RibbonControl1
        Me.art_gestionEnStockCheckEdit.Name = "art_gestionEnStockCheckEdit"
        Me.art_gestionEnStockCheckEdit.Properties.Caption = ""
        Me.art_gestionEnStockCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.art_gestionEnStockCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.art_gestionEnStockCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.art_gestionEnStockCheckEdit.StyleController = Me.DataLayoutControl1
        Me.art_gestionEnStockCheckEdit.TabIndex = 50
        '
        'art_equivalentPoidsUnitaireSpinEdit
        '
        Me.art_equivalentPoidsUnitaireSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_equivalentPoidsUnitaire", True))
        Me.art_equivalentPoidsUnitaireSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.art_equivalentPoidsUnitaireSpinEdit.Location = New System.Drawing.Point(156, 169)
        Me.art_equivalentPoidsUnitaireSpinEdit.MenuManager = Me.RibbonControl1
        Me.art_equivalentPoidsUnitaireSpinEdit.Name = "art_equivalentPoidsUnitaireSpinEdit"
        Me.art_equivalentPoidsUnitaireSpinEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_equivalentPoidsUnitaireSpinEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_equivalentPoidsUnitaireSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.art_equivalentPoidsUnitaireSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.art_equivalentPoidsUnitaireSpinEdit.Properties.Mask.EditMask = "n3"
        Me.art_equivalentPoidsUnitaireSpinEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_equivalentPoidsUnitaireSpinEdit.Size = New System.Drawing.Size(130, 20)
        Me.art_equivalentPoidsUnitaireSpinEdit.StyleController = Me.DataLayoutControl1
        Me.art_equivalentPoidsUnitaireSpinEdit.TabIndex = 51
        '
        'art_baliseTitreTextEdit
        '
        Me.art_baliseTitreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_baliseTitre", True))
        Me.art_baliseTitreTextEdit.Location = New System.Drawing.Point(177, 342)
        Me.art_baliseTitreTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.art_baliseTitreTextEdit.MenuManager = Me.RibbonControl1
        Me.art_baliseTitreTextEdit.Name = "art_baliseTitreTextEdit"
        Me.art_baliseTitreTextEdit.Properties.MaxLength = 70
        Me.art_baliseTitreTextEdit.Size = New System.Drawing.Size(208, 20)
        Me.art_baliseTitreTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_baliseTitreTextEdit.TabIndex = 52
        '
        'art_metaDescriptionTextEdit
        '
        Me.art_metaDescriptionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_metaDescription", True))
        Me.art_metaDescriptionTextEdit.Location = New System.Drawing.Point(177, 366)
        Me.art_metaDescriptionTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.art_metaDescriptionTextEdit.MenuManager = Me.RibbonControl1
        Me.art_metaDescriptionTextEdit.Name = "art_metaDescriptionTextEdit"
        Me.art_metaDescriptionTextEdit.Properties.MaxLength = 160
        Me.art_metaDescriptionTextEdit.Size = New System.Drawing.Size(208, 20)
        Me.art_metaDescriptionTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_metaDescriptionTextEdit.TabIndex = 53
        '
        'LkUpTransporteur
        '
        Me.LkUpTransporteur.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "tra_code!Key", True))
        Me.LkUpTransporteur.Location = New System.Drawing.Point(177, 435)
        Me.LkUpTransporteur.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LkUpTransporteur.MenuManager = Me.RibbonControl1
        Me.LkUpTransporteur.Name = "LkUpTransporteur"
        Me.LkUpTransporteur.Properties.Appearance.Options.UseTextOptions = True
        Me.LkUpTransporteur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        EditorButtonImageOptions1.SvgImage = Global.ZenvaLin.My.Resources.Resources.removedataitems
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LkUpTransporteur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.LkUpTransporteur.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tra_libelle", "Nom", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tra_dateDeb", "Du", 20, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tra_dateFin", "Au", 20, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkUpTransporteur.Properties.DataSource = Me.XpCollTransporteur
        Me.LkUpTransporteur.Properties.DisplayMember = "tra_libelle"
        Me.LkUpTransporteur.Properties.NullText = ""
        Me.LkUpTransporteur.Properties.ValueMember = "tra_code"
        Me.LkUpTransporteur.Size = New System.Drawing.Size(208, 24)
        Me.LkUpTransporteur.StyleController = Me.DataLayoutControl1
        Me.LkUpTransporteur.TabIndex = 54
        '
        'XpCollTransporteur
        '
        Me.XpCollTransporteur.ObjectType = GetType(ZenvaLin.ORDER.TRANSPORTEUR)
        Me.XpCollTransporteur.Session = Me.UnitOfWork1
        '
        'art_libPeriodeTransporteurTextEdit
        '
        Me.art_libPeriodeTransporteurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_libPeriodeTransporteur", True))
        Me.art_libPeriodeTransporteurTextEdit.Location = New System.Drawing.Point(177, 463)
        Me.art_libPeriodeTransporteurTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.art_libPeriodeTransporteurTextEdit.MenuManager = Me.RibbonControl1
        Me.art_libPeriodeTransporteurTextEdit.Name = "art_libPeriodeTransporteurTextEdit"
        Me.art_libPeriodeTransporteurTextEdit.Size = New System.Drawing.Size(208, 20)
        Me.art_libPeriodeTransporteurTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_libPeriodeTransporteurTextEdit.TabIndex = 55
        '
        'art_NbPortionTextEdit
        '
        Me.art_NbPortionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_NbPortion", True))
        Me.art_NbPortionTextEdit.Location = New System.Drawing.Point(741, 309)
        Me.art_NbPortionTextEdit.MenuManager = Me.RibbonControl1
        Me.art_NbPortionTextEdit.Name = "art_NbPortionTextEdit"
        Me.art_NbPortionTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_NbPortionTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.art_NbPortionTextEdit.Properties.Mask.EditMask = "G"
        Me.art_NbPortionTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.art_NbPortionTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.art_NbPortionTextEdit.Size = New System.Drawing.Size(80, 20)
        Me.art_NbPortionTextEdit.StyleController = Me.DataLayoutControl1
        Me.art_NbPortionTextEdit.TabIndex = 57
        '
        'art_modeCalculImageComboBoxEdit
        '
        Me.art_modeCalculImageComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollArt, "art_modeCalcul", True))
        Me.art_modeCalculImageComboBoxEdit.Location = New System.Drawing.Point(729, 45)
        Me.art_modeCalculImageComboBoxEdit.MenuManager = Me.RibbonControl1
        Me.art_modeCalculImageComboBoxEdit.Name = "art_modeCalculImageComboBoxEdit"
        Me.art_modeCalculImageComboBoxEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.art_modeCalculImageComboBoxEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.art_modeCalculImageComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.art_modeCalculImageComboBoxEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Calcul marge", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Calcul prix de vente", 2, -1)})
        Me.art_modeCalculImageComboBoxEdit.Size = New System.Drawing.Size(156, 20)
        Me.art_modeCalculImageComboBoxEdit.StyleController = Me.DataLayoutControl1
        Me.art_modeCalculImageComboBoxEdit.TabIndex = 58
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1343, 640)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupInfo, Me.TabbedControlGroup1, Me.GroupTarif, Me.GroupPhoto, Me.GroupTarifTheo, Me.EmptySpaceItem4, Me.EmptySpaceItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1323, 620)
        '
        'GroupInfo
        '
        Me.GroupInfo.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupInfo.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupInfo.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupInfo.CustomizationFormText = "Informations"
        Me.GroupInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForart_code, Me.ItemForart_unite, Me.ItemForart_type, Me.ItemForart_libelle, Me.ItemForfam_code, Me.ItemForsfm_code, Me.LayoutControlItem2, Me.EmptySpaceLabo, Me.ItemForart_publicationWeb, Me.EmptySpaceInfo, Me.ItemForart_isSupp, Me.EmptyStock, Me.ItemForart_equivalentPoidsUnitaire, Me.ItemForart_gestionEnStock, Me.EmptySpaceItem15})
        Me.GroupInfo.Location = New System.Drawing.Point(0, 0)
        Me.GroupInfo.Name = "GroupInfo"
        Me.GroupInfo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 9, 9)
        Me.GroupInfo.Size = New System.Drawing.Size(564, 261)
        Me.GroupInfo.Text = "Informations"
        '
        'ItemForart_code
        '
        Me.ItemForart_code.Control = Me.art_codeTextEdit
        Me.ItemForart_code.CustomizationFormText = "art_code"
        Me.ItemForart_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemForart_code.Name = "ItemForart_code"
        Me.ItemForart_code.Size = New System.Drawing.Size(217, 28)
        Me.ItemForart_code.Text = "art_code"
        Me.ItemForart_code.TextSize = New System.Drawing.Size(138, 13)
        '
        'ItemForart_unite
        '
        Me.ItemForart_unite.Control = Me.art_uniteTextEdit
        Me.ItemForart_unite.CustomizationFormText = "art_unite"
        Me.ItemForart_unite.Location = New System.Drawing.Point(0, 52)
        Me.ItemForart_unite.Name = "ItemForart_unite"
        Me.ItemForart_unite.Size = New System.Drawing.Size(275, 24)
        Me.ItemForart_unite.Text = "art_unite"
        Me.ItemForart_unite.TextSize = New System.Drawing.Size(138, 13)
        '
        'ItemForart_type
        '
        Me.ItemForart_type.Control = Me.art_typeLookUpEdit
        Me.ItemForart_type.CustomizationFormText = "art_type"
        Me.ItemForart_type.Location = New System.Drawing.Point(275, 52)
        Me.ItemForart_type.Name = "ItemForart_type"
        Me.ItemForart_type.Size = New System.Drawing.Size(283, 24)
        Me.ItemForart_type.Tag = "Type"
        Me.ItemForart_type.Text = "Type"
        Me.ItemForart_type.TextSize = New System.Drawing.Size(138, 13)
        '
        'ItemForart_libelle
        '
        Me.ItemForart_libelle.Control = Me.art_libelleTextEdit
        Me.ItemForart_libelle.CustomizationFormText = "art_libelle"
        Me.ItemForart_libelle.Location = New System.Drawing.Point(0, 28)
        Me.ItemForart_libelle.Name = "ItemForart_libelle"
        Me.ItemForart_libelle.Size = New System.Drawing.Size(558, 24)
        Me.ItemForart_libelle.Text = "art_libelle"
        Me.ItemForart_libelle.TextSize = New System.Drawing.Size(138, 13)
        '
        'ItemForfam_code
        '
        Me.ItemForfam_code.Control = Me.fam_codeSpinEdit
        Me.ItemForfam_code.CustomizationFormText = "fam_code"
        Me.ItemForfam_code.Location = New System.Drawing.Point(0, 76)
        Me.ItemForfam_code.Name = "ItemForfam_code"
        Me.ItemForfam_code.Size = New System.Drawing.Size(275, 24)
        Me.ItemForfam_code.Text = "fam_code"
        Me.ItemForfam_code.TextSize = New System.Drawing.Size(138, 13)
        '
        'ItemForsfm_code
        '
        Me.ItemForsfm_code.Control = Me.sfm_codeSpinEdit
        Me.ItemForsfm_code.CustomizationFormText = "sfm_code"
        Me.ItemForsfm_code.Location = New System.Drawing.Point(275, 76)
        Me.ItemForsfm_code.Name = "ItemForsfm_code"
        Me.ItemForsfm_code.Size = New System.Drawing.Size(283, 24)
        Me.ItemForsfm_code.Text = "sfm_code"
        Me.ItemForsfm_code.TextSize = New System.Drawing.Size(138, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LkUpLabo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItem2.Name = "ItemForlab_code!Key"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(275, 24)
        Me.LayoutControlItem2.Text = "lab_code"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(138, 13)
        '
        'EmptySpaceLabo
        '
        Me.EmptySpaceLabo.AllowHotTrack = False
        Me.EmptySpaceLabo.Location = New System.Drawing.Point(275, 100)
        Me.EmptySpaceLabo.Name = "EmptySpaceLabo"
        Me.EmptySpaceLabo.Size = New System.Drawing.Size(283, 24)
        Me.EmptySpaceLabo.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForart_publicationWeb
        '
        Me.ItemForart_publicationWeb.Control = Me.art_publicationWebCheckEdit
        Me.ItemForart_publicationWeb.Location = New System.Drawing.Point(387, 0)
        Me.ItemForart_publicationWeb.Name = "ItemForart_publicationWeb"
        Me.ItemForart_publicationWeb.Size = New System.Drawing.Size(171, 28)
        Me.ItemForart_publicationWeb.Text = "Publication Web"
        Me.ItemForart_publicationWeb.TextSize = New System.Drawing.Size(138, 13)
        Me.ItemForart_publicationWeb.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceInfo
        '
        Me.EmptySpaceInfo.AllowHotTrack = False
        Me.EmptySpaceInfo.Location = New System.Drawing.Point(0, 174)
        Me.EmptySpaceInfo.Name = "EmptySpaceInfo"
        Me.EmptySpaceInfo.Size = New System.Drawing.Size(558, 42)
        Me.EmptySpaceInfo.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForart_isSupp
        '
        Me.ItemForart_isSupp.Control = Me.art_isSuppCheckEdit
        Me.ItemForart_isSupp.Location = New System.Drawing.Point(217, 0)
        Me.ItemForart_isSupp.Name = "ItemForart_isSupp"
        Me.ItemForart_isSupp.Size = New System.Drawing.Size(170, 28)
        Me.ItemForart_isSupp.Text = "Mise en sommeil"
        Me.ItemForart_isSupp.TextSize = New System.Drawing.Size(138, 13)
        '
        'EmptyStock
        '
        Me.EmptyStock.AllowHotTrack = False
        Me.EmptyStock.Location = New System.Drawing.Point(173, 148)
        Me.EmptyStock.Name = "EmptyStock"
        Me.EmptyStock.Size = New System.Drawing.Size(385, 26)
        Me.EmptyStock.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptyStock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ItemForart_equivalentPoidsUnitaire
        '
        Me.ItemForart_equivalentPoidsUnitaire.Control = Me.art_equivalentPoidsUnitaireSpinEdit
        Me.ItemForart_equivalentPoidsUnitaire.Location = New System.Drawing.Point(0, 124)
        Me.ItemForart_equivalentPoidsUnitaire.Name = "ItemForart_equivalentPoidsUnitaire"
        Me.ItemForart_equivalentPoidsUnitaire.Size = New System.Drawing.Size(275, 24)
        Me.ItemForart_equivalentPoidsUnitaire.Text = "art_equivalent Poids Unitaire"
        Me.ItemForart_equivalentPoidsUnitaire.TextSize = New System.Drawing.Size(138, 13)
        '
        'ItemForart_gestionEnStock
        '
        Me.ItemForart_gestionEnStock.Control = Me.art_gestionEnStockCheckEdit
        Me.ItemForart_gestionEnStock.Location = New System.Drawing.Point(0, 148)
        Me.ItemForart_gestionEnStock.Name = "ItemForart_gestionEnStock"
        Me.ItemForart_gestionEnStock.Size = New System.Drawing.Size(173, 26)
        Me.ItemForart_gestionEnStock.Text = "art_gestion En Stock"
        Me.ItemForart_gestionEnStock.TextSize = New System.Drawing.Size(138, 13)
        Me.ItemForart_gestionEnStock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(275, 124)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(283, 24)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 261)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.OngletComposants
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(889, 359)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OngletVisuCodeArt, Me.OngletComposants, Me.OngletValeurNutri, Me.tabCategComptable, Me.OngletDescriptionWeb, Me.OngletArtFournisseur, Me.OngletSite, Me.OngletTexte})
        '
        'OngletComposants
        '
        Me.OngletComposants.CaptionImageOptions.SvgImage = CType(resources.GetObject("OngletComposants.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.OngletComposants.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.OngletComposants.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GrilleArticleComposant, Me.Layout_AjoutLigne, Me.Layout_SupprimerLigne, Me.ItemForart_venteChoix, Me.ItemForart_typeNomenclature, Me.ItemForart_NbPortion, Me.EmptySpaceItem5, Me.EmptySpaceItem16})
        Me.OngletComposants.Location = New System.Drawing.Point(0, 0)
        Me.OngletComposants.Name = "OngletComposants"
        Me.OngletComposants.Size = New System.Drawing.Size(865, 311)
        Me.OngletComposants.Text = "Les composants"
        Me.OngletComposants.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

End Class
