<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUClient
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
        Dim StubGlyphOptions1 As DevExpress.Utils.Drawing.StubGlyphOptions = New DevExpress.Utils.Drawing.StubGlyphOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUClient))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlClient = New DevExpress.XtraGrid.GridControl()
        Me.GrvwClient = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcli_facintitule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_faccodepostal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facville = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_telephone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_portable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_email = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpHyperLink_mail = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colcli_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_fax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_interlocuteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxtMask = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RpComboBox_type = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnOk = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonRGPD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnImport = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGrpe1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpe2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGrpe3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.colcli_dateNaissance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptMemo = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvwClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpHyperLink_mail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtMask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpComboBox_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 499)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(890, 33)
        Me.PanelControl2.TabIndex = 2
        Me.PanelControl2.Visible = False
        '
        'UnitOfWork1
        '
        '
        'XpCollClient
        '
        Me.XpCollClient.CriteriaString = "[cli_type] = 'CLIENT'"
        Me.XpCollClient.DeleteObjectOnRemove = True
        Me.XpCollClient.ObjectType = GetType(Global.ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        '
        'GrdCtlClient
        '
        Me.GrdCtlClient.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdCtlClient.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlClient.DataSource = Me.XpCollClient
        Me.GrdCtlClient.Location = New System.Drawing.Point(0, 94)
        Me.GrdCtlClient.MainView = Me.GrvwClient
        Me.GrdCtlClient.Name = "GrdCtlClient"
        Me.GrdCtlClient.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptTxtMask, Me.RpComboBox_type, Me.RpHyperLink_mail, Me.RptMemo})
        Me.GrdCtlClient.Size = New System.Drawing.Size(890, 399)
        Me.GrdCtlClient.TabIndex = 0
        Me.GrdCtlClient.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvwClient})
        '
        'GrvwClient
        '
        Me.GrvwClient.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcli_facintitule, Me.colcli_facadresse1, Me.colcli_faccodepostal, Me.colcli_facville, Me.colcli_telephone, Me.colcli_portable, Me.colcli_email, Me.colcli_code, Me.colcli_facadresse2, Me.colcli_facadresse3, Me.colcli_fax, Me.colcli_interlocuteur, Me.colcli_type, Me.GridColumn1, Me.GridColumn2, Me.colcli_dateNaissance, Me.colcli_commentaire})
        Me.GrvwClient.CustomizationFormBounds = New System.Drawing.Rectangle(928, 171, 210, 179)
        Me.GrvwClient.GridControl = Me.GrdCtlClient
        Me.GrvwClient.Name = "GrvwClient"
        Me.GrvwClient.OptionsDetail.EnableMasterViewMode = False
        Me.GrvwClient.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colcli_facintitule, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.BehaviorManager1.SetBehaviors(Me.colcli_facintitule, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.StubGlyphBehavior.Create(GetType(DevExpress.XtraGrid.Views.Grid.BehaviorSource.StubGlyphBehaviorSourceForGridColumn), StubGlyphOptions1, New System.Drawing.Size(16, 16))})
        '
        'colcli_facintitule
        '
        Me.colcli_facintitule.FieldName = "cli_facintitule"
        Me.colcli_facintitule.Name = "colcli_facintitule"
        Me.colcli_facintitule.OptionsColumn.AllowEdit = False
        Me.colcli_facintitule.OptionsColumn.AllowFocus = False
        Me.colcli_facintitule.OptionsColumn.ReadOnly = True
        Me.colcli_facintitule.OptionsColumn.TabStop = False
        Me.colcli_facintitule.Tag = ""
        Me.colcli_facintitule.Visible = True
        Me.colcli_facintitule.VisibleIndex = 2
        Me.colcli_facintitule.Width = 179
        '
        'colcli_facadresse1
        '
        Me.colcli_facadresse1.FieldName = "cli_facadresse1"
        Me.colcli_facadresse1.Name = "colcli_facadresse1"
        Me.colcli_facadresse1.OptionsColumn.AllowEdit = False
        Me.colcli_facadresse1.OptionsColumn.AllowFocus = False
        Me.colcli_facadresse1.OptionsColumn.ReadOnly = True
        Me.colcli_facadresse1.OptionsColumn.TabStop = False
        Me.colcli_facadresse1.Tag = ""
        Me.colcli_facadresse1.Visible = True
        Me.colcli_facadresse1.VisibleIndex = 3
        Me.colcli_facadresse1.Width = 131
        '
        'colcli_faccodepostal
        '
        Me.colcli_faccodepostal.FieldName = "cli_faccodepostal"
        Me.colcli_faccodepostal.Name = "colcli_faccodepostal"
        Me.colcli_faccodepostal.OptionsColumn.AllowEdit = False
        Me.colcli_faccodepostal.OptionsColumn.AllowFocus = False
        Me.colcli_faccodepostal.OptionsColumn.ReadOnly = True
        Me.colcli_faccodepostal.OptionsColumn.TabStop = False
        Me.colcli_faccodepostal.Tag = ""
        Me.colcli_faccodepostal.Visible = True
        Me.colcli_faccodepostal.VisibleIndex = 4
        Me.colcli_faccodepostal.Width = 68
        '
        'colcli_facville
        '
        Me.colcli_facville.FieldName = "cli_facville"
        Me.colcli_facville.Name = "colcli_facville"
        Me.colcli_facville.OptionsColumn.AllowEdit = False
        Me.colcli_facville.OptionsColumn.AllowFocus = False
        Me.colcli_facville.OptionsColumn.ReadOnly = True
        Me.colcli_facville.OptionsColumn.TabStop = False
        Me.colcli_facville.Tag = ""
        Me.colcli_facville.Visible = True
        Me.colcli_facville.VisibleIndex = 5
        Me.colcli_facville.Width = 192
        '
        'colcli_telephone
        '
        Me.colcli_telephone.FieldName = "cli_telephone"
        Me.colcli_telephone.Name = "colcli_telephone"
        Me.colcli_telephone.OptionsColumn.AllowEdit = False
        Me.colcli_telephone.OptionsColumn.AllowFocus = False
        Me.colcli_telephone.OptionsColumn.ReadOnly = True
        Me.colcli_telephone.OptionsColumn.TabStop = False
        Me.colcli_telephone.Tag = ""
        Me.colcli_telephone.Visible = True
        Me.colcli_telephone.VisibleIndex = 6
        Me.colcli_telephone.Width = 115
        '
        'colcli_portable
        '
        Me.colcli_portable.FieldName = "cli_portable"
        Me.colcli_portable.Name = "colcli_portable"
        Me.colcli_portable.OptionsColumn.AllowEdit = False
        Me.colcli_portable.OptionsColumn.AllowFocus = False
        Me.colcli_portable.OptionsColumn.ReadOnly = True
        Me.colcli_portable.OptionsColumn.TabStop = False
        Me.colcli_portable.Tag = ""
        Me.colcli_portable.Visible = True
        Me.colcli_portable.VisibleIndex = 7
        Me.colcli_portable.Width = 98
        '
        'colcli_email
        '
        Me.colcli_email.ColumnEdit = Me.RpHyperLink_mail
        Me.colcli_email.FieldName = "cli_email"
        Me.colcli_email.Name = "colcli_email"
        Me.colcli_email.OptionsColumn.AllowEdit = False
        Me.colcli_email.Tag = ""
        Me.colcli_email.Visible = True
        Me.colcli_email.VisibleIndex = 8
        Me.colcli_email.Width = 193
        '
        'RpHyperLink_mail
        '
        Me.RpHyperLink_mail.AutoHeight = False
        Me.RpHyperLink_mail.Name = "RpHyperLink_mail"
        '
        'colcli_code
        '
        Me.colcli_code.FieldName = "cli_code"
        Me.colcli_code.Name = "colcli_code"
        Me.colcli_code.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "cli_code", "{0}")})
        Me.colcli_code.Visible = True
        Me.colcli_code.VisibleIndex = 0
        Me.colcli_code.Width = 79
        '
        'colcli_facadresse2
        '
        Me.colcli_facadresse2.FieldName = "cli_facadresse2"
        Me.colcli_facadresse2.Name = "colcli_facadresse2"
        '
        'colcli_facadresse3
        '
        Me.colcli_facadresse3.FieldName = "cli_facadresse3"
        Me.colcli_facadresse3.Name = "colcli_facadresse3"
        '
        'colcli_fax
        '
        Me.colcli_fax.FieldName = "cli_fax"
        Me.colcli_fax.Name = "colcli_fax"
        Me.colcli_fax.Width = 108
        '
        'colcli_interlocuteur
        '
        Me.colcli_interlocuteur.FieldName = "cli_interlocuteur"
        Me.colcli_interlocuteur.Name = "colcli_interlocuteur"
        '
        'colcli_type
        '
        Me.colcli_type.FieldName = "cli_type"
        Me.colcli_type.Name = "colcli_type"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "clit_code.clit_libelle"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "cco_code.cco_libelle"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'RptTxtMask
        '
        Me.RptTxtMask.AutoHeight = False
        Me.RptTxtMask.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.RptTxtMask.Name = "RptTxtMask"
        '
        'RpComboBox_type
        '
        Me.RpComboBox_type.AutoHeight = False
        Me.RpComboBox_type.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpComboBox_type.Items.AddRange(New Object() {"FOURNISSEUR", "CLIENT"})
        Me.RpComboBox_type.Name = "RpComboBox_type"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "RibbonPageGroup3"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnOk, Me.BarBtnExport, Me.BarBtnFermer, Me.BarSubParam, Me.BarButtonRGPD, Me.BarBtnImport})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(890, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAjouter.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 2
        Me.BarBtnSupprimer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnSupprimer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'BarBtnOk
        '
        Me.BarBtnOk.Caption = "Ok"
        Me.BarBtnOk.Id = 3
        Me.BarBtnOk.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnOk.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnOk.Name = "BarBtnOk"
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 4
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 5
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 6
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'BarButtonRGPD
        '
        Me.BarButtonRGPD.Caption = "Droit à l'oubli"
        Me.BarButtonRGPD.Id = 7
        Me.BarButtonRGPD.ImageOptions.SvgImage = My.Resources.Resources.IconeRGPD
        Me.BarButtonRGPD.Name = "BarButtonRGPD"
        '
        'BarBtnImport
        '
        Me.BarBtnImport.Caption = "Import csv"
        Me.BarBtnImport.Id = 8
        Me.BarBtnImport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnImport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnImport.Name = "BarBtnImport"
        Me.BarBtnImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGrpe1, Me.RibbonGrpe2, Me.RibbonGrpe3, Me.RibbonPageGroup4, Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonGrpe1
        '
        Me.RibbonGrpe1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonGrpe1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonGrpe1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonGrpe1.Name = "RibbonGrpe1"
        Me.RibbonGrpe1.Text = "Actions"
        '
        'RibbonGrpe2
        '
        Me.RibbonGrpe2.AllowTextClipping = False
        Me.RibbonGrpe2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonGrpe2.ItemLinks.Add(Me.BarBtnOk)
        Me.RibbonGrpe2.Name = "RibbonGrpe2"
        Me.RibbonGrpe2.Text = "Actions"
        '
        'RibbonGrpe3
        '
        Me.RibbonGrpe3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonGrpe3.AllowTextClipping = False
        Me.RibbonGrpe3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonGrpe3.ItemLinks.Add(Me.BarBtnImport)
        Me.RibbonGrpe3.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonGrpe3.Name = "RibbonGrpe3"
        Me.RibbonGrpe3.Text = "Export"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup4.ImageOptions.SvgImage = My.Resources.Resources.IconeRGPD
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonRGPD)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "RGPD"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarSubParam)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Paramétrages"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        '
        'colcli_dateNaissance
        '
        Me.colcli_dateNaissance.FieldName = "cli_dateNaissance"
        Me.colcli_dateNaissance.Name = "colcli_dateNaissance"
        '
        'colcli_commentaire
        '
        Me.colcli_commentaire.ColumnEdit = Me.RptMemo
        Me.colcli_commentaire.FieldName = "cli_commentaire"
        Me.colcli_commentaire.Name = "colcli_commentaire"
        '
        'RptMemo
        '
        Me.RptMemo.Name = "RptMemo"
        '
        'XRUClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 532)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtlClient)
        Me.Controls.Add(Me.PanelControl2)
        Me.MaximizeBox = False
        Me.Name = "XRUClient"
        Me.Text = "Liste des clients"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvwClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpHyperLink_mail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtMask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpComboBox_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlClient As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvwClient As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcli_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facintitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_faccodepostal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facville As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_interlocuteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_telephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_fax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTxtMask As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colcli_portable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpComboBox_type As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colcli_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpHyperLink_mail As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnOk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonGrpe1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGrpe2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGrpe3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonRGPD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_dateNaissance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptMemo As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
End Class
