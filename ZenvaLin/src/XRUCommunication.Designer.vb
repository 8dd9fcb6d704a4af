<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUCommunication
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUCommunication))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Label_credit = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.Spl_Envoyer = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_supprimer = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Ajouter = New DevExpress.XtraEditors.SimpleButton()
        Me.GrdClientSelec = New DevExpress.XtraGrid.GridControl()
        Me.XpCollClientSelec = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvClientSelec = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcli_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facintitule1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_faccodepostal1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facville1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_codeEDI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_portable1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_fax1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_email1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_type1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltelSMS1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdCtlClient = New DevExpress.XtraGrid.GridControl()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvClient = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcli_facintitule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_faccodepostal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facville = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_telephone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_portable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_email = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_livintitule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_interlocuteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_fax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_code1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltelSMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Memo_Sms = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlClientSelection = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtl_Texte = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnHistorique = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GrdClientSelec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClientSelec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvClientSelec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Memo_Sms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlClientSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtl_Texte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 586)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1192, 79)
        Me.PanelControl2.TabIndex = 1
        '
        'Label_credit
        '
        Me.Label_credit.Appearance.Options.UseTextOptions = True
        Me.Label_credit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Label_credit.Location = New System.Drawing.Point(948, 241)
        Me.Label_credit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Label_credit.Name = "Label_credit"
        Me.Label_credit.Padding = New System.Windows.Forms.Padding(0, 12, 0, 0)
        Me.Label_credit.Size = New System.Drawing.Size(4, 28)
        Me.Label_credit.StyleController = Me.LayoutControl1
        Me.Label_credit.TabIndex = 11
        Me.Label_credit.Text = "."
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl1.Controls.Add(Me.Label_credit)
        Me.LayoutControl1.Controls.Add(Me.Spl_Envoyer)
        Me.LayoutControl1.Controls.Add(Me.Spl_supprimer)
        Me.LayoutControl1.Controls.Add(Me.Spl_Ajouter)
        Me.LayoutControl1.Controls.Add(Me.GrdClientSelec)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlClient)
        Me.LayoutControl1.Controls.Add(Me.Memo_Sms)
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 110)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(652, 182, 457, 431))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1199, 476)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Spl_Envoyer
        '
        Me.Spl_Envoyer.ImageOptions.Image = CType(resources.GetObject("Spl_Envoyer.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_Envoyer.ImageOptions.SvgImage = CType(resources.GetObject("Spl_Envoyer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_Envoyer.Location = New System.Drawing.Point(1026, 241)
        Me.Spl_Envoyer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Spl_Envoyer.MaximumSize = New System.Drawing.Size(350, 369)
        Me.Spl_Envoyer.Name = "Spl_Envoyer"
        Me.Spl_Envoyer.Size = New System.Drawing.Size(149, 44)
        Me.Spl_Envoyer.StyleController = Me.LayoutControl1
        Me.Spl_Envoyer.TabIndex = 0
        Me.Spl_Envoyer.Text = "Envoyer"
        '
        'Spl_supprimer
        '
        Me.Spl_supprimer.Location = New System.Drawing.Point(546, 230)
        Me.Spl_supprimer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Spl_supprimer.Name = "Spl_supprimer"
        Me.Spl_supprimer.Size = New System.Drawing.Size(32, 29)
        Me.Spl_supprimer.StyleController = Me.LayoutControl1
        Me.Spl_supprimer.TabIndex = 10
        Me.Spl_supprimer.Text = "<<"
        '
        'Spl_Ajouter
        '
        Me.Spl_Ajouter.Location = New System.Drawing.Point(546, 186)
        Me.Spl_Ajouter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Spl_Ajouter.Name = "Spl_Ajouter"
        Me.Spl_Ajouter.Size = New System.Drawing.Size(32, 28)
        Me.Spl_Ajouter.StyleController = Me.LayoutControl1
        Me.Spl_Ajouter.TabIndex = 9
        Me.Spl_Ajouter.Text = ">>"
        '
        'GrdClientSelec
        '
        Me.GrdClientSelec.DataSource = Me.XpCollClientSelec
        Me.GrdClientSelec.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.GrdClientSelec.Location = New System.Drawing.Point(605, 83)
        Me.GrdClientSelec.MainView = Me.GrvClientSelec
        Me.GrdClientSelec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdClientSelec.Name = "GrdClientSelec"
        Me.GrdClientSelec.Size = New System.Drawing.Size(315, 369)
        Me.GrdClientSelec.TabIndex = 8
        Me.GrdClientSelec.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvClientSelec})
        '
        'XpCollClientSelec
        '
        Me.XpCollClientSelec.CriteriaString = "[cli_code] = '@@@'"
        Me.XpCollClientSelec.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClientSelec.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'GrvClientSelec
        '
        Me.GrvClientSelec.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcli_code, Me.colcli_facintitule1, Me.colcli_facadresse11, Me.colcli_facadresse21, Me.colcli_facadresse31, Me.colcli_faccodepostal1, Me.colcli_facville1, Me.colcli_codeEDI, Me.colcli_portable1, Me.colcli_fax1, Me.colcli_email1, Me.colcli_type1, Me.coltelSMS1})
        Me.GrvClientSelec.DetailHeight = 431
        Me.GrvClientSelec.GridControl = Me.GrdClientSelec
        Me.GrvClientSelec.Name = "GrvClientSelec"
        Me.GrvClientSelec.OptionsSelection.CheckBoxSelectorColumnWidth = 41
        Me.GrvClientSelec.OptionsSelection.MultiSelect = True
        Me.GrvClientSelec.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'colcli_code
        '
        Me.colcli_code.FieldName = "cli_code"
        Me.colcli_code.MinWidth = 23
        Me.colcli_code.Name = "colcli_code"
        Me.colcli_code.Width = 87
        '
        'colcli_facintitule1
        '
        Me.colcli_facintitule1.FieldName = "cli_facintitule"
        Me.colcli_facintitule1.MinWidth = 23
        Me.colcli_facintitule1.Name = "colcli_facintitule1"
        Me.colcli_facintitule1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "cli_facintitule", "{0} clients")})
        Me.colcli_facintitule1.Visible = True
        Me.colcli_facintitule1.VisibleIndex = 1
        Me.colcli_facintitule1.Width = 542
        '
        'colcli_facadresse11
        '
        Me.colcli_facadresse11.FieldName = "cli_facadresse1"
        Me.colcli_facadresse11.MinWidth = 23
        Me.colcli_facadresse11.Name = "colcli_facadresse11"
        Me.colcli_facadresse11.Width = 87
        '
        'colcli_facadresse21
        '
        Me.colcli_facadresse21.FieldName = "cli_facadresse2"
        Me.colcli_facadresse21.MinWidth = 23
        Me.colcli_facadresse21.Name = "colcli_facadresse21"
        Me.colcli_facadresse21.Width = 87
        '
        'colcli_facadresse31
        '
        Me.colcli_facadresse31.FieldName = "cli_facadresse3"
        Me.colcli_facadresse31.MinWidth = 23
        Me.colcli_facadresse31.Name = "colcli_facadresse31"
        Me.colcli_facadresse31.Width = 87
        '
        'colcli_faccodepostal1
        '
        Me.colcli_faccodepostal1.FieldName = "cli_faccodepostal"
        Me.colcli_faccodepostal1.MinWidth = 23
        Me.colcli_faccodepostal1.Name = "colcli_faccodepostal1"
        Me.colcli_faccodepostal1.Width = 87
        '
        'colcli_facville1
        '
        Me.colcli_facville1.FieldName = "cli_facville"
        Me.colcli_facville1.MinWidth = 23
        Me.colcli_facville1.Name = "colcli_facville1"
        Me.colcli_facville1.Width = 87
        '
        'colcli_codeEDI
        '
        Me.colcli_codeEDI.FieldName = "cli_codeEDI"
        Me.colcli_codeEDI.MinWidth = 23
        Me.colcli_codeEDI.Name = "colcli_codeEDI"
        Me.colcli_codeEDI.Width = 87
        '
        'colcli_portable1
        '
        Me.colcli_portable1.FieldName = "cli_portable"
        Me.colcli_portable1.MinWidth = 23
        Me.colcli_portable1.Name = "colcli_portable1"
        Me.colcli_portable1.Width = 509
        '
        'colcli_fax1
        '
        Me.colcli_fax1.FieldName = "cli_fax"
        Me.colcli_fax1.MinWidth = 23
        Me.colcli_fax1.Name = "colcli_fax1"
        Me.colcli_fax1.Width = 87
        '
        'colcli_email1
        '
        Me.colcli_email1.FieldName = "cli_email"
        Me.colcli_email1.MinWidth = 23
        Me.colcli_email1.Name = "colcli_email1"
        Me.colcli_email1.Width = 87
        '
        'colcli_type1
        '
        Me.colcli_type1.FieldName = "cli_type"
        Me.colcli_type1.MinWidth = 23
        Me.colcli_type1.Name = "colcli_type1"
        Me.colcli_type1.Width = 87
        '
        'coltelSMS1
        '
        Me.coltelSMS1.FieldName = "telSMS"
        Me.coltelSMS1.MinWidth = 23
        Me.coltelSMS1.Name = "coltelSMS1"
        Me.coltelSMS1.Visible = True
        Me.coltelSMS1.VisibleIndex = 2
        Me.coltelSMS1.Width = 87
        '
        'GrdCtlClient
        '
        Me.GrdCtlClient.DataSource = Me.XpCollClient
        Me.GrdCtlClient.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        GridLevelNode1.RelationName = "Level1"
        Me.GrdCtlClient.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GrdCtlClient.Location = New System.Drawing.Point(24, 83)
        Me.GrdCtlClient.MainView = Me.GrvClient
        Me.GrdCtlClient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlClient.Name = "GrdCtlClient"
        Me.GrdCtlClient.Size = New System.Drawing.Size(494, 369)
        Me.GrdCtlClient.TabIndex = 7
        Me.GrdCtlClient.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvClient})
        '
        'XpCollClient
        '
        Me.XpCollClient.CriteriaString = "[telSMS] <> '' And [cli_refusSMS] = False"
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        '
        'GrvClient
        '
        Me.GrvClient.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcli_facintitule, Me.colcli_facadresse1, Me.colcli_faccodepostal, Me.colcli_facville, Me.colcli_telephone, Me.colcli_portable, Me.colcli_email, Me.colcli_livintitule, Me.colcli_facadresse2, Me.colcli_interlocuteur, Me.colcli_fax, Me.colcli_type, Me.colcli_code1, Me.coltelSMS})
        Me.GrvClient.DetailHeight = 431
        Me.GrvClient.GridControl = Me.GrdCtlClient
        Me.GrvClient.Name = "GrvClient"
        Me.GrvClient.OptionsSelection.CheckBoxSelectorColumnWidth = 41
        Me.GrvClient.OptionsSelection.MultiSelect = True
        Me.GrvClient.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        '
        'colcli_facintitule
        '
        Me.colcli_facintitule.FieldName = "cli_facintitule"
        Me.colcli_facintitule.MinWidth = 23
        Me.colcli_facintitule.Name = "colcli_facintitule"
        Me.colcli_facintitule.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "cli_facintitule", "{0} Clients")})
        Me.colcli_facintitule.Visible = True
        Me.colcli_facintitule.VisibleIndex = 1
        Me.colcli_facintitule.Width = 254
        '
        'colcli_facadresse1
        '
        Me.colcli_facadresse1.FieldName = "cli_facadresse1"
        Me.colcli_facadresse1.MinWidth = 23
        Me.colcli_facadresse1.Name = "colcli_facadresse1"
        Me.colcli_facadresse1.Visible = True
        Me.colcli_facadresse1.VisibleIndex = 2
        Me.colcli_facadresse1.Width = 283
        '
        'colcli_faccodepostal
        '
        Me.colcli_faccodepostal.FieldName = "cli_faccodepostal"
        Me.colcli_faccodepostal.MinWidth = 23
        Me.colcli_faccodepostal.Name = "colcli_faccodepostal"
        Me.colcli_faccodepostal.Visible = True
        Me.colcli_faccodepostal.VisibleIndex = 3
        Me.colcli_faccodepostal.Width = 121
        '
        'colcli_facville
        '
        Me.colcli_facville.FieldName = "cli_facville"
        Me.colcli_facville.MinWidth = 23
        Me.colcli_facville.Name = "colcli_facville"
        Me.colcli_facville.Visible = True
        Me.colcli_facville.VisibleIndex = 4
        Me.colcli_facville.Width = 225
        '
        'colcli_telephone
        '
        Me.colcli_telephone.FieldName = "cli_telephone"
        Me.colcli_telephone.MinWidth = 23
        Me.colcli_telephone.Name = "colcli_telephone"
        Me.colcli_telephone.Width = 87
        '
        'colcli_portable
        '
        Me.colcli_portable.FieldName = "cli_portable"
        Me.colcli_portable.MinWidth = 23
        Me.colcli_portable.Name = "colcli_portable"
        Me.colcli_portable.Width = 213
        '
        'colcli_email
        '
        Me.colcli_email.FieldName = "cli_email"
        Me.colcli_email.MinWidth = 23
        Me.colcli_email.Name = "colcli_email"
        Me.colcli_email.Width = 87
        '
        'colcli_livintitule
        '
        Me.colcli_livintitule.FieldName = "cli_livintitule"
        Me.colcli_livintitule.MinWidth = 23
        Me.colcli_livintitule.Name = "colcli_livintitule"
        Me.colcli_livintitule.Width = 87
        '
        'colcli_facadresse2
        '
        Me.colcli_facadresse2.FieldName = "cli_facadresse2"
        Me.colcli_facadresse2.MinWidth = 23
        Me.colcli_facadresse2.Name = "colcli_facadresse2"
        Me.colcli_facadresse2.Width = 87
        '
        'colcli_interlocuteur
        '
        Me.colcli_interlocuteur.FieldName = "cli_interlocuteur"
        Me.colcli_interlocuteur.MinWidth = 23
        Me.colcli_interlocuteur.Name = "colcli_interlocuteur"
        Me.colcli_interlocuteur.Width = 87
        '
        'colcli_fax
        '
        Me.colcli_fax.FieldName = "cli_fax"
        Me.colcli_fax.MinWidth = 23
        Me.colcli_fax.Name = "colcli_fax"
        Me.colcli_fax.Width = 87
        '
        'colcli_type
        '
        Me.colcli_type.FieldName = "cli_type"
        Me.colcli_type.MinWidth = 23
        Me.colcli_type.Name = "colcli_type"
        Me.colcli_type.Width = 87
        '
        'colcli_code1
        '
        Me.colcli_code1.FieldName = "cli_code"
        Me.colcli_code1.MinWidth = 23
        Me.colcli_code1.Name = "colcli_code1"
        Me.colcli_code1.Width = 87
        '
        'coltelSMS
        '
        Me.coltelSMS.FieldName = "telSMS"
        Me.coltelSMS.MinWidth = 23
        Me.coltelSMS.Name = "coltelSMS"
        Me.coltelSMS.Visible = True
        Me.coltelSMS.VisibleIndex = 5
        Me.coltelSMS.Width = 87
        '
        'Memo_Sms
        '
        Me.Memo_Sms.Location = New System.Drawing.Point(948, 200)
        Me.Memo_Sms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Memo_Sms.Name = "Memo_Sms"
        Me.Memo_Sms.Properties.LinesCount = 4
        Me.Memo_Sms.Properties.MaxLength = 159
        Me.Memo_Sms.Properties.WordWrap = False
        Me.Memo_Sms.Size = New System.Drawing.Size(227, 37)
        Me.Memo_Sms.StyleController = Me.LayoutControl1
        Me.Memo_Sms.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem6, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.EmptySpaceItem7, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1199, 476)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(522, 174)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(12, 77)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(570, 174)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(11, 77)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(522, 251)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(59, 205)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(522, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(59, 174)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Spl_Ajouter
        Me.LayoutControlItem2.Location = New System.Drawing.Point(534, 174)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Spl_supprimer
        Me.LayoutControlItem3.Location = New System.Drawing.Point(534, 218)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(36, 33)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(534, 206)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(36, 12)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup2.CaptionImageOptions.SvgImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(522, 456)
        Me.LayoutControlGroup2.Text = "CLIENTS"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GrdCtlClient
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(498, 373)
        Me.LayoutControlItem1.Text = "."
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup3.CaptionImageOptions.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup3.CaptionImageOptions.SvgImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlClientSelection})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(581, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(343, 456)
        Me.LayoutControlGroup3.Text = "DESTINATAIRES"
        '
        'LayoutControlClientSelection
        '
        Me.LayoutControlClientSelection.Control = Me.GrdClientSelec
        Me.LayoutControlClientSelection.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlClientSelection.Name = "LayoutControlClientSelection"
        Me.LayoutControlClientSelection.Size = New System.Drawing.Size(319, 373)
        Me.LayoutControlClientSelection.Text = "Sélection"
        Me.LayoutControlClientSelection.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlClientSelection.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlClientSelection.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup4.CaptionImageOptions.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtl_Texte, Me.LayoutControlItem4, Me.EmptySpaceItem10, Me.LayoutControlItem5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(924, 141)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(255, 148)
        Me.LayoutControlGroup4.Text = "SMS (160 caractères maximum)"
        '
        'LayoutCtl_Texte
        '
        Me.LayoutCtl_Texte.Control = Me.Memo_Sms
        Me.LayoutCtl_Texte.ImageOptions.Image = CType(resources.GetObject("LayoutCtl_Texte.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutCtl_Texte.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtl_Texte.Name = "LayoutCtl_Texte"
        Me.LayoutCtl_Texte.Size = New System.Drawing.Size(231, 41)
        Me.LayoutCtl_Texte.Text = "..."
        Me.LayoutCtl_Texte.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutCtl_Texte.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtl_Texte.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Spl_Envoyer
        Me.LayoutControlItem4.Location = New System.Drawing.Point(78, 41)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(153, 48)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(8, 41)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(70, 48)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.Label_credit
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(8, 48)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(924, 289)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(255, 167)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(924, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(255, 141)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnHistorique, Me.BarButtonItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1192, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnHistorique
        '
        Me.BarBtnHistorique.Caption = "Historique SMS"
        Me.BarBtnHistorique.Id = 2
        Me.BarBtnHistorique.ImageOptions.SvgImage = My.Resources.Resources.HistoSms_xmdi
        Me.BarBtnHistorique.Name = "BarBtnHistorique"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnHistorique)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Actions"
        '
        'XRUCommunication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 665)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XRUCommunication"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Communication"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GrdClientSelec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClientSelec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvClientSelec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Memo_Sms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlClientSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtl_Texte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents Spl_Envoyer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Memo_Sms As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutCtl_Texte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GrdCtlClient As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvClient As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcli_facintitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_faccodepostal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facville As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_livintitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_interlocuteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_telephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_portable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_fax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollClientSelec As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdClientSelec As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvClientSelec As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlClientSelection As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colcli_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facintitule1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_faccodepostal1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facville1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_codeEDI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_portable1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_fax1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_email1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_type1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Spl_Ajouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colcli_code1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Spl_supprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Label_credit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnHistorique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents coltelSMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltelSMS1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
