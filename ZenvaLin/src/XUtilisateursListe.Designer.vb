<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XUtilisateursListe
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XUtilisateursListe))
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollUtilisateurs = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlUser = New DevExpress.XtraGrid.GridControl()
        Me.GrdVwUser = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCodeUtilisateur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTXT20 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colNom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTXT50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colPrenom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTXT250 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colCodeProfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpProfil = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpVwProfil = New DevExpress.Xpo.XPView(Me.components)
        Me.collogin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmotDePasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptMdp = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colestVendeur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.RptLkpSociete = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RptTxtTel = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RptBtnEdition = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridCtrl = New DevExpress.XtraGrid.GridControl()
        Me.XpCollUserSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridViewUserSite = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colusi_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colusi_actif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colusi_principal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollUtilisateurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdVwUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTXT20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTXT50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTXT250, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptMdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnEdition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridCtrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollUserSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewUserSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollUtilisateurs
        '
        Me.XpCollUtilisateurs.ObjectType = GetType(ZenvaLin.ORDER.UTILISATEUR)
        Me.XpCollUtilisateurs.Session = Me.UnitOfWork1
        '
        'GrdCtlUser
        '
        Me.GrdCtlUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlUser.DataSource = Me.XpCollUtilisateurs
        Me.GrdCtlUser.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlUser.Location = New System.Drawing.Point(12, 12)
        Me.GrdCtlUser.MainView = Me.GrdVwUser
        Me.GrdCtlUser.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlUser.Name = "GrdCtlUser"
        Me.GrdCtlUser.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpProfil, Me.RptTXT20, Me.RptTXT50, Me.RptTXT250, Me.RptTime, Me.RptLkpSociete, Me.RptTxtTel, Me.RptMdp, Me.RptBtnEdition})
        Me.GrdCtlUser.Size = New System.Drawing.Size(990, 325)
        Me.GrdCtlUser.TabIndex = 2
        Me.GrdCtlUser.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrdVwUser})
        '
        'GrdVwUser
        '
        Me.GrdVwUser.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCodeUtilisateur, Me.colNom, Me.colPrenom, Me.colEmail, Me.colCodeProfil, Me.collogin, Me.colmotDePasse, Me.colestVendeur})
        Me.GrdVwUser.DetailHeight = 431
        Me.GrdVwUser.GridControl = Me.GrdCtlUser
        Me.GrdVwUser.Name = "GrdVwUser"
        Me.GrdVwUser.OptionsSelection.MultiSelect = True
        '
        'colCodeUtilisateur
        '
        Me.colCodeUtilisateur.ColumnEdit = Me.RptTXT20
        Me.colCodeUtilisateur.FieldName = "CodeUtilisateur"
        Me.colCodeUtilisateur.MinWidth = 23
        Me.colCodeUtilisateur.Name = "colCodeUtilisateur"
        Me.colCodeUtilisateur.Visible = True
        Me.colCodeUtilisateur.VisibleIndex = 0
        Me.colCodeUtilisateur.Width = 87
        '
        'RptTXT20
        '
        Me.RptTXT20.AutoHeight = False
        Me.RptTXT20.MaxLength = 20
        Me.RptTXT20.Name = "RptTXT20"
        '
        'colNom
        '
        Me.colNom.ColumnEdit = Me.RptTXT50
        Me.colNom.FieldName = "Nom"
        Me.colNom.MinWidth = 23
        Me.colNom.Name = "colNom"
        Me.colNom.Visible = True
        Me.colNom.VisibleIndex = 1
        Me.colNom.Width = 87
        '
        'RptTXT50
        '
        Me.RptTXT50.AutoHeight = False
        Me.RptTXT50.MaxLength = 50
        Me.RptTXT50.Name = "RptTXT50"
        '
        'colPrenom
        '
        Me.colPrenom.ColumnEdit = Me.RptTXT50
        Me.colPrenom.FieldName = "Prenom"
        Me.colPrenom.MinWidth = 23
        Me.colPrenom.Name = "colPrenom"
        Me.colPrenom.Tag = "Prénom"
        Me.colPrenom.Visible = True
        Me.colPrenom.VisibleIndex = 2
        Me.colPrenom.Width = 87
        '
        'colEmail
        '
        Me.colEmail.ColumnEdit = Me.RptTXT250
        Me.colEmail.FieldName = "Email"
        Me.colEmail.MinWidth = 23
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Width = 87
        '
        'RptTXT250
        '
        Me.RptTXT250.AutoHeight = False
        Me.RptTXT250.MaxLength = 250
        Me.RptTXT250.Name = "RptTXT250"
        '
        'colCodeProfil
        '
        Me.colCodeProfil.ColumnEdit = Me.RptLkpProfil
        Me.colCodeProfil.FieldName = "CodeProfil"
        Me.colCodeProfil.MinWidth = 23
        Me.colCodeProfil.Name = "colCodeProfil"
        Me.colCodeProfil.Tag = "Profil"
        Me.colCodeProfil.Visible = True
        Me.colCodeProfil.VisibleIndex = 3
        Me.colCodeProfil.Width = 87
        '
        'RptLkpProfil
        '
        Me.RptLkpProfil.AutoHeight = False
        Me.RptLkpProfil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpProfil.DataSource = Me.XpVwProfil
        Me.RptLkpProfil.DisplayMember = "NomProfil"
        Me.RptLkpProfil.Name = "RptLkpProfil"
        Me.RptLkpProfil.ValueMember = "CodeProfil"
        '
        'XpVwProfil
        '
        Me.XpVwProfil.ObjectType = GetType(ZenvaLin.ORDER.UTILISATEUR_PROFIL)
        Me.XpVwProfil.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("CodeProfil", DevExpress.Xpo.SortDirection.None, "[CodeProfil]", False, True), New DevExpress.Xpo.ViewProperty("NomProfil", DevExpress.Xpo.SortDirection.None, "[NomProfil]", False, True)})
        Me.XpVwProfil.Session = Me.UnitOfWork1
        '
        'collogin
        '
        Me.collogin.FieldName = "login"
        Me.collogin.MinWidth = 23
        Me.collogin.Name = "collogin"
        Me.collogin.Visible = True
        Me.collogin.VisibleIndex = 4
        Me.collogin.Width = 87
        '
        'colmotDePasse
        '
        Me.colmotDePasse.ColumnEdit = Me.RptMdp
        Me.colmotDePasse.FieldName = "motDePasse"
        Me.colmotDePasse.MinWidth = 23
        Me.colmotDePasse.Name = "colmotDePasse"
        Me.colmotDePasse.Visible = True
        Me.colmotDePasse.VisibleIndex = 5
        Me.colmotDePasse.Width = 87
        '
        'RptMdp
        '
        Me.RptMdp.AutoHeight = False
        Me.RptMdp.Name = "RptMdp"
        Me.RptMdp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'colestVendeur
        '
        Me.colestVendeur.FieldName = "estVendeur"
        Me.colestVendeur.MinWidth = 25
        Me.colestVendeur.Name = "colestVendeur"
        Me.colestVendeur.Visible = True
        Me.colestVendeur.VisibleIndex = 6
        Me.colestVendeur.Width = 87
        '
        'RptTime
        '
        Me.RptTime.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RptTime.AutoHeight = False
        Me.RptTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptTime.DisplayFormat.FormatString = "G"
        Me.RptTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RptTime.Name = "RptTime"
        '
        'RptLkpSociete
        '
        Me.RptLkpSociete.AutoHeight = False
        Me.RptLkpSociete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpSociete.DisplayMember = "NomSociete"
        Me.RptLkpSociete.Name = "RptLkpSociete"
        Me.RptLkpSociete.NullText = " "
        Me.RptLkpSociete.ValueMember = "CodeSociete"
        '
        'RptTxtTel
        '
        Me.RptTxtTel.AutoHeight = False
        Me.RptTxtTel.Mask.EditMask = "00.00.00.00.00"
        Me.RptTxtTel.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.RptTxtTel.Mask.UseMaskAsDisplayFormat = True
        Me.RptTxtTel.Name = "RptTxtTel"
        '
        'RptBtnEdition
        '
        Me.RptBtnEdition.AutoHeight = False
        Me.RptBtnEdition.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptBtnEdition.Name = "RptBtnEdition"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnExport, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1018, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 1
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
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
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Export"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 118)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1018, 600)
        Me.PanelControl1.TabIndex = 3
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridCtrl)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlUser)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1014, 596)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridCtrl
        '
        Me.GridCtrl.DataSource = Me.XpCollUserSite
        Me.GridCtrl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCtrl.Location = New System.Drawing.Point(12, 341)
        Me.GridCtrl.MainView = Me.GridViewUserSite
        Me.GridCtrl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCtrl.MenuManager = Me.RibbonControl1
        Me.GridCtrl.Name = "GridCtrl"
        Me.GridCtrl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkp})
        Me.GridCtrl.Size = New System.Drawing.Size(990, 243)
        Me.GridCtrl.TabIndex = 4
        Me.GridCtrl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewUserSite})
        '
        'XpCollUserSite
        '
        Me.XpCollUserSite.CriteriaString = "[usi_code] = -1"
        Me.XpCollUserSite.ObjectType = GetType(ZenvaLin.ORDER.UTILISATEUR_SITE)
        Me.XpCollUserSite.Session = Me.UnitOfWork1
        '
        'GridViewUserSite
        '
        Me.GridViewUserSite.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colusi_code, Me.colusi_actif, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.colusi_principal})
        Me.GridViewUserSite.DetailHeight = 431
        Me.GridViewUserSite.GridControl = Me.GridCtrl
        Me.GridViewUserSite.Name = "GridViewUserSite"
        '
        'colusi_code
        '
        Me.colusi_code.FieldName = "usi_code"
        Me.colusi_code.MinWidth = 23
        Me.colusi_code.Name = "colusi_code"
        Me.colusi_code.OptionsColumn.AllowEdit = False
        Me.colusi_code.OptionsColumn.ReadOnly = True
        Me.colusi_code.Width = 87
        '
        'colusi_actif
        '
        Me.colusi_actif.FieldName = "usi_actif"
        Me.colusi_actif.MinWidth = 23
        Me.colusi_actif.Name = "colusi_actif"
        Me.colusi_actif.Visible = True
        Me.colusi_actif.VisibleIndex = 0
        Me.colusi_actif.Width = 87
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "sit_code!"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn1.Width = 87
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RptLkp
        Me.GridColumn2.FieldName = "sit_code!Key"
        Me.GridColumn2.MinWidth = 23
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 1409
        '
        'RptLkp
        '
        Me.RptLkp.AutoHeight = False
        Me.RptLkp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkp.DataSource = Me.XpCollSite
        Me.RptLkp.DisplayMember = "sit_libelle"
        Me.RptLkp.Name = "RptLkp"
        Me.RptLkp.ShowFooter = False
        Me.RptLkp.ShowHeader = False
        Me.RptLkp.ShowLines = False
        Me.RptLkp.ValueMember = "sit_code"
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "CodeUtilisateur!"
        Me.GridColumn3.MinWidth = 23
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn3.Width = 87
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "CodeUtilisateur!Key"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn4.Width = 87
        '
        'colusi_principal
        '
        Me.colusi_principal.FieldName = "usi_principal"
        Me.colusi_principal.MinWidth = 23
        Me.colusi_principal.Name = "colusi_principal"
        Me.colusi_principal.Visible = True
        Me.colusi_principal.VisibleIndex = 2
        Me.colusi_principal.Width = 107
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1014, 596)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GrdCtlUser
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(994, 329)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridCtrl
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 329)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(994, 247)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'XUtilisateursListe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 718)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XUtilisateursListe"
        Me.Text = "Liste des utilisateurs"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollUtilisateurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdVwUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTXT20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTXT50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTXT250, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnEdition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridCtrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollUserSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewUserSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollUtilisateurs As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlUser As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrdVwUser As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCodeUtilisateur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrenom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCodeProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkpProfil As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpVwProfil As DevExpress.Xpo.XPView
    Friend WithEvents RptTXT20 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RptTXT50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RptTXT250 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RptTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents RptLkpSociete As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptTxtTel As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents collogin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmotDePasse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RptMdp As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridCtrl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewUserSite As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollUserSite As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
    Friend WithEvents colusi_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colusi_actif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colusi_principal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptBtnEdition As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colestVendeur As DevExpress.XtraGrid.Columns.GridColumn
End Class
