<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUCalculMarge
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim PivotGridStyleFormatCondition1 As DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition = New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition()
        Me.XpCollZtmpCalculMarge = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDateDeb = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarDateFin = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarBtnActualiser = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCompose = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.BarSite = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PivotGridMarges = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.fieldartcodeartcode = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldartcodeartlibelle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldNbreVenteMois = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldPourcentageVente = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldMargeBrut = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldContribMarg = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldCAHT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddateDebut = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddateFin = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldsitesitlibelle = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fielddateLiv = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldartcodeartprixVente = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprixVenteHT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldartcodearttotaltheoApresPerteHT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldartcodeartmarge = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldcoeffMulti = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldcoutMatiere = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldFT = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldstar = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldpvTTCnecessaire = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldpxRevientHTarespecter = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldReducpxRevient = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.CoutMatierePourc = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.BarLkpSite = New DevExpress.XtraBars.BarEditItem()
        CType(Me.XpCollZtmpCalculMarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGridMarges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollZtmpCalculMarge
        '
        Me.XpCollZtmpCalculMarge.CriteriaString = "[ztmp_code] = -1"
        Me.XpCollZtmpCalculMarge.ObjectType = GetType(ZenvaLin.ORDER.ZTMP_CALCULMARGE)
        Me.XpCollZtmpCalculMarge.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AutoSizeItems = True
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarDateDeb, Me.BarDateFin, Me.BarBtnActualiser, Me.BarCompose, Me.BarBtnExport, Me.BarSubParam, Me.BarSite})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 10
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEdit1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1273, 118)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarDateDeb
        '
        Me.BarDateDeb.Caption = "Du"
        Me.BarDateDeb.Edit = Me.RepositoryItemDateEdit1
        Me.BarDateDeb.EditWidth = 150
        Me.BarDateDeb.Id = 2
        Me.BarDateDeb.Name = "BarDateDeb"
        Me.BarDateDeb.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RepositoryItemDateEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'BarDateFin
        '
        Me.BarDateFin.Caption = "Au"
        Me.BarDateFin.Edit = Me.RepositoryItemDateEdit2
        Me.BarDateFin.EditWidth = 150
        Me.BarDateFin.Id = 3
        Me.BarDateFin.Name = "BarDateFin"
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RepositoryItemDateEdit2.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'BarBtnActualiser
        '
        Me.BarBtnActualiser.Caption = "Actualiser"
        Me.BarBtnActualiser.Id = 4
        Me.BarBtnActualiser.ImageOptions.SvgImage = My.Resources.Resources.changeview
        Me.BarBtnActualiser.Name = "BarBtnActualiser"
        '
        'BarCompose
        '
        Me.BarCompose.Caption = "Afficher uniquement les composés"
        Me.BarCompose.Edit = Me.RepositoryItemCheckEdit1
        Me.BarCompose.Id = 5
        Me.BarCompose.Name = "BarCompose"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 6
        Me.BarBtnExport.ImageOptions.SvgImage = My.Resources.Resources.export
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 8
        Me.BarSubParam.ImageOptions.SvgImage = My.Resources.Resources.weekview
        Me.BarSubParam.Name = "BarSubParam"
        '
        'BarSite
        '
        Me.BarSite.Caption = "Site"
        Me.BarSite.Edit = Me.RepositoryItemLookUpEdit1
        Me.BarSite.EditWidth = 200
        Me.BarSite.Id = 9
        Me.BarSite.Name = "BarSite"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = My.Resources.Resources.removedataitems
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "RAZ", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "Site", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.Default)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.XpCollSite
        Me.RepositoryItemLookUpEdit1.DisplayMember = "sit_libelle"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = "-"
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ValueMember = "sit_code"
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup2, Me.RibbonPageGroup4, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarDateDeb)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarDateFin)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Période"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Export"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarSubParam)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Paramétrages"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarCompose)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarSite)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Filtres"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnActualiser)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Actions"
        '
        'PivotGridMarges
        '
        Me.PivotGridMarges.DataSource = Me.XpCollZtmpCalculMarge
        Me.PivotGridMarges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridMarges.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldartcodeartcode, Me.fieldartcodeartlibelle, Me.fieldNbreVenteMois, Me.fieldPourcentageVente, Me.fieldMargeBrut, Me.fieldContribMarg, Me.fieldCAHT, Me.fielddateDebut, Me.fielddateFin, Me.fieldsitesitlibelle, Me.fielddateLiv, Me.fieldartcodeartprixVente, Me.fieldprixVenteHT, Me.fieldartcodearttotaltheoApresPerteHT, Me.fieldartcodeartmarge, Me.fieldcoeffMulti, Me.fieldcoutMatiere, Me.fieldFT, Me.fieldstar, Me.fieldpvTTCnecessaire, Me.fieldpxRevientHTarespecter, Me.fieldReducpxRevient, Me.CoutMatierePourc})
        PivotGridStyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        PivotGridStyleFormatCondition1.Appearance.Options.UseForeColor = True
        PivotGridStyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        PivotGridStyleFormatCondition1.Expression = "[art_code.art_quantiteDispo]<0"
        PivotGridStyleFormatCondition1.FieldName = ""
        Me.PivotGridMarges.FormatConditions.AddRange(New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition() {PivotGridStyleFormatCondition1})
        Me.PivotGridMarges.Location = New System.Drawing.Point(0, 118)
        Me.PivotGridMarges.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PivotGridMarges.Name = "PivotGridMarges"
        Me.PivotGridMarges.OptionsView.ShowRowGrandTotalHeader = False
        Me.PivotGridMarges.OptionsView.ShowRowTotals = False
        Me.PivotGridMarges.Size = New System.Drawing.Size(1273, 420)
        Me.PivotGridMarges.TabIndex = 3
        '
        'fieldartcodeartcode
        '
        Me.fieldartcodeartcode.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldartcodeartcode.AreaIndex = 0
        Me.fieldartcodeartcode.FieldName = "art_code.art_code"
        Me.fieldartcodeartcode.MinWidth = 23
        Me.fieldartcodeartcode.Name = "fieldartcodeartcode"
        Me.fieldartcodeartcode.Width = 160
        '
        'fieldartcodeartlibelle
        '
        Me.fieldartcodeartlibelle.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldartcodeartlibelle.AreaIndex = 1
        Me.fieldartcodeartlibelle.FieldName = "art_code.art_libelle"
        Me.fieldartcodeartlibelle.MinWidth = 23
        Me.fieldartcodeartlibelle.Name = "fieldartcodeartlibelle"
        Me.fieldartcodeartlibelle.Width = 175
        '
        'fieldNbreVenteMois
        '
        Me.fieldNbreVenteMois.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldNbreVenteMois.AreaIndex = 0
        Me.fieldNbreVenteMois.CellFormat.FormatString = "n0"
        Me.fieldNbreVenteMois.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldNbreVenteMois.FieldName = "NbreVenteMois"
        Me.fieldNbreVenteMois.MinWidth = 23
        Me.fieldNbreVenteMois.Name = "fieldNbreVenteMois"
        Me.fieldNbreVenteMois.TotalCellFormat.FormatString = "n0"
        Me.fieldNbreVenteMois.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldNbreVenteMois.TotalValueFormat.FormatString = "n0"
        Me.fieldNbreVenteMois.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldNbreVenteMois.ValueFormat.FormatString = "n0"
        Me.fieldNbreVenteMois.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldNbreVenteMois.Width = 117
        '
        'fieldPourcentageVente
        '
        Me.fieldPourcentageVente.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldPourcentageVente.AreaIndex = 1
        Me.fieldPourcentageVente.CellFormat.FormatString = "p2"
        Me.fieldPourcentageVente.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldPourcentageVente.FieldName = "PourcentageVente"
        Me.fieldPourcentageVente.MinWidth = 23
        Me.fieldPourcentageVente.Name = "fieldPourcentageVente"
        Me.fieldPourcentageVente.TotalCellFormat.FormatString = "p2"
        Me.fieldPourcentageVente.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldPourcentageVente.TotalValueFormat.FormatString = "p2"
        Me.fieldPourcentageVente.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldPourcentageVente.ValueFormat.FormatString = "p2"
        Me.fieldPourcentageVente.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldPourcentageVente.Width = 117
        '
        'fieldMargeBrut
        '
        Me.fieldMargeBrut.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldMargeBrut.AreaIndex = 2
        Me.fieldMargeBrut.FieldName = "MargeBrut"
        Me.fieldMargeBrut.MinWidth = 23
        Me.fieldMargeBrut.Name = "fieldMargeBrut"
        Me.fieldMargeBrut.Width = 117
        '
        'fieldContribMarg
        '
        Me.fieldContribMarg.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldContribMarg.AreaIndex = 3
        Me.fieldContribMarg.CellFormat.FormatString = "p2"
        Me.fieldContribMarg.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldContribMarg.FieldName = "ContribMarg"
        Me.fieldContribMarg.MinWidth = 23
        Me.fieldContribMarg.Name = "fieldContribMarg"
        Me.fieldContribMarg.TotalCellFormat.FormatString = "p2"
        Me.fieldContribMarg.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldContribMarg.TotalValueFormat.FormatString = "p2"
        Me.fieldContribMarg.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldContribMarg.ValueFormat.FormatString = "p2"
        Me.fieldContribMarg.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldContribMarg.Width = 117
        '
        'fieldCAHT
        '
        Me.fieldCAHT.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldCAHT.AreaIndex = 4
        Me.fieldCAHT.FieldName = "CA_HT"
        Me.fieldCAHT.MinWidth = 23
        Me.fieldCAHT.Name = "fieldCAHT"
        Me.fieldCAHT.Width = 117
        '
        'fielddateDebut
        '
        Me.fielddateDebut.AreaIndex = 1
        Me.fielddateDebut.FieldName = "dateDebut"
        Me.fielddateDebut.MinWidth = 23
        Me.fielddateDebut.Name = "fielddateDebut"
        Me.fielddateDebut.Width = 117
        '
        'fielddateFin
        '
        Me.fielddateFin.AreaIndex = 0
        Me.fielddateFin.FieldName = "dateFin"
        Me.fielddateFin.MinWidth = 23
        Me.fielddateFin.Name = "fielddateFin"
        Me.fielddateFin.Width = 117
        '
        'fieldsitesitlibelle
        '
        Me.fieldsitesitlibelle.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldsitesitlibelle.AreaIndex = 0
        Me.fieldsitesitlibelle.FieldName = "site.sit_libelle"
        Me.fieldsitesitlibelle.MinWidth = 23
        Me.fieldsitesitlibelle.Name = "fieldsitesitlibelle"
        Me.fieldsitesitlibelle.Width = 117
        '
        'fielddateLiv
        '
        Me.fielddateLiv.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fielddateLiv.AreaIndex = 1
        Me.fielddateLiv.FieldName = "dateLiv"
        Me.fielddateLiv.MinWidth = 23
        Me.fielddateLiv.Name = "fielddateLiv"
        Me.fielddateLiv.Width = 117
        '
        'fieldartcodeartprixVente
        '
        Me.fieldartcodeartprixVente.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldartcodeartprixVente.AreaIndex = 2
        Me.fieldartcodeartprixVente.CellFormat.FormatString = "n2"
        Me.fieldartcodeartprixVente.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartprixVente.FieldName = "art_code.art_prixVente"
        Me.fieldartcodeartprixVente.MinWidth = 23
        Me.fieldartcodeartprixVente.Name = "fieldartcodeartprixVente"
        Me.fieldartcodeartprixVente.TotalCellFormat.FormatString = "n2"
        Me.fieldartcodeartprixVente.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartprixVente.TotalValueFormat.FormatString = "n2"
        Me.fieldartcodeartprixVente.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartprixVente.ValueFormat.FormatString = "n2"
        Me.fieldartcodeartprixVente.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartprixVente.Visible = False
        Me.fieldartcodeartprixVente.Width = 117
        '
        'fieldprixVenteHT
        '
        Me.fieldprixVenteHT.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldprixVenteHT.AreaIndex = 1
        Me.fieldprixVenteHT.CellFormat.FormatString = "n2"
        Me.fieldprixVenteHT.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldprixVenteHT.FieldName = "prixVenteHT"
        Me.fieldprixVenteHT.MinWidth = 23
        Me.fieldprixVenteHT.Name = "fieldprixVenteHT"
        Me.fieldprixVenteHT.TotalCellFormat.FormatString = "n2"
        Me.fieldprixVenteHT.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldprixVenteHT.TotalValueFormat.FormatString = "n2"
        Me.fieldprixVenteHT.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldprixVenteHT.ValueFormat.FormatString = "n2"
        Me.fieldprixVenteHT.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldprixVenteHT.Visible = False
        Me.fieldprixVenteHT.Width = 117
        '
        'fieldartcodearttotaltheoApresPerteHT
        '
        Me.fieldartcodearttotaltheoApresPerteHT.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldartcodearttotaltheoApresPerteHT.AreaIndex = 1
        Me.fieldartcodearttotaltheoApresPerteHT.Caption = "Prix de revient HT"
        Me.fieldartcodearttotaltheoApresPerteHT.CellFormat.FormatString = "n2"
        Me.fieldartcodearttotaltheoApresPerteHT.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodearttotaltheoApresPerteHT.FieldName = "art_code.art_totaltheoApresPerteHT"
        Me.fieldartcodearttotaltheoApresPerteHT.MinWidth = 23
        Me.fieldartcodearttotaltheoApresPerteHT.Name = "fieldartcodearttotaltheoApresPerteHT"
        Me.fieldartcodearttotaltheoApresPerteHT.TotalCellFormat.FormatString = "n2"
        Me.fieldartcodearttotaltheoApresPerteHT.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodearttotaltheoApresPerteHT.TotalValueFormat.FormatString = "n2"
        Me.fieldartcodearttotaltheoApresPerteHT.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodearttotaltheoApresPerteHT.ValueFormat.FormatString = "n2"
        Me.fieldartcodearttotaltheoApresPerteHT.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodearttotaltheoApresPerteHT.Visible = False
        Me.fieldartcodearttotaltheoApresPerteHT.Width = 117
        '
        'fieldartcodeartmarge
        '
        Me.fieldartcodeartmarge.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldartcodeartmarge.AreaIndex = 1
        Me.fieldartcodeartmarge.CellFormat.FormatString = "n2"
        Me.fieldartcodeartmarge.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartmarge.FieldName = "art_code.art_marge"
        Me.fieldartcodeartmarge.MinWidth = 23
        Me.fieldartcodeartmarge.Name = "fieldartcodeartmarge"
        Me.fieldartcodeartmarge.TotalCellFormat.FormatString = "n2"
        Me.fieldartcodeartmarge.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartmarge.TotalValueFormat.FormatString = "n2"
        Me.fieldartcodeartmarge.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartmarge.ValueFormat.FormatString = "n2"
        Me.fieldartcodeartmarge.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldartcodeartmarge.Visible = False
        Me.fieldartcodeartmarge.Width = 117
        '
        'fieldcoeffMulti
        '
        Me.fieldcoeffMulti.AreaIndex = 0
        Me.fieldcoeffMulti.CellFormat.FormatString = "n2"
        Me.fieldcoeffMulti.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoeffMulti.FieldName = "coeffMulti"
        Me.fieldcoeffMulti.MinWidth = 23
        Me.fieldcoeffMulti.Name = "fieldcoeffMulti"
        Me.fieldcoeffMulti.TotalCellFormat.FormatString = "n2"
        Me.fieldcoeffMulti.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoeffMulti.TotalValueFormat.FormatString = "n2"
        Me.fieldcoeffMulti.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoeffMulti.ValueFormat.FormatString = "n2"
        Me.fieldcoeffMulti.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoeffMulti.Visible = False
        Me.fieldcoeffMulti.Width = 117
        '
        'fieldcoutMatiere
        '
        Me.fieldcoutMatiere.AreaIndex = 1
        Me.fieldcoutMatiere.CellFormat.FormatString = "p2"
        Me.fieldcoutMatiere.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoutMatiere.FieldName = "coutMatiere"
        Me.fieldcoutMatiere.MinWidth = 23
        Me.fieldcoutMatiere.Name = "fieldcoutMatiere"
        Me.fieldcoutMatiere.TotalCellFormat.FormatString = "p2"
        Me.fieldcoutMatiere.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoutMatiere.TotalValueFormat.FormatString = "p2"
        Me.fieldcoutMatiere.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoutMatiere.ValueFormat.FormatString = "p2"
        Me.fieldcoutMatiere.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldcoutMatiere.Visible = False
        Me.fieldcoutMatiere.Width = 117
        '
        'fieldFT
        '
        Me.fieldFT.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldFT.AreaIndex = 1
        Me.fieldFT.CellFormat.FormatString = "p2"
        Me.fieldFT.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldFT.FieldName = "FT"
        Me.fieldFT.MinWidth = 23
        Me.fieldFT.Name = "fieldFT"
        Me.fieldFT.TotalCellFormat.FormatString = "p2"
        Me.fieldFT.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldFT.TotalValueFormat.FormatString = "p2"
        Me.fieldFT.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldFT.ValueFormat.FormatString = "p2"
        Me.fieldFT.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldFT.Visible = False
        Me.fieldFT.Width = 117
        '
        'fieldstar
        '
        Me.fieldstar.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldstar.AreaIndex = 1
        Me.fieldstar.CellFormat.FormatString = "p2"
        Me.fieldstar.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldstar.FieldName = "star"
        Me.fieldstar.MinWidth = 23
        Me.fieldstar.Name = "fieldstar"
        Me.fieldstar.TotalCellFormat.FormatString = "p2"
        Me.fieldstar.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldstar.TotalValueFormat.FormatString = "p2"
        Me.fieldstar.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldstar.ValueFormat.FormatString = "p2"
        Me.fieldstar.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldstar.Visible = False
        Me.fieldstar.Width = 117
        '
        'fieldpvTTCnecessaire
        '
        Me.fieldpvTTCnecessaire.AreaIndex = 4
        Me.fieldpvTTCnecessaire.CellFormat.FormatString = "n2"
        Me.fieldpvTTCnecessaire.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpvTTCnecessaire.FieldName = "pvTTC_necessaire"
        Me.fieldpvTTCnecessaire.MinWidth = 23
        Me.fieldpvTTCnecessaire.Name = "fieldpvTTCnecessaire"
        Me.fieldpvTTCnecessaire.TotalCellFormat.FormatString = "n2"
        Me.fieldpvTTCnecessaire.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpvTTCnecessaire.TotalValueFormat.FormatString = "n2"
        Me.fieldpvTTCnecessaire.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpvTTCnecessaire.ValueFormat.FormatString = "n2"
        Me.fieldpvTTCnecessaire.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpvTTCnecessaire.Visible = False
        Me.fieldpvTTCnecessaire.Width = 117
        '
        'fieldpxRevientHTarespecter
        '
        Me.fieldpxRevientHTarespecter.AreaIndex = 5
        Me.fieldpxRevientHTarespecter.CellFormat.FormatString = "n2"
        Me.fieldpxRevientHTarespecter.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpxRevientHTarespecter.FieldName = "pxRevientHT_arespecter"
        Me.fieldpxRevientHTarespecter.MinWidth = 23
        Me.fieldpxRevientHTarespecter.Name = "fieldpxRevientHTarespecter"
        Me.fieldpxRevientHTarespecter.TotalCellFormat.FormatString = "n2"
        Me.fieldpxRevientHTarespecter.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpxRevientHTarespecter.TotalValueFormat.FormatString = "n2"
        Me.fieldpxRevientHTarespecter.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpxRevientHTarespecter.ValueFormat.FormatString = "n2"
        Me.fieldpxRevientHTarespecter.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldpxRevientHTarespecter.Visible = False
        Me.fieldpxRevientHTarespecter.Width = 117
        '
        'fieldReducpxRevient
        '
        Me.fieldReducpxRevient.AreaIndex = 6
        Me.fieldReducpxRevient.CellFormat.FormatString = "n2"
        Me.fieldReducpxRevient.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldReducpxRevient.FieldName = "Reduc_pxRevient"
        Me.fieldReducpxRevient.MinWidth = 23
        Me.fieldReducpxRevient.Name = "fieldReducpxRevient"
        Me.fieldReducpxRevient.TotalCellFormat.FormatString = "n2"
        Me.fieldReducpxRevient.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldReducpxRevient.TotalValueFormat.FormatString = "n2"
        Me.fieldReducpxRevient.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldReducpxRevient.ValueFormat.FormatString = "n2"
        Me.fieldReducpxRevient.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldReducpxRevient.Visible = False
        Me.fieldReducpxRevient.Width = 117
        '
        'CoutMatierePourc
        '
        Me.CoutMatierePourc.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.CoutMatierePourc.AreaIndex = 5
        Me.CoutMatierePourc.Caption = "% Coût matière"
        Me.CoutMatierePourc.CellFormat.FormatString = "p2"
        Me.CoutMatierePourc.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CoutMatierePourc.GrandTotalCellFormat.FormatString = "p2"
        Me.CoutMatierePourc.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CoutMatierePourc.Name = "CoutMatierePourc"
        Me.CoutMatierePourc.Tag = ""
        Me.CoutMatierePourc.TotalCellFormat.FormatString = "p2"
        Me.CoutMatierePourc.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CoutMatierePourc.TotalValueFormat.FormatString = "p2"
        Me.CoutMatierePourc.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CoutMatierePourc.UnboundExpression = "([CA_HT] - [MargeBrut]) / [CA_HT]"
        Me.CoutMatierePourc.UnboundExpressionMode = DevExpress.XtraPivotGrid.UnboundExpressionMode.UseSummaryValues
        Me.CoutMatierePourc.UnboundFieldName = "CoutMatierePourc"
        Me.CoutMatierePourc.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.CoutMatierePourc.ValueFormat.FormatString = "p2"
        Me.CoutMatierePourc.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        '
        'BarLkpSite
        '
        Me.BarLkpSite.Caption = "Site"
        Me.BarLkpSite.Edit = Nothing
        Me.BarLkpSite.EditWidth = 120
        Me.BarLkpSite.Id = 5
        Me.BarLkpSite.Name = "BarLkpSite"
        '
        'XRUCalculMarge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1273, 538)
        Me.Controls.Add(Me.PivotGridMarges)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XRUCalculMarge"
        Me.Text = "Calcul de Marge"
        CType(Me.XpCollZtmpCalculMarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGridMarges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollZtmpCalculMarge As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarDateDeb As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarDateFin As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents PivotGridMarges As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnActualiser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents fieldartcodeartcode As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldartcodeartlibelle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldCAHT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldcoeffMulti As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldContribMarg As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldcoutMatiere As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddateDebut As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddateFin As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldMargeBrut As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldNbreVenteMois As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldPourcentageVente As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldpvTTCnecessaire As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldpxRevientHTarespecter As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldReducpxRevient As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents BarCompose As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents fieldartcodeartprixVente As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldartcodearttotaltheoApresPerteHT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprixVenteHT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldartcodeartmarge As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldstar As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldFT As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents BarSite As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
    Friend WithEvents fieldsitesitlibelle As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fielddateLiv As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents BarLkpSite As DevExpress.XtraBars.BarEditItem
    Friend WithEvents CoutMatierePourc As DevExpress.XtraPivotGrid.PivotGridField
End Class
