<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XAnalyseCommandes
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l’aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l’aide de l’éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XAnalyseCommandes))
        Dim StyleFormatConditionBase1 As DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition = New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition()
        Me.PivotGridQteDispo = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LkpClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LkpSite = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LabelSite = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtArticle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LkpSsFam = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollSousFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LkpFamille = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollFamille = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SplActualiser = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.SplExportExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.PivotGridLignes = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.XpCollLignes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PivotDateLivraison = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldartcodeartlibelle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolquantite = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddolqtepoids = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoesitesitlibelle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFamille = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridSSFamille = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridQteEntree = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoeheurelivraison = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoetiersclifacintitule = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddoecodedoecloture = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtArticle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpSsFam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpFamille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PivotGridLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PivotGridQteDispo
        '
        Me.PivotGridQteDispo.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridQteDispo.AreaIndex = 1
        Me.PivotGridQteDispo.CellFormat.FormatString = "n2"
        Me.PivotGridQteDispo.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteDispo.FieldName = "art_code.art_quantiteDispo"
        Me.PivotGridQteDispo.Name = "PivotGridQteDispo"
        Me.PivotGridQteDispo.ValueFormat.FormatString = "n2"
        Me.PivotGridQteDispo.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteDispo.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1145, 132)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LkpClient)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LkpSite)
        Me.GroupControl1.Controls.Add(Me.LabelSite)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.TxtArticle)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LkpSsFam)
        Me.GroupControl1.Controls.Add(Me.LkpFamille)
        Me.GroupControl1.Controls.Add(Me.SplActualiser)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.DateEdit2)
        Me.GroupControl1.Controls.Add(Me.DateEdit1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1141, 128)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Critères"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(15, 24)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(127, 13)
        Me.LabelControl7.TabIndex = 15
        Me.LabelControl7.Text = "PERIODE DE LIVRAISON : "
        '
        'LkpClient
        '
        Me.LkpClient.Location = New System.Drawing.Point(193, 43)
        Me.LkpClient.Name = "LkpClient"
        Me.LkpClient.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.LkpClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_code", "code", 10, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpClient.Properties.DataSource = Me.XpCollClient
        Me.LkpClient.Properties.DisplayMember = "cli_facintitule"
        Me.LkpClient.Properties.DropDownRows = 20
        Me.LkpClient.Properties.NullText = "-"
        Me.LkpClient.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.LkpClient.Properties.PopupFormMinSize = New System.Drawing.Size(300, 0)
        Me.LkpClient.Properties.ValueMember = "cli_code"
        Me.LkpClient.Size = New System.Drawing.Size(177, 20)
        Me.LkpClient.TabIndex = 14
        '
        'XpCollClient
        '
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(193, 24)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 13
        Me.LabelControl6.Text = "CLIENT :"
        '
        'LkpSite
        '
        Me.LkpSite.Location = New System.Drawing.Point(614, 43)
        Me.LkpSite.Name = "LkpSite"
        Me.LkpSite.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSite.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "Site", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpSite.Properties.DataSource = Me.XpCollSite
        Me.LkpSite.Properties.DisplayMember = "sit_libelle"
        Me.LkpSite.Properties.NullText = "-"
        Me.LkpSite.Properties.ShowFooter = False
        Me.LkpSite.Properties.ShowHeader = False
        Me.LkpSite.Properties.ValueMember = "sit_code"
        Me.LkpSite.Size = New System.Drawing.Size(139, 20)
        Me.LkpSite.TabIndex = 12
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'LabelSite
        '
        Me.LabelSite.Location = New System.Drawing.Point(614, 24)
        Me.LabelSite.Name = "LabelSite"
        Me.LabelSite.Size = New System.Drawing.Size(29, 13)
        Me.LabelSite.TabIndex = 11
        Me.LabelSite.Text = "SITE :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(193, 72)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "ARTICLE CONTIENT :"
        '
        'TxtArticle
        '
        Me.TxtArticle.Location = New System.Drawing.Point(193, 86)
        Me.TxtArticle.Name = "TxtArticle"
        Me.TxtArticle.Size = New System.Drawing.Size(177, 20)
        Me.TxtArticle.TabIndex = 9
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(387, 72)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "SOUS-FAMILLE"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(387, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "FAMILLE :"
        '
        'LkpSsFam
        '
        Me.LkpSsFam.Location = New System.Drawing.Point(387, 86)
        Me.LkpSsFam.Name = "LkpSsFam"
        Me.LkpSsFam.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.LkpSsFam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSsFam.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sfm_designation", "Sous-Famille", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpSsFam.Properties.DataSource = Me.XpCollSousFam
        Me.LkpSsFam.Properties.DisplayMember = "sfm_designation"
        Me.LkpSsFam.Properties.NullText = "-"
        Me.LkpSsFam.Properties.ValueMember = "sfm_code"
        Me.LkpSsFam.Size = New System.Drawing.Size(196, 20)
        Me.LkpSsFam.TabIndex = 6
        '
        'XpCollSousFam
        '
        Me.XpCollSousFam.CriteriaString = "[sfm_code] = -1"
        Me.XpCollSousFam.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSousFam.Session = Me.UnitOfWork1
        Me.XpCollSousFam.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[sfm_designation]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'LkpFamille
        '
        Me.LkpFamille.Location = New System.Drawing.Point(387, 43)
        Me.LkpFamille.Name = "LkpFamille"
        Me.LkpFamille.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.LkpFamille.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpFamille.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "Famille", 60, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpFamille.Properties.DataSource = Me.XpCollFamille
        Me.LkpFamille.Properties.DisplayMember = "fam_libelle"
        Me.LkpFamille.Properties.NullText = "-"
        Me.LkpFamille.Properties.ValueMember = "fam_code"
        Me.LkpFamille.Size = New System.Drawing.Size(196, 20)
        Me.LkpFamille.TabIndex = 5
        '
        'XpCollFamille
        '
        Me.XpCollFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFamille.Session = Me.UnitOfWork1
        Me.XpCollFamille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[fam_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'SplActualiser
        '
        Me.SplActualiser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplActualiser.ImageOptions.Image = CType(resources.GetObject("SplActualiser.ImageOptions.Image"), System.Drawing.Image)
        Me.SplActualiser.Location = New System.Drawing.Point(1015, 43)
        Me.SplActualiser.Name = "SplActualiser"
        Me.SplActualiser.Size = New System.Drawing.Size(114, 43)
        Me.SplActualiser.TabIndex = 4
        Me.SplActualiser.Text = "Actualiser"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 89)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(13, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Au"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 47)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(13, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Du"
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(49, 86)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.Mask.EditMask = "g"
        Me.DateEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateEdit2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit2.Size = New System.Drawing.Size(121, 20)
        Me.DateEdit2.TabIndex = 1
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(49, 44)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.Mask.EditMask = "g"
        Me.DateEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit1.Size = New System.Drawing.Size(121, 20)
        Me.DateEdit1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplQuitter)
        Me.PanelControl2.Controls.Add(Me.SplExportExcel)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 311)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1145, 59)
        Me.PanelControl2.TabIndex = 1
        '
        'SplQuitter
        '
        Me.SplQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplQuitter.ImageOptions.Image = CType(resources.GetObject("SplQuitter.ImageOptions.Image"), System.Drawing.Image)
        Me.SplQuitter.Location = New System.Drawing.Point(1009, 14)
        Me.SplQuitter.Name = "SplQuitter"
        Me.SplQuitter.Size = New System.Drawing.Size(124, 33)
        Me.SplQuitter.TabIndex = 5
        Me.SplQuitter.Text = "&Fermer"
        '
        'SplExportExcel
        '
        Me.SplExportExcel.ImageOptions.Image = CType(resources.GetObject("SplExportExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.SplExportExcel.Location = New System.Drawing.Point(18, 14)
        Me.SplExportExcel.Name = "SplExportExcel"
        Me.SplExportExcel.Size = New System.Drawing.Size(142, 35)
        Me.SplExportExcel.TabIndex = 2
        Me.SplExportExcel.Text = "Export Excel"
        '
        'PivotGridLignes
        '
        Me.PivotGridLignes.DataSource = Me.XpCollLignes
        Me.PivotGridLignes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridLignes.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotDateLivraison, Me.fieldartcodeartlibelle, Me.fielddolquantite, Me.fielddolqtepoids, Me.fielddoecodedoesitesitlibelle, Me.PivotGridFamille, Me.PivotGridSSFamille, Me.PivotGridQteDispo, Me.PivotGridQteEntree, Me.fielddoecodedoeheurelivraison, Me.fielddoecodedoetiersclifacintitule, Me.fielddoecodedoecloture})
        StyleFormatConditionBase1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatConditionBase1.Appearance.Options.UseForeColor = True
        StyleFormatConditionBase1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatConditionBase1.Expression = "[art_code.art_quantiteDispo]<0"
        StyleFormatConditionBase1.Field = Me.PivotGridQteDispo
        StyleFormatConditionBase1.FieldName = "PivotGridQteDispo"
        Me.PivotGridLignes.FormatConditions.AddRange(New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition() {StyleFormatConditionBase1})
        Me.PivotGridLignes.Location = New System.Drawing.Point(0, 132)
        Me.PivotGridLignes.Name = "PivotGridLignes"
        Me.PivotGridLignes.OptionsView.ShowRowGrandTotalHeader = False
        Me.PivotGridLignes.OptionsView.ShowRowGrandTotals = False
        Me.PivotGridLignes.OptionsView.ShowRowTotals = False
        Me.PivotGridLignes.Size = New System.Drawing.Size(1145, 179)
        Me.PivotGridLignes.TabIndex = 2
        '
        'XpCollLignes
        '
        Me.XpCollLignes.CriteriaString = "[dol_code] = -1"
        Me.XpCollLignes.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLignes.Session = Me.UnitOfWork1
        '
        'PivotDateLivraison
        '
        Me.PivotDateLivraison.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotDateLivraison.AreaIndex = 0
        Me.PivotDateLivraison.CellFormat.FormatString = "d"
        Me.PivotDateLivraison.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PivotDateLivraison.FieldName = "doe_code.doe_datelivraison"
        Me.PivotDateLivraison.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.[Date]
        Me.PivotDateLivraison.Name = "PivotDateLivraison"
        Me.PivotDateLivraison.UnboundFieldName = "PivotDateLivraison"
        Me.PivotDateLivraison.ValueFormat.FormatString = "d"
        Me.PivotDateLivraison.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'fieldartcodeartlibelle
        '
        Me.fieldartcodeartlibelle.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldartcodeartlibelle.AreaIndex = 0
        Me.fieldartcodeartlibelle.FieldName = "art_code.art_libelle"
        Me.fieldartcodeartlibelle.Name = "fieldartcodeartlibelle"
        Me.fieldartcodeartlibelle.Width = 274
        '
        'fielddolquantite
        '
        Me.fielddolquantite.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fielddolquantite.AreaIndex = 0
        Me.fielddolquantite.CellFormat.FormatString = "n2"
        Me.fielddolquantite.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolquantite.FieldName = "dol_quantite"
        Me.fielddolquantite.Name = "fielddolquantite"
        Me.fielddolquantite.TotalValueFormat.FormatString = "n2"
        Me.fielddolquantite.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolquantite.ValueFormat.FormatString = "n2"
        Me.fielddolquantite.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'fielddolqtepoids
        '
        Me.fielddolqtepoids.AreaIndex = 0
        Me.fielddolqtepoids.CellFormat.FormatString = "n3"
        Me.fielddolqtepoids.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fielddolqtepoids.FieldName = "dol_qtepoids"
        Me.fielddolqtepoids.Name = "fielddolqtepoids"
        Me.fielddolqtepoids.ValueFormat.FormatString = "n2"
        Me.fielddolqtepoids.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'fielddoecodedoesitesitlibelle
        '
        Me.fielddoecodedoesitesitlibelle.AreaIndex = 3
        Me.fielddoecodedoesitesitlibelle.FieldName = "doe_code.doe_site.sit_libelle"
        Me.fielddoecodedoesitesitlibelle.Name = "fielddoecodedoesitesitlibelle"
        '
        'PivotGridFamille
        '
        Me.PivotGridFamille.AreaIndex = 1
        Me.PivotGridFamille.FieldName = "art_code.fam_code.fam_libelle"
        Me.PivotGridFamille.Name = "PivotGridFamille"
        '
        'PivotGridSSFamille
        '
        Me.PivotGridSSFamille.AreaIndex = 2
        Me.PivotGridSSFamille.FieldName = "art_code.sfm_code.sfm_designation"
        Me.PivotGridSSFamille.Name = "PivotGridSSFamille"
        '
        'PivotGridQteEntree
        '
        Me.PivotGridQteEntree.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridQteEntree.AreaIndex = 1
        Me.PivotGridQteEntree.Caption = "QteEntree"
        Me.PivotGridQteEntree.CellFormat.FormatString = "n2"
        Me.PivotGridQteEntree.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteEntree.FieldName = "art_code.art_quantiteAppro"
        Me.PivotGridQteEntree.Name = "PivotGridQteEntree"
        Me.PivotGridQteEntree.ValueFormat.FormatString = "n2"
        Me.PivotGridQteEntree.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridQteEntree.Visible = False
        '
        'fielddoecodedoeheurelivraison
        '
        Me.fielddoecodedoeheurelivraison.AreaIndex = 4
        Me.fielddoecodedoeheurelivraison.CellFormat.FormatString = "t"
        Me.fielddoecodedoeheurelivraison.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.fielddoecodedoeheurelivraison.FieldName = "doe_code.doe_heurelivraison"
        Me.fielddoecodedoeheurelivraison.Name = "fielddoecodedoeheurelivraison"
        Me.fielddoecodedoeheurelivraison.ValueFormat.FormatString = "t"
        Me.fielddoecodedoeheurelivraison.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'fielddoecodedoetiersclifacintitule
        '
        Me.fielddoecodedoetiersclifacintitule.AreaIndex = 5
        Me.fielddoecodedoetiersclifacintitule.FieldName = "doe_code.doe_tiers.cli_facintitule"
        Me.fielddoecodedoetiersclifacintitule.Name = "fielddoecodedoetiersclifacintitule"
        '
        'fielddoecodedoecloture
        '
        Me.fielddoecodedoecloture.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fielddoecodedoecloture.AreaIndex = 1
        Me.fielddoecodedoecloture.FieldName = "doe_code.doe_cloture"
        Me.fielddoecodedoecloture.Name = "fielddoecodedoecloture"
        Me.fielddoecodedoecloture.Visible = False
        '
        'XAnalyseCommandes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1145, 370)
        Me.Controls.Add(Me.PivotGridLignes)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XAnalyseCommandes"
        Me.Text = "Analyse des commandes"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtArticle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpSsFam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpFamille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PivotGridLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLignes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PivotGridLignes As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollLignes As DevExpress.Xpo.XPCollection
    Friend WithEvents PivotDateLivraison As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldartcodeartlibelle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddolquantite As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SplActualiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LkpSsFam As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LkpFamille As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents XpCollFamille As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSousFam As DevExpress.Xpo.XPCollection
    Friend WithEvents PivotGridFamille As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridSSFamille As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents SplExportExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtArticle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PivotGridQteDispo As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddolqtepoids As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridQteEntree As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents LkpSite As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
    Friend WithEvents LabelSite As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fielddoecodedoesitesitlibelle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents LkpClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fielddoecodedoeheurelivraison As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddoecodedoetiersclifacintitule As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddoecodedoecloture As DevExpress.XtraPivotGrid.PivotGridField
End Class
