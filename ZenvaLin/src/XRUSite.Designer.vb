<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUSite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUSite))
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlSite = New DevExpress.XtraGrid.GridControl()
        Me.GrvSite = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsit_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_principal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheckPrinc = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_raisonsociale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_adresse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_cpville = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_tel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_fax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_mail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_siteinternet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_CheminImage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptBtnLogo = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colsit_idWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxtCliCode = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RptBtnClient = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnParamMail = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.XpCollNumAuto = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlNumAuto = New DevExpress.XtraGrid.GridControl()
        Me.GrvNumAuto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsitnum_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpDocType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollDocType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colsitnum_prefixe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsitnum_formatDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsitnum_NbreCaract = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colsit_couleur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptColor = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheckPrinc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtCliCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollNumAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlNumAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvNumAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(Order.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'GrdCtlSite
        '
        Me.GrdCtlSite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlSite.DataSource = Me.XpCollSite
        Me.GrdCtlSite.EmbeddedNavigator.Buttons.Append.ImageOptionsLocation = DevExpress.XtraEditors.NavigatorLocation.Default
        Me.GrdCtlSite.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GrdCtlSite.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GrdCtlSite.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GrdCtlSite.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.GrdCtlSite.Location = New System.Drawing.Point(14, 14)
        Me.GrdCtlSite.MainView = Me.GrvSite
        Me.GrdCtlSite.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlSite.Name = "GrdCtlSite"
        Me.GrdCtlSite.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptTxtCliCode, Me.RptBtnLogo, Me.RptBtnClient, Me.RptCheckPrinc, Me.RptColor})
        Me.GrdCtlSite.Size = New System.Drawing.Size(1275, 235)
        Me.GrdCtlSite.TabIndex = 0
        Me.GrdCtlSite.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvSite})
        '
        'GrvSite
        '
        Me.GrvSite.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsit_libelle, Me.colsit_principal, Me.GridColumn1, Me.colsit_raisonsociale, Me.colsit_adresse, Me.colsit_cpville, Me.colsit_tel, Me.colsit_fax, Me.colsit_mail, Me.colsit_siteinternet, Me.colsit_CheminImage, Me.colsit_idWeb, Me.colsit_code, Me.colsit_couleur})
        Me.GrvSite.DetailHeight = 431
        Me.GrvSite.GridControl = Me.GrdCtlSite
        Me.GrvSite.Name = "GrvSite"
        '
        'colsit_libelle
        '
        Me.colsit_libelle.FieldName = "sit_libelle"
        Me.colsit_libelle.MinWidth = 23
        Me.colsit_libelle.Name = "colsit_libelle"
        Me.colsit_libelle.Visible = True
        Me.colsit_libelle.VisibleIndex = 0
        Me.colsit_libelle.Width = 233
        '
        'colsit_principal
        '
        Me.colsit_principal.ColumnEdit = Me.RptCheckPrinc
        Me.colsit_principal.FieldName = "sit_principal"
        Me.colsit_principal.MinWidth = 23
        Me.colsit_principal.Name = "colsit_principal"
        Me.colsit_principal.Visible = True
        Me.colsit_principal.VisibleIndex = 1
        Me.colsit_principal.Width = 92
        '
        'RptCheckPrinc
        '
        Me.RptCheckPrinc.AutoHeight = False
        Me.RptCheckPrinc.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.RptCheckPrinc.Name = "RptCheckPrinc"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "cli_code!Key"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 169
        '
        'colsit_raisonsociale
        '
        Me.colsit_raisonsociale.FieldName = "sit_raisonsociale"
        Me.colsit_raisonsociale.MinWidth = 23
        Me.colsit_raisonsociale.Name = "colsit_raisonsociale"
        Me.colsit_raisonsociale.Visible = True
        Me.colsit_raisonsociale.VisibleIndex = 3
        Me.colsit_raisonsociale.Width = 133
        '
        'colsit_adresse
        '
        Me.colsit_adresse.FieldName = "sit_adresse"
        Me.colsit_adresse.MinWidth = 23
        Me.colsit_adresse.Name = "colsit_adresse"
        Me.colsit_adresse.Visible = True
        Me.colsit_adresse.VisibleIndex = 4
        Me.colsit_adresse.Width = 133
        '
        'colsit_cpville
        '
        Me.colsit_cpville.FieldName = "sit_cpville"
        Me.colsit_cpville.MinWidth = 23
        Me.colsit_cpville.Name = "colsit_cpville"
        Me.colsit_cpville.Visible = True
        Me.colsit_cpville.VisibleIndex = 5
        Me.colsit_cpville.Width = 133
        '
        'colsit_tel
        '
        Me.colsit_tel.FieldName = "sit_tel"
        Me.colsit_tel.MinWidth = 23
        Me.colsit_tel.Name = "colsit_tel"
        Me.colsit_tel.Visible = True
        Me.colsit_tel.VisibleIndex = 6
        Me.colsit_tel.Width = 133
        '
        'colsit_fax
        '
        Me.colsit_fax.FieldName = "sit_fax"
        Me.colsit_fax.MinWidth = 23
        Me.colsit_fax.Name = "colsit_fax"
        Me.colsit_fax.Visible = True
        Me.colsit_fax.VisibleIndex = 7
        Me.colsit_fax.Width = 133
        '
        'colsit_mail
        '
        Me.colsit_mail.FieldName = "sit_mail"
        Me.colsit_mail.MinWidth = 23
        Me.colsit_mail.Name = "colsit_mail"
        Me.colsit_mail.Visible = True
        Me.colsit_mail.VisibleIndex = 8
        Me.colsit_mail.Width = 133
        '
        'colsit_siteinternet
        '
        Me.colsit_siteinternet.FieldName = "sit_siteinternet"
        Me.colsit_siteinternet.MinWidth = 23
        Me.colsit_siteinternet.Name = "colsit_siteinternet"
        Me.colsit_siteinternet.Visible = True
        Me.colsit_siteinternet.VisibleIndex = 9
        Me.colsit_siteinternet.Width = 133
        '
        'colsit_CheminImage
        '
        Me.colsit_CheminImage.ColumnEdit = Me.RptBtnLogo
        Me.colsit_CheminImage.FieldName = "sit_CheminImage"
        Me.colsit_CheminImage.MinWidth = 23
        Me.colsit_CheminImage.Name = "colsit_CheminImage"
        Me.colsit_CheminImage.Visible = True
        Me.colsit_CheminImage.VisibleIndex = 10
        Me.colsit_CheminImage.Width = 178
        '
        'RptBtnLogo
        '
        Me.RptBtnLogo.AutoHeight = False
        Me.RptBtnLogo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptBtnLogo.Name = "RptBtnLogo"
        '
        'colsit_idWeb
        '
        Me.colsit_idWeb.FieldName = "sit_idWeb"
        Me.colsit_idWeb.MinWidth = 23
        Me.colsit_idWeb.Name = "colsit_idWeb"
        Me.colsit_idWeb.Width = 87
        '
        'colsit_code
        '
        Me.colsit_code.FieldName = "sit_code"
        Me.colsit_code.MinWidth = 23
        Me.colsit_code.Name = "colsit_code"
        Me.colsit_code.Width = 87
        '
        'RptTxtCliCode
        '
        Me.RptTxtCliCode.AutoHeight = False
        Me.RptTxtCliCode.MaxLength = 30
        Me.RptTxtCliCode.Name = "RptTxtCliCode"
        '
        'RptBtnClient
        '
        Me.RptBtnClient.AutoHeight = False
        Me.RptBtnClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptBtnClient.Name = "RptBtnClient"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnFermer, Me.BarBtnParamMail})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1303, 118)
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
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnParamMail
        '
        Me.BarBtnParamMail.Caption = "Paramètres mail"
        Me.BarBtnParamMail.Id = 4
        Me.BarBtnParamMail.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnParamMail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnParamMail.Name = "BarBtnParamMail"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnParamMail)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'XpCollNumAuto
        '
        Me.XpCollNumAuto.CriteriaString = "[sitnum_code] = -1"
        Me.XpCollNumAuto.ObjectType = GetType(Order.SITE_NUMAUTO)
        Me.XpCollNumAuto.Session = Me.UnitOfWork1
        '
        'GrdCtlNumAuto
        '
        Me.GrdCtlNumAuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlNumAuto.DataSource = Me.XpCollNumAuto
        Me.GrdCtlNumAuto.EmbeddedNavigator.Buttons.Append.ImageOptionsLocation = DevExpress.XtraEditors.NavigatorLocation.Default
        Me.GrdCtlNumAuto.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GrdCtlNumAuto.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GrdCtlNumAuto.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.GrdCtlNumAuto.Location = New System.Drawing.Point(14, 253)
        Me.GrdCtlNumAuto.MainView = Me.GrvNumAuto
        Me.GrdCtlNumAuto.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlNumAuto.MenuManager = Me.RibbonControl1
        Me.GrdCtlNumAuto.Name = "GrdCtlNumAuto"
        Me.GrdCtlNumAuto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpDocType})
        Me.GrdCtlNumAuto.Size = New System.Drawing.Size(1275, 214)
        Me.GrdCtlNumAuto.TabIndex = 2
        Me.GrdCtlNumAuto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvNumAuto})
        '
        'GrvNumAuto
        '
        Me.GrvNumAuto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsitnum_code, Me.GridColumn3, Me.GridColumn5, Me.colsitnum_prefixe, Me.colsitnum_formatDate, Me.colsitnum_NbreCaract})
        Me.GrvNumAuto.DetailHeight = 431
        Me.GrvNumAuto.GridControl = Me.GrdCtlNumAuto
        Me.GrvNumAuto.Name = "GrvNumAuto"
        '
        'colsitnum_code
        '
        Me.colsitnum_code.FieldName = "sitnum_code"
        Me.colsitnum_code.MinWidth = 23
        Me.colsitnum_code.Name = "colsitnum_code"
        Me.colsitnum_code.Width = 87
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "sit_code!Key"
        Me.GridColumn3.MinWidth = 23
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Width = 87
        '
        'GridColumn5
        '
        Me.GridColumn5.ColumnEdit = Me.RptLkUpDocType
        Me.GridColumn5.FieldName = "dot_code!Key"
        Me.GridColumn5.MinWidth = 23
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 87
        '
        'RptLkUpDocType
        '
        Me.RptLkUpDocType.AutoHeight = False
        Me.RptLkUpDocType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpDocType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dot_titre", "Type", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpDocType.DataSource = Me.XpCollDocType
        Me.RptLkUpDocType.DisplayMember = "dot_titre"
        Me.RptLkUpDocType.Name = "RptLkUpDocType"
        Me.RptLkUpDocType.NullText = "-"
        Me.RptLkUpDocType.ValueMember = "dot_code"
        '
        'XpCollDocType
        '
        Me.XpCollDocType.ObjectType = GetType(Order.DOCTYPE)
        Me.XpCollDocType.Session = Me.UnitOfWork1
        '
        'colsitnum_prefixe
        '
        Me.colsitnum_prefixe.FieldName = "sitnum_prefixe"
        Me.colsitnum_prefixe.MinWidth = 23
        Me.colsitnum_prefixe.Name = "colsitnum_prefixe"
        Me.colsitnum_prefixe.Visible = True
        Me.colsitnum_prefixe.VisibleIndex = 1
        Me.colsitnum_prefixe.Width = 87
        '
        'colsitnum_formatDate
        '
        Me.colsitnum_formatDate.FieldName = "sitnum_formatDate"
        Me.colsitnum_formatDate.MinWidth = 23
        Me.colsitnum_formatDate.Name = "colsitnum_formatDate"
        Me.colsitnum_formatDate.Visible = True
        Me.colsitnum_formatDate.VisibleIndex = 2
        Me.colsitnum_formatDate.Width = 87
        '
        'colsitnum_NbreCaract
        '
        Me.colsitnum_NbreCaract.FieldName = "sitnum_NbreCaract"
        Me.colsitnum_NbreCaract.MinWidth = 23
        Me.colsitnum_NbreCaract.Name = "colsitnum_NbreCaract"
        Me.colsitnum_NbreCaract.Visible = True
        Me.colsitnum_NbreCaract.VisibleIndex = 3
        Me.colsitnum_NbreCaract.Width = 87
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GrdCtlNumAuto)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlSite)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1303, 481)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1303, 481)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GrdCtlSite
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1279, 239)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GrdCtlNumAuto
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 239)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1279, 218)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'colsit_couleur
        '
        Me.colsit_couleur.ColumnEdit = Me.RptColor
        Me.colsit_couleur.FieldName = "sit_couleur"
        Me.colsit_couleur.MinWidth = 25
        Me.colsit_couleur.Name = "colsit_couleur"
        Me.colsit_couleur.Visible = True
        Me.colsit_couleur.VisibleIndex = 11
        Me.colsit_couleur.Width = 87
        '
        'RptColor
        '
        Me.RptColor.AutoHeight = False
        Me.RptColor.AutomaticColor = System.Drawing.Color.Black
        Me.RptColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptColor.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.RptColor.Name = "RptColor"
        Me.RptColor.StoreColorAsInteger = True
        Me.RptColor.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'XRUSite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1303, 599)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XRUSite"
        Me.Text = "Site"
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckPrinc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtCliCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollNumAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlNumAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvNumAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlSite As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvSite As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsit_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_principal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTxtCliCode As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colsit_raisonsociale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_adresse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_cpville As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_tel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_fax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_mail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_siteinternet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_CheminImage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptBtnLogo As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RptBtnClient As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents XpCollNumAuto As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlNumAuto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvNumAuto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsitnum_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpDocType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollDocType As DevExpress.Xpo.XPCollection
    Friend WithEvents colsitnum_prefixe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsitnum_formatDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsitnum_NbreCaract As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarBtnParamMail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RptCheckPrinc As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colsit_idWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_couleur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptColor As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
End Class
