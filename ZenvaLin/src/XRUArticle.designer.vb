Partial Class XRUArticle
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim StubGlyphOptions2 As DevExpress.Utils.Drawing.StubGlyphOptions = New DevExpress.Utils.Drawing.StubGlyphOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUArticle))
        Me.colart_CMReelPourc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_CMTheoPourc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlArticle = New DevExpress.XtraGrid.GridControl()
        Me.XpArticle = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvArticle = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfam_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_unite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpUnite = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollUnite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colart_prixVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_prixAchat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_estAllergene = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheckAllerg = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colart_isSupp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheckSupp = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colart_prixVenteHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_marge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_publicationWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptChckWeb = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colart_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colart_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_datePhoto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_prixVentePoidsTTC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdColAttributGroupe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdColLab = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_idPhotoWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_idWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_photo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_pcb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_ean13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_modeCalcul = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCmbMode = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colart_NbPortion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_tauxTVA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_tauxMarge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpSsFamille = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollSsFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RptLkpFamille = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpCollArtComp = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnRecodifier = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnMajTarifComposant = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnMajAllergene = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnEtiquette = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExportExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemVues = New DevExpress.XtraBars.BarSubItem()
        Me.BarMultiSelect = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditMulti = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarBtnImport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckMiseSommeil = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarSubEdition = New DevExpress.XtraBars.BarSubItem()
        Me.BarCompose = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarBtnMajAttribut = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTarifArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpSelect = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.XtraOpenFileDialog1 = New DevExpress.XtraEditors.XtraOpenFileDialog(Me.components)
        Me.XpPageSelector1 = New DevExpress.Xpo.XPPageSelector(Me.components)
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.XpCollLabo = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpUnite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollUnite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheckAllerg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheckSupp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChckWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCmbMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpSsFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSsFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArtComp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditMulti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colart_CMReelPourc
        '
        Me.colart_CMReelPourc.DisplayFormat.FormatString = "n3"
        Me.colart_CMReelPourc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_CMReelPourc.FieldName = "art_CMReelPourc"
        Me.colart_CMReelPourc.Name = "colart_CMReelPourc"
        Me.colart_CMReelPourc.OptionsColumn.ReadOnly = True
        '
        'colart_CMTheoPourc
        '
        Me.colart_CMTheoPourc.DisplayFormat.FormatString = "n3"
        Me.colart_CMTheoPourc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_CMTheoPourc.FieldName = "art_CMTheoPourc"
        Me.colart_CMTheoPourc.Name = "colart_CMTheoPourc"
        Me.colart_CMTheoPourc.OptionsColumn.ReadOnly = True
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 551)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1228, 11)
        Me.PanelControl2.TabIndex = 2
        Me.PanelControl2.Visible = False
        '
        'GrdCtlArticle
        '
        Me.GrdCtlArticle.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlArticle.DataSource = Me.XpArticle
        Me.GrdCtlArticle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlArticle.Location = New System.Drawing.Point(0, 157)
        Me.GrdCtlArticle.MainView = Me.GrvArticle
        Me.GrdCtlArticle.Name = "GrdCtlArticle"
        Me.GrdCtlArticle.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpSsFamille, Me.RptLkpUnite, Me.RptLkpFamille, Me.RptCheckAllerg, Me.RptCheckSupp, Me.RptChckWeb, Me.RptDate, Me.RptCmbMode})
        Me.GrdCtlArticle.Size = New System.Drawing.Size(1228, 394)
        Me.GrdCtlArticle.TabIndex = 0
        Me.GrdCtlArticle.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvArticle})
        '
        'XpArticle
        '
        Me.XpArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpArticle.Session = Me.UnitOfWork1
        '
        'GrvArticle
        '
        Me.GrvArticle.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfam_code, Me.GridColumn1, Me.colart_libelle, Me.colart_code, Me.colart_unite, Me.colart_prixVente, Me.colart_type, Me.colart_prixAchat, Me.colart_estAllergene, Me.colart_isSupp, Me.colart_prixVenteHT, Me.colart_marge, Me.colart_commentaire, Me.colart_publicationWeb, Me.colart_dateModif, Me.colart_user, Me.colart_datePhoto, Me.colart_prixVentePoidsTTC, Me.grdColAttributGroupe, Me.colart_CMReelPourc, Me.colart_CMTheoPourc, Me.grdColLab, Me.colart_idPhotoWeb, Me.colart_idWeb, Me.colart_photo, Me.colart_pcb, Me.colart_ean13, Me.colart_modeCalcul, Me.colart_NbPortion, Me.colart_tauxTVA, Me.colart_tauxMarge})
        GridFormatRule1.Column = Me.colart_CMReelPourc
        GridFormatRule1.ColumnApplyTo = Me.colart_CMReelPourc
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleExpression1.Appearance.BackColor = System.Drawing.Color.Green
        FormatConditionRuleExpression1.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression1.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression1.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression1.Expression = "[art_CMReelPourc] < [art_CMTheoPourc]"
        GridFormatRule1.Rule = FormatConditionRuleExpression1
        GridFormatRule2.Column = Me.colart_CMReelPourc
        GridFormatRule2.ColumnApplyTo = Me.colart_CMReelPourc
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleExpression2.Appearance.BackColor = System.Drawing.Color.IndianRed
        FormatConditionRuleExpression2.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleExpression2.Appearance.Options.UseBackColor = True
        FormatConditionRuleExpression2.Appearance.Options.UseForeColor = True
        FormatConditionRuleExpression2.Expression = "[art_CMReelPourc] > [art_CMTheoPourc]"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        Me.GrvArticle.FormatRules.Add(GridFormatRule1)
        Me.GrvArticle.FormatRules.Add(GridFormatRule2)
        Me.GrvArticle.GridControl = Me.GrdCtlArticle
        Me.GrvArticle.Name = "GrvArticle"
        Me.GrvArticle.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.GrvArticle.OptionsSelection.MultiSelect = True
        Me.GrvArticle.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GrvArticle.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfam_code, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colart_libelle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colfam_code
        '
        Me.colfam_code.FieldName = "fam_code.fam_libelle"
        Me.colfam_code.Name = "colfam_code"
        Me.colfam_code.OptionsColumn.AllowEdit = False
        Me.colfam_code.OptionsColumn.AllowFocus = False
        Me.colfam_code.OptionsColumn.ReadOnly = True
        Me.colfam_code.OptionsColumn.TabStop = False
        Me.colfam_code.Visible = True
        Me.colfam_code.VisibleIndex = 2
        Me.colfam_code.Width = 183
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "sfm_code.sfm_designation"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.OptionsColumn.TabStop = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        Me.GridColumn1.Width = 174
        '
        'colart_libelle
        '
        Me.BehaviorManager1.SetBehaviors(Me.colart_libelle, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.StubGlyphBehavior.Create(GetType(DevExpress.XtraGrid.Views.Grid.BehaviorSource.StubGlyphBehaviorSourceForGridColumn), StubGlyphOptions2, New System.Drawing.Size(16, 16))})
        Me.colart_libelle.FieldName = "art_libelle"
        Me.colart_libelle.Name = "colart_libelle"
        Me.colart_libelle.OptionsColumn.AllowEdit = False
        Me.colart_libelle.OptionsColumn.AllowFocus = False
        Me.colart_libelle.OptionsColumn.ReadOnly = True
        Me.colart_libelle.OptionsColumn.TabStop = False
        Me.colart_libelle.Visible = True
        Me.colart_libelle.VisibleIndex = 5
        Me.colart_libelle.Width = 277
        '
        'colart_code
        '
        Me.colart_code.FieldName = "art_code"
        Me.colart_code.Name = "colart_code"
        Me.colart_code.OptionsColumn.AllowEdit = False
        Me.colart_code.OptionsColumn.AllowFocus = False
        Me.colart_code.OptionsColumn.ReadOnly = True
        Me.colart_code.OptionsColumn.TabStop = False
        Me.colart_code.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "art_code", "{0}")})
        Me.colart_code.Visible = True
        Me.colart_code.VisibleIndex = 4
        Me.colart_code.Width = 129
        '
        'colart_unite
        '
        Me.colart_unite.ColumnEdit = Me.RptLkpUnite
        Me.colart_unite.FieldName = "art_unite.aru_code"
        Me.colart_unite.Name = "colart_unite"
        Me.colart_unite.OptionsColumn.AllowEdit = False
        Me.colart_unite.OptionsColumn.AllowFocus = False
        Me.colart_unite.OptionsColumn.ReadOnly = True
        Me.colart_unite.OptionsColumn.TabStop = False
        Me.colart_unite.Visible = True
        Me.colart_unite.VisibleIndex = 7
        Me.colart_unite.Width = 142
        '
        'RptLkpUnite
        '
        Me.RptLkpUnite.AutoHeight = False
        Me.RptLkpUnite.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpUnite.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("aru_libelle", "Unité", 58, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkpUnite.DataSource = Me.XpCollUnite
        Me.RptLkpUnite.DisplayMember = "aru_libelle"
        Me.RptLkpUnite.Name = "RptLkpUnite"
        Me.RptLkpUnite.ValueMember = "aru_code"
        '
        'XpCollUnite
        '
        Me.XpCollUnite.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_UNITE)
        Me.XpCollUnite.Session = Me.UnitOfWork1
        '
        'colart_prixVente
        '
        Me.colart_prixVente.DisplayFormat.FormatString = "n2"
        Me.colart_prixVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_prixVente.FieldName = "art_prixVente"
        Me.colart_prixVente.Name = "colart_prixVente"
        Me.colart_prixVente.OptionsColumn.AllowEdit = False
        Me.colart_prixVente.OptionsColumn.AllowFocus = False
        Me.colart_prixVente.OptionsColumn.ReadOnly = True
        Me.colart_prixVente.OptionsColumn.TabStop = False
        Me.colart_prixVente.Visible = True
        Me.colart_prixVente.VisibleIndex = 9
        Me.colart_prixVente.Width = 125
        '
        'colart_type
        '
        Me.colart_type.FieldName = "art_type"
        Me.colart_type.Name = "colart_type"
        Me.colart_type.OptionsColumn.AllowEdit = False
        Me.colart_type.OptionsColumn.AllowFocus = False
        Me.colart_type.OptionsColumn.ReadOnly = True
        Me.colart_type.OptionsColumn.TabStop = False
        Me.colart_type.Visible = True
        Me.colart_type.VisibleIndex = 6
        Me.colart_type.Width = 152
        '
        'colart_prixAchat
        '
        Me.colart_prixAchat.DisplayFormat.FormatString = "n2"
        Me.colart_prixAchat.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_prixAchat.FieldName = "art_prixAchat"
        Me.colart_prixAchat.Name = "colart_prixAchat"
        Me.colart_prixAchat.OptionsColumn.AllowEdit = False
        Me.colart_prixAchat.OptionsColumn.AllowFocus = False
        Me.colart_prixAchat.OptionsColumn.ReadOnly = True
        Me.colart_prixAchat.OptionsColumn.TabStop = False
        Me.colart_prixAchat.Visible = True
        Me.colart_prixAchat.VisibleIndex = 8
        Me.colart_prixAchat.Width = 135
        '
        'colart_estAllergene
        '
        Me.colart_estAllergene.ColumnEdit = Me.RptCheckAllerg
        Me.colart_estAllergene.FieldName = "art_estAllergene"
        Me.colart_estAllergene.Name = "colart_estAllergene"
        Me.colart_estAllergene.OptionsColumn.AllowEdit = False
        Me.colart_estAllergene.OptionsColumn.AllowFocus = False
        Me.colart_estAllergene.OptionsColumn.ReadOnly = True
        Me.colart_estAllergene.OptionsColumn.TabStop = False
        Me.colart_estAllergene.Visible = True
        Me.colart_estAllergene.VisibleIndex = 1
        '
        'RptCheckAllerg
        '
        Me.RptCheckAllerg.AutoHeight = False
        Me.RptCheckAllerg.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.RptCheckAllerg.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RptCheckAllerg.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.White
        Me.RptCheckAllerg.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RptCheckAllerg.Name = "RptCheckAllerg"
        '
        'colart_isSupp
        '
        Me.colart_isSupp.ColumnEdit = Me.RptCheckSupp
        Me.colart_isSupp.FieldName = "art_isSupp"
        Me.colart_isSupp.Name = "colart_isSupp"
        Me.colart_isSupp.OptionsColumn.AllowEdit = False
        Me.colart_isSupp.OptionsColumn.AllowFocus = False
        Me.colart_isSupp.OptionsColumn.ReadOnly = True
        Me.colart_isSupp.OptionsColumn.TabStop = False
        '
        'RptCheckSupp
        '
        Me.RptCheckSupp.AutoHeight = False
        Me.RptCheckSupp.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.RptCheckSupp.DisplayValueChecked = "True"
        Me.RptCheckSupp.DisplayValueUnchecked = "False"
        Me.RptCheckSupp.Name = "RptCheckSupp"
        '
        'colart_prixVenteHT
        '
        Me.colart_prixVenteHT.FieldName = "art_prixVenteHT"
        Me.colart_prixVenteHT.Name = "colart_prixVenteHT"
        Me.colart_prixVenteHT.OptionsColumn.AllowEdit = False
        Me.colart_prixVenteHT.OptionsColumn.AllowFocus = False
        Me.colart_prixVenteHT.OptionsColumn.ReadOnly = True
        Me.colart_prixVenteHT.OptionsColumn.TabStop = False
        '
        'colart_marge
        '
        Me.colart_marge.FieldName = "art_marge"
        Me.colart_marge.Name = "colart_marge"
        Me.colart_marge.OptionsColumn.AllowEdit = False
        Me.colart_marge.OptionsColumn.AllowFocus = False
        Me.colart_marge.OptionsColumn.ReadOnly = True
        Me.colart_marge.OptionsColumn.TabStop = False
        '
        'colart_commentaire
        '
        Me.colart_commentaire.FieldName = "art_commentaire"
        Me.colart_commentaire.Name = "colart_commentaire"
        Me.colart_commentaire.OptionsColumn.AllowEdit = False
        Me.colart_commentaire.OptionsColumn.AllowFocus = False
        Me.colart_commentaire.OptionsColumn.ReadOnly = True
        Me.colart_commentaire.OptionsColumn.TabStop = False
        '
        'colart_publicationWeb
        '
        Me.colart_publicationWeb.ColumnEdit = Me.RptChckWeb
        Me.colart_publicationWeb.FieldName = "art_publicationWeb"
        Me.colart_publicationWeb.Name = "colart_publicationWeb"
        '
        'RptChckWeb
        '
        Me.RptChckWeb.AutoHeight = False
        Me.RptChckWeb.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.RptChckWeb.DisplayValueChecked = "True"
        Me.RptChckWeb.DisplayValueUnchecked = "False"
        Me.RptChckWeb.Name = "RptChckWeb"
        '
        'colart_dateModif
        '
        Me.colart_dateModif.ColumnEdit = Me.RptDate
        Me.colart_dateModif.FieldName = "art_dateModif"
        Me.colart_dateModif.Name = "colart_dateModif"
        Me.colart_dateModif.OptionsColumn.AllowEdit = False
        Me.colart_dateModif.OptionsColumn.AllowFocus = False
        Me.colart_dateModif.OptionsColumn.ReadOnly = True
        Me.colart_dateModif.OptionsColumn.TabStop = False
        '
        'RptDate
        '
        Me.RptDate.AutoHeight = False
        Me.RptDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.Mask.EditMask = "g"
        Me.RptDate.Mask.UseMaskAsDisplayFormat = True
        Me.RptDate.Name = "RptDate"
        '
        'colart_user
        '
        Me.colart_user.FieldName = "art_user"
        Me.colart_user.Name = "colart_user"
        Me.colart_user.OptionsColumn.AllowEdit = False
        Me.colart_user.OptionsColumn.AllowFocus = False
        Me.colart_user.OptionsColumn.ReadOnly = True
        Me.colart_user.OptionsColumn.TabStop = False
        '
        'colart_datePhoto
        '
        Me.colart_datePhoto.ColumnEdit = Me.RptDate
        Me.colart_datePhoto.FieldName = "art_datePhoto"
        Me.colart_datePhoto.Name = "colart_datePhoto"
        '
        'colart_prixVentePoidsTTC
        '
        Me.colart_prixVentePoidsTTC.FieldName = "art_prixVentePoidsTTC"
        Me.colart_prixVentePoidsTTC.Name = "colart_prixVentePoidsTTC"
        '
        'grdColAttributGroupe
        '
        Me.grdColAttributGroupe.Caption = "Attribut"
        Me.grdColAttributGroupe.FieldName = "atg_code.atg_nom"
        Me.grdColAttributGroupe.Name = "grdColAttributGroupe"
        Me.grdColAttributGroupe.Tag = "Attribut"
        '
        'grdColLab
        '
        Me.grdColLab.FieldName = "lab_code.lab_libelle"
        Me.grdColLab.Name = "grdColLab"
        '
        'colart_idPhotoWeb
        '
        Me.colart_idPhotoWeb.FieldName = "art_idPhotoWeb"
        Me.colart_idPhotoWeb.MinWidth = 21
        Me.colart_idPhotoWeb.Name = "colart_idPhotoWeb"
        '
        'colart_idWeb
        '
        Me.colart_idWeb.FieldName = "art_idWeb"
        Me.colart_idWeb.MinWidth = 21
        Me.colart_idWeb.Name = "colart_idWeb"
        '
        'colart_photo
        '
        Me.colart_photo.FieldName = "art_photo"
        Me.colart_photo.MinWidth = 21
        Me.colart_photo.Name = "colart_photo"
        '
        'colart_pcb
        '
        Me.colart_pcb.FieldName = "art_pcb"
        Me.colart_pcb.MinWidth = 21
        Me.colart_pcb.Name = "colart_pcb"
        Me.colart_pcb.Width = 81
        '
        'colart_ean13
        '
        Me.colart_ean13.FieldName = "art_ean13"
        Me.colart_ean13.MinWidth = 21
        Me.colart_ean13.Name = "colart_ean13"
        Me.colart_ean13.Width = 81
        '
        'colart_modeCalcul
        '
        Me.colart_modeCalcul.ColumnEdit = Me.RptCmbMode
        Me.colart_modeCalcul.FieldName = "art_modeCalcul"
        Me.colart_modeCalcul.Name = "colart_modeCalcul"
        '
        'RptCmbMode
        '
        Me.RptCmbMode.AutoHeight = False
        Me.RptCmbMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptCmbMode.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Calcul marge", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Calcul prix de vente", 2, -1)})
        Me.RptCmbMode.Name = "RptCmbMode"
        '
        'colart_NbPortion
        '
        Me.colart_NbPortion.FieldName = "art_NbPortion"
        Me.colart_NbPortion.Name = "colart_NbPortion"
        '
        'colart_tauxTVA
        '
        Me.colart_tauxTVA.DisplayFormat.FormatString = "p2"
        Me.colart_tauxTVA.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_tauxTVA.FieldName = "art_tauxTVA"
        Me.colart_tauxTVA.Name = "colart_tauxTVA"
        '
        'colart_tauxMarge
        '
        Me.colart_tauxMarge.DisplayFormat.FormatString = "P2"
        Me.colart_tauxMarge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_tauxMarge.FieldName = "art_tauxMarge"
        Me.colart_tauxMarge.Name = "colart_tauxMarge"
        '
        'RptLkpSsFamille
        '
        Me.RptLkpSsFamille.AutoHeight = False
        Me.RptLkpSsFamille.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpSsFamille.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sfm_designation", "sfm_designation", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkpSsFamille.DataSource = Me.XpCollSsFamille
        Me.RptLkpSsFamille.DisplayMember = "sfm_designation"
        Me.RptLkpSsFamille.Name = "RptLkpSsFamille"
        Me.RptLkpSsFamille.ValueMember = "sfm_code"
        '
        'XpCollSsFamille
        '
        Me.XpCollSsFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSsFamille.Session = Me.UnitOfWork1
        '
        'RptLkpFamille
        '
        Me.RptLkpFamille.AutoHeight = False
        Me.RptLkpFamille.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpFamille.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "Famille", 60, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkpFamille.DataSource = Me.XpCollFam
        Me.RptLkpFamille.DisplayMember = "fam_libelle"
        Me.RptLkpFamille.Name = "RptLkpFamille"
        Me.RptLkpFamille.ValueMember = "fam_code"
        '
        'XpCollFam
        '
        Me.XpCollFam.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFam.Session = Me.UnitOfWork1
        '
        'XpCollArtComp
        '
        Me.XpCollArtComp.CriteriaString = "[artc_code] = -1"
        Me.XpCollArtComp.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_COMPOSANT)
        Me.XpCollArtComp.Session = Me.UnitOfWork1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AutoSizeItems = True
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupp, Me.BarBtnRecodifier, Me.BarBtnMajTarifComposant, Me.BarBtnMajAllergene, Me.BarBtnEtiquette, Me.BarBtnExportExcel, Me.BarBtnFermer, Me.BarSubItemVues, Me.BarMultiSelect, Me.BarBtnImport, Me.BarCheckMiseSommeil, Me.BarSubEdition, Me.BarCompose, Me.BarBtnMajAttribut, Me.BarBtnTarifArticle})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 26
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEditMulti, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowMoreCommandsButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1228, 157)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAjouter.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupp
        '
        Me.BarBtnSupp.Caption = "Supprimer"
        Me.BarBtnSupp.Id = 2
        Me.BarBtnSupp.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnSupp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnSupp.Name = "BarBtnSupp"
        '
        'BarBtnRecodifier
        '
        Me.BarBtnRecodifier.Caption = "Recodifier Article"
        Me.BarBtnRecodifier.Id = 3
        Me.BarBtnRecodifier.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnRecodifier.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnRecodifier.Name = "BarBtnRecodifier"
        Me.BarBtnRecodifier.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnMajTarifComposant
        '
        Me.BarBtnMajTarifComposant.Caption = "Maj des tarifs composants"
        Me.BarBtnMajTarifComposant.Id = 6
        Me.BarBtnMajTarifComposant.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnMajTarifComposant.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnMajTarifComposant.Name = "BarBtnMajTarifComposant"
        Me.BarBtnMajTarifComposant.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnMajAllergene
        '
        Me.BarBtnMajAllergene.Caption = "Maj des allergènes"
        Me.BarBtnMajAllergene.Id = 7
        Me.BarBtnMajAllergene.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnMajAllergene.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnMajAllergene.Name = "BarBtnMajAllergene"
        Me.BarBtnMajAllergene.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnEtiquette
        '
        Me.BarBtnEtiquette.Caption = "Etiquettes"
        Me.BarBtnEtiquette.Id = 8
        Me.BarBtnEtiquette.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnEtiquette.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnEtiquette.Name = "BarBtnEtiquette"
        '
        'BarBtnExportExcel
        '
        Me.BarBtnExportExcel.Caption = "Export excel"
        Me.BarBtnExportExcel.Id = 9
        Me.BarBtnExportExcel.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExportExcel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExportExcel.Name = "BarBtnExportExcel"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Description = "Fermer"
        Me.BarBtnFermer.Id = 11
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarSubItemVues
        '
        Me.BarSubItemVues.Caption = "Vues"
        Me.BarSubItemVues.Id = 12
        Me.BarSubItemVues.ImageOptions.SvgImage = My.Resources.Resources.weekview
        Me.BarSubItemVues.Name = "BarSubItemVues"
        '
        'BarMultiSelect
        '
        Me.BarMultiSelect.Caption = "Multi selection"
        Me.BarMultiSelect.Edit = Me.RepositoryItemCheckEditMulti
        Me.BarMultiSelect.Id = 16
        Me.BarMultiSelect.Name = "BarMultiSelect"
        '
        'RepositoryItemCheckEditMulti
        '
        Me.RepositoryItemCheckEditMulti.AutoHeight = False
        Me.RepositoryItemCheckEditMulti.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.RepositoryItemCheckEditMulti.Name = "RepositoryItemCheckEditMulti"
        '
        'BarBtnImport
        '
        Me.BarBtnImport.Caption = "Import csv"
        Me.BarBtnImport.Id = 17
        Me.BarBtnImport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnImport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnImport.Name = "BarBtnImport"
        Me.BarBtnImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCheckMiseSommeil
        '
        Me.BarCheckMiseSommeil.Caption = "Voir les mises sommeil"
        Me.BarCheckMiseSommeil.Edit = Me.RepositoryItemCheckEdit2
        Me.BarCheckMiseSommeil.Id = 18
        Me.BarCheckMiseSommeil.Name = "BarCheckMiseSommeil"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'BarSubEdition
        '
        Me.BarSubEdition.Caption = "Editions"
        Me.BarSubEdition.Id = 19
        Me.BarSubEdition.ImageOptions.SvgImage = My.Resources.Resources.printlayoutview
        Me.BarSubEdition.Name = "BarSubEdition"
        '
        'BarCompose
        '
        Me.BarCompose.Caption = "Voir les articles composés"
        Me.BarCompose.Edit = Me.RepositoryItemCheckEdit3
        Me.BarCompose.Id = 23
        Me.BarCompose.Name = "BarCompose"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'BarBtnMajAttribut
        '
        Me.BarBtnMajAttribut.Caption = "Maj des attributs"
        Me.BarBtnMajAttribut.Id = 24
        Me.BarBtnMajAttribut.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnMajAttribut.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnMajAttribut.Name = "BarBtnMajAttribut"
        Me.BarBtnMajAttribut.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnTarifArticle
        '
        Me.BarBtnTarifArticle.Caption = "Import des tarifs"
        Me.BarBtnTarifArticle.Id = 25
        Me.BarBtnTarifArticle.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnTarifArticle.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnTarifArticle.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.BarBtnTarifArticle.Name = "BarBtnTarifArticle"
        Me.BarBtnTarifArticle.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup7, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup6, Me.RibbonGrpSelect})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Menu"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupp)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnRecodifier)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnMajAllergene)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnMajTarifComposant)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnMajAttribut)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnTarifArticle)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Traitements"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarBtnImport)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarBtnExportExcel)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Export"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnEtiquette)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubEdition)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Impression"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarSubItemVues)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Paramétrages"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        '
        'RibbonGrpSelect
        '
        Me.RibbonGrpSelect.AllowTextClipping = False
        Me.RibbonGrpSelect.ItemLinks.Add(Me.BarMultiSelect)
        Me.RibbonGrpSelect.ItemLinks.Add(Me.BarCheckMiseSommeil)
        Me.RibbonGrpSelect.ItemLinks.Add(Me.BarCompose)
        Me.RibbonGrpSelect.Name = "RibbonGrpSelect"
        Me.RibbonGrpSelect.Text = "Options"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 562)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1228, 22)
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'XtraOpenFileDialog1
        '
        Me.XtraOpenFileDialog1.FileName = "XtraOpenFileDialog1"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Paramètrage"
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
        'XpCollLabo
        '
        Me.XpCollLabo.ObjectType = GetType(ZenvaLin.ORDER.LABO)
        Me.XpCollLabo.Session = Me.UnitOfWork1
        '
        'XRUArticle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1228, 584)
        Me.Controls.Add(Me.GrdCtlArticle)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUArticle"
        Me.Ribbon = Me.RibbonControl1
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Liste des articles"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpUnite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollUnite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckAllerg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckSupp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChckWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCmbMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpSsFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSsFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtComp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditMulti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
