<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUFicheFTP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUFicheFTP))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAnnuler = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTestConnexion = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.XpCollFTP = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ftp_libelleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_hoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_portTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_userTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_mdpTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_modePassifCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ftp_ttlCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ftp_sshCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ftp_numLigneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_delimiteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_repertoireFtpTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_nomRepertoireBackupTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_repertoireLocalTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollFournisseur = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ftp_extensionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_dernNomFileImportTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_dernDateImportDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ftp_repertoireFtpExportTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_Creneau_dernNomFileImpTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_Creneau_dernDateImpDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ftp_Creneau_numLigneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_creneau_delimiteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_creneau_extensionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_nomFileTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ftp_CreneauNomFileTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GroupFtp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForftp_libelle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_hote = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_port = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_user = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_modePassif = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_ttl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_ssh = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_mdp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupFichier = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForftp_repertoireFtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_repertoireLocal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_nomRepertoireBackup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_repertoireFtpExport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForftp_dernNomFileImport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_dernDateImport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_numLigne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_delimite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_extension = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForftp_nomFile = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForftp_Creneau_dernNomFileImp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_Creneau_dernDateImp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_Creneau_numLigne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_creneau_delimite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForftp_creneau_extension = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForftp_CreneauNomFile = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.ftp_libelleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_hoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_portTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_userTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_mdpTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_modePassifCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_ttlCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_sshCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_numLigneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_delimiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_repertoireFtpTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_nomRepertoireBackupTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_repertoireLocalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_extensionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_dernNomFileImportTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_dernDateImportDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_dernDateImportDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_repertoireFtpExportTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_Creneau_dernNomFileImpTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_Creneau_dernDateImpDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_Creneau_dernDateImpDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_Creneau_numLigneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_creneau_delimiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_creneau_extensionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_nomFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ftp_CreneauNomFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_libelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_hote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_user, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_modePassif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_ttl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_ssh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_mdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_repertoireFtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_repertoireLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_nomRepertoireBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_repertoireFtpExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_dernNomFileImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_dernDateImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_numLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_delimite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_extension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_nomFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_Creneau_dernNomFileImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_Creneau_dernDateImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_Creneau_numLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_creneau_delimite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_creneau_extension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForftp_CreneauNomFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnAnnuler, Me.BarBtnTestConnexion})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1114, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = My.Resources.Resources.actions_checkcircled
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnAnnuler
        '
        Me.BarBtnAnnuler.Caption = "Annuler"
        Me.BarBtnAnnuler.Id = 2
        Me.BarBtnAnnuler.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.BarBtnAnnuler.Name = "BarBtnAnnuler"
        '
        'BarBtnTestConnexion
        '
        Me.BarBtnTestConnexion.Caption = "Test connexion"
        Me.BarBtnTestConnexion.Id = 3
        Me.BarBtnTestConnexion.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnTestConnexion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnTestConnexion.Name = "BarBtnTestConnexion"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAnnuler)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnTestConnexion)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'XpCollFTP
        '
        Me.XpCollFTP.CriteriaString = "[ftp_code] = -1"
        Me.XpCollFTP.ObjectType = GetType(ZenvaLin.ORDER.FTP)
        Me.XpCollFTP.Session = Me.UnitOfWork1
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.ftp_libelleTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_hoteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_portTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_userTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_mdpTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_modePassifCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_ttlCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_sshCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_numLigneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_delimiteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_repertoireFtpTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_nomRepertoireBackupTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_repertoireLocalTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_extensionTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_dernNomFileImportTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_dernDateImportDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_repertoireFtpExportTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_Creneau_dernNomFileImpTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_Creneau_dernDateImpDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_Creneau_numLigneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_creneau_delimiteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_creneau_extensionTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_nomFileTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ftp_CreneauNomFileTextEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollFTP
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.DataLayoutControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(837, 141, 812, 500)
        Me.DataLayoutControl1.Root = Me.Root
        Me.DataLayoutControl1.Size = New System.Drawing.Size(1114, 826)
        Me.DataLayoutControl1.TabIndex = 1
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'ftp_libelleTextEdit
        '
        Me.ftp_libelleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_libelle", True))
        Me.ftp_libelleTextEdit.Location = New System.Drawing.Point(180, 45)
        Me.ftp_libelleTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_libelleTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_libelleTextEdit.Name = "ftp_libelleTextEdit"
        Me.ftp_libelleTextEdit.Size = New System.Drawing.Size(424, 20)
        Me.ftp_libelleTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_libelleTextEdit.TabIndex = 4
        '
        'ftp_hoteTextEdit
        '
        Me.ftp_hoteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_hote", True))
        Me.ftp_hoteTextEdit.Location = New System.Drawing.Point(180, 69)
        Me.ftp_hoteTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_hoteTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_hoteTextEdit.Name = "ftp_hoteTextEdit"
        Me.ftp_hoteTextEdit.Size = New System.Drawing.Size(424, 20)
        Me.ftp_hoteTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_hoteTextEdit.TabIndex = 5
        '
        'ftp_portTextEdit
        '
        Me.ftp_portTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_port", True))
        Me.ftp_portTextEdit.Location = New System.Drawing.Point(764, 69)
        Me.ftp_portTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_portTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_portTextEdit.Name = "ftp_portTextEdit"
        Me.ftp_portTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ftp_portTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ftp_portTextEdit.Properties.Mask.EditMask = "N0"
        Me.ftp_portTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ftp_portTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ftp_portTextEdit.Size = New System.Drawing.Size(326, 20)
        Me.ftp_portTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_portTextEdit.TabIndex = 6
        '
        'ftp_userTextEdit
        '
        Me.ftp_userTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_user", True))
        Me.ftp_userTextEdit.Location = New System.Drawing.Point(180, 93)
        Me.ftp_userTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_userTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_userTextEdit.Name = "ftp_userTextEdit"
        Me.ftp_userTextEdit.Size = New System.Drawing.Size(424, 20)
        Me.ftp_userTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_userTextEdit.TabIndex = 7
        '
        'ftp_mdpTextEdit
        '
        Me.ftp_mdpTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_mdp", True))
        Me.ftp_mdpTextEdit.Location = New System.Drawing.Point(764, 93)
        Me.ftp_mdpTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_mdpTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_mdpTextEdit.Name = "ftp_mdpTextEdit"
        Me.ftp_mdpTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ftp_mdpTextEdit.Size = New System.Drawing.Size(326, 20)
        Me.ftp_mdpTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_mdpTextEdit.TabIndex = 8
        '
        'ftp_modePassifCheckEdit
        '
        Me.ftp_modePassifCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_modePassif", True))
        Me.ftp_modePassifCheckEdit.Location = New System.Drawing.Point(180, 117)
        Me.ftp_modePassifCheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_modePassifCheckEdit.MenuManager = Me.RibbonControl1
        Me.ftp_modePassifCheckEdit.Name = "ftp_modePassifCheckEdit"
        Me.ftp_modePassifCheckEdit.Properties.Caption = ""
        Me.ftp_modePassifCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.ftp_modePassifCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.ftp_modePassifCheckEdit.Size = New System.Drawing.Size(195, 22)
        Me.ftp_modePassifCheckEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_modePassifCheckEdit.TabIndex = 9
        '
        'ftp_ttlCheckEdit
        '
        Me.ftp_ttlCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_ttl", True))
        Me.ftp_ttlCheckEdit.Location = New System.Drawing.Point(180, 143)
        Me.ftp_ttlCheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_ttlCheckEdit.MenuManager = Me.RibbonControl1
        Me.ftp_ttlCheckEdit.Name = "ftp_ttlCheckEdit"
        Me.ftp_ttlCheckEdit.Properties.Caption = ""
        Me.ftp_ttlCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.ftp_ttlCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.ftp_ttlCheckEdit.Size = New System.Drawing.Size(195, 22)
        Me.ftp_ttlCheckEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_ttlCheckEdit.TabIndex = 10
        '
        'ftp_sshCheckEdit
        '
        Me.ftp_sshCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_ssh", True))
        Me.ftp_sshCheckEdit.Location = New System.Drawing.Point(180, 169)
        Me.ftp_sshCheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_sshCheckEdit.MenuManager = Me.RibbonControl1
        Me.ftp_sshCheckEdit.Name = "ftp_sshCheckEdit"
        Me.ftp_sshCheckEdit.Properties.Caption = ""
        Me.ftp_sshCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.ftp_sshCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.ftp_sshCheckEdit.Size = New System.Drawing.Size(195, 22)
        Me.ftp_sshCheckEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_sshCheckEdit.TabIndex = 11
        '
        'ftp_numLigneTextEdit
        '
        Me.ftp_numLigneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_numLigne", True))
        Me.ftp_numLigneTextEdit.Location = New System.Drawing.Point(180, 405)
        Me.ftp_numLigneTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_numLigneTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_numLigneTextEdit.Name = "ftp_numLigneTextEdit"
        Me.ftp_numLigneTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ftp_numLigneTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ftp_numLigneTextEdit.Properties.Mask.EditMask = "N0"
        Me.ftp_numLigneTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ftp_numLigneTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ftp_numLigneTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.ftp_numLigneTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_numLigneTextEdit.TabIndex = 13
        '
        'ftp_delimiteTextEdit
        '
        Me.ftp_delimiteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_delimite", True))
        Me.ftp_delimiteTextEdit.Location = New System.Drawing.Point(180, 429)
        Me.ftp_delimiteTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_delimiteTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_delimiteTextEdit.Name = "ftp_delimiteTextEdit"
        Me.ftp_delimiteTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.ftp_delimiteTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_delimiteTextEdit.TabIndex = 14
        '
        'ftp_repertoireFtpTextEdit
        '
        Me.ftp_repertoireFtpTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_repertoireFtp", True))
        Me.ftp_repertoireFtpTextEdit.Location = New System.Drawing.Point(180, 240)
        Me.ftp_repertoireFtpTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_repertoireFtpTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_repertoireFtpTextEdit.Name = "ftp_repertoireFtpTextEdit"
        Me.ftp_repertoireFtpTextEdit.Size = New System.Drawing.Size(910, 20)
        Me.ftp_repertoireFtpTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_repertoireFtpTextEdit.TabIndex = 15
        '
        'ftp_nomRepertoireBackupTextEdit
        '
        Me.ftp_nomRepertoireBackupTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_nomRepertoireBackup", True))
        Me.ftp_nomRepertoireBackupTextEdit.Location = New System.Drawing.Point(180, 312)
        Me.ftp_nomRepertoireBackupTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_nomRepertoireBackupTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_nomRepertoireBackupTextEdit.Name = "ftp_nomRepertoireBackupTextEdit"
        Me.ftp_nomRepertoireBackupTextEdit.Size = New System.Drawing.Size(619, 20)
        Me.ftp_nomRepertoireBackupTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_nomRepertoireBackupTextEdit.TabIndex = 17
        '
        'ftp_repertoireLocalTextEdit
        '
        Me.ftp_repertoireLocalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_repertoireLocal", True))
        Me.ftp_repertoireLocalTextEdit.Location = New System.Drawing.Point(180, 264)
        Me.ftp_repertoireLocalTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_repertoireLocalTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_repertoireLocalTextEdit.Name = "ftp_repertoireLocalTextEdit"
        Me.ftp_repertoireLocalTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ftp_repertoireLocalTextEdit.Size = New System.Drawing.Size(910, 20)
        Me.ftp_repertoireLocalTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_repertoireLocalTextEdit.TabIndex = 16
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_fournisseur!Key", True))
        Me.TextEdit1.Location = New System.Drawing.Point(764, 45)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextEdit1.MenuManager = Me.RibbonControl1
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TextEdit1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Fournisseur", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.TextEdit1.Properties.DataSource = Me.XpCollFournisseur
        Me.TextEdit1.Properties.DisplayMember = "cli_facintitule"
        Me.TextEdit1.Properties.NullText = ""
        Me.TextEdit1.Properties.ValueMember = "cli_code"
        Me.TextEdit1.Size = New System.Drawing.Size(326, 20)
        Me.TextEdit1.StyleController = Me.DataLayoutControl1
        Me.TextEdit1.TabIndex = 12
        '
        'XpCollFournisseur
        '
        Me.XpCollFournisseur.CriteriaString = "[cli_type] = 'FOURNISSEUR'"
        Me.XpCollFournisseur.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollFournisseur.Session = Me.UnitOfWork1
        '
        'ftp_extensionTextEdit
        '
        Me.ftp_extensionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_extension", True))
        Me.ftp_extensionTextEdit.Location = New System.Drawing.Point(180, 453)
        Me.ftp_extensionTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_extensionTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_extensionTextEdit.Name = "ftp_extensionTextEdit"
        Me.ftp_extensionTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.ftp_extensionTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_extensionTextEdit.TabIndex = 18
        '
        'ftp_dernNomFileImportTextEdit
        '
        Me.ftp_dernNomFileImportTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_dernNomFileImport", True))
        Me.ftp_dernNomFileImportTextEdit.Location = New System.Drawing.Point(180, 477)
        Me.ftp_dernNomFileImportTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_dernNomFileImportTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_dernNomFileImportTextEdit.Name = "ftp_dernNomFileImportTextEdit"
        Me.ftp_dernNomFileImportTextEdit.Size = New System.Drawing.Size(461, 20)
        Me.ftp_dernNomFileImportTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_dernNomFileImportTextEdit.TabIndex = 19
        '
        'ftp_dernDateImportDateEdit
        '
        Me.ftp_dernDateImportDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_dernDateImport", True))
        Me.ftp_dernDateImportDateEdit.EditValue = Nothing
        Me.ftp_dernDateImportDateEdit.Location = New System.Drawing.Point(801, 477)
        Me.ftp_dernDateImportDateEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_dernDateImportDateEdit.MenuManager = Me.RibbonControl1
        Me.ftp_dernDateImportDateEdit.Name = "ftp_dernDateImportDateEdit"
        Me.ftp_dernDateImportDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ftp_dernDateImportDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ftp_dernDateImportDateEdit.Size = New System.Drawing.Size(137, 20)
        Me.ftp_dernDateImportDateEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_dernDateImportDateEdit.TabIndex = 20
        '
        'ftp_repertoireFtpExportTextEdit
        '
        Me.ftp_repertoireFtpExportTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_repertoireFtpExport", True))
        Me.ftp_repertoireFtpExportTextEdit.Location = New System.Drawing.Point(180, 288)
        Me.ftp_repertoireFtpExportTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ftp_repertoireFtpExportTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_repertoireFtpExportTextEdit.Name = "ftp_repertoireFtpExportTextEdit"
        Me.ftp_repertoireFtpExportTextEdit.Size = New System.Drawing.Size(910, 20)
        Me.ftp_repertoireFtpExportTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_repertoireFtpExportTextEdit.TabIndex = 21
        '
        'ftp_Creneau_dernNomFileImpTextEdit
        '
        Me.ftp_Creneau_dernNomFileImpTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_Creneau_dernNomFileImp", True))
        Me.ftp_Creneau_dernNomFileImpTextEdit.Location = New System.Drawing.Point(180, 642)
        Me.ftp_Creneau_dernNomFileImpTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_Creneau_dernNomFileImpTextEdit.Name = "ftp_Creneau_dernNomFileImpTextEdit"
        Me.ftp_Creneau_dernNomFileImpTextEdit.Size = New System.Drawing.Size(463, 20)
        Me.ftp_Creneau_dernNomFileImpTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_Creneau_dernNomFileImpTextEdit.TabIndex = 22
        '
        'ftp_Creneau_dernDateImpDateEdit
        '
        Me.ftp_Creneau_dernDateImpDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_Creneau_dernDateImp", True))
        Me.ftp_Creneau_dernDateImpDateEdit.EditValue = Nothing
        Me.ftp_Creneau_dernDateImpDateEdit.Location = New System.Drawing.Point(803, 642)
        Me.ftp_Creneau_dernDateImpDateEdit.MenuManager = Me.RibbonControl1
        Me.ftp_Creneau_dernDateImpDateEdit.Name = "ftp_Creneau_dernDateImpDateEdit"
        Me.ftp_Creneau_dernDateImpDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ftp_Creneau_dernDateImpDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ftp_Creneau_dernDateImpDateEdit.Size = New System.Drawing.Size(134, 20)
        Me.ftp_Creneau_dernDateImpDateEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_Creneau_dernDateImpDateEdit.TabIndex = 23
        '
        'ftp_Creneau_numLigneTextEdit
        '
        Me.ftp_Creneau_numLigneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_Creneau_numLigne", True))
        Me.ftp_Creneau_numLigneTextEdit.Location = New System.Drawing.Point(180, 570)
        Me.ftp_Creneau_numLigneTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_Creneau_numLigneTextEdit.Name = "ftp_Creneau_numLigneTextEdit"
        Me.ftp_Creneau_numLigneTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ftp_Creneau_numLigneTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ftp_Creneau_numLigneTextEdit.Properties.Mask.EditMask = "N0"
        Me.ftp_Creneau_numLigneTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ftp_Creneau_numLigneTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ftp_Creneau_numLigneTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.ftp_Creneau_numLigneTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_Creneau_numLigneTextEdit.TabIndex = 24
        '
        'ftp_creneau_delimiteTextEdit
        '
        Me.ftp_creneau_delimiteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_creneau_delimite", True))
        Me.ftp_creneau_delimiteTextEdit.Location = New System.Drawing.Point(180, 594)
        Me.ftp_creneau_delimiteTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_creneau_delimiteTextEdit.Name = "ftp_creneau_delimiteTextEdit"
        Me.ftp_creneau_delimiteTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.ftp_creneau_delimiteTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_creneau_delimiteTextEdit.TabIndex = 25
        '
        'ftp_creneau_extensionTextEdit
        '
        Me.ftp_creneau_extensionTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_creneau_extension", True))
        Me.ftp_creneau_extensionTextEdit.Location = New System.Drawing.Point(180, 618)
        Me.ftp_creneau_extensionTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_creneau_extensionTextEdit.Name = "ftp_creneau_extensionTextEdit"
        Me.ftp_creneau_extensionTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.ftp_creneau_extensionTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_creneau_extensionTextEdit.TabIndex = 26
        '
        'ftp_nomFileTextEdit
        '
        Me.ftp_nomFileTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_nomFile", True))
        Me.ftp_nomFileTextEdit.Location = New System.Drawing.Point(180, 381)
        Me.ftp_nomFileTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_nomFileTextEdit.Name = "ftp_nomFileTextEdit"
        Me.ftp_nomFileTextEdit.Size = New System.Drawing.Size(249, 20)
        Me.ftp_nomFileTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_nomFileTextEdit.TabIndex = 27
        '
        'ftp_CreneauNomFileTextEdit
        '
        Me.ftp_CreneauNomFileTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollFTP, "ftp_CreneauNomFile", True))
        Me.ftp_CreneauNomFileTextEdit.Location = New System.Drawing.Point(180, 546)
        Me.ftp_CreneauNomFileTextEdit.MenuManager = Me.RibbonControl1
        Me.ftp_CreneauNomFileTextEdit.Name = "ftp_CreneauNomFileTextEdit"
        Me.ftp_CreneauNomFileTextEdit.Size = New System.Drawing.Size(249, 20)
        Me.ftp_CreneauNomFileTextEdit.StyleController = Me.DataLayoutControl1
        Me.ftp_CreneauNomFileTextEdit.TabIndex = 28
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1114, 826)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AllowDrawBackground = False
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupFtp, Me.GroupFichier, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1094, 806)
        '
        'GroupFtp
        '
        Me.GroupFtp.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupFtp.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupFtp.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupFtp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForftp_libelle, Me.LayoutControlItem1, Me.ItemForftp_hote, Me.ItemForftp_port, Me.ItemForftp_user, Me.ItemForftp_modePassif, Me.ItemForftp_ttl, Me.ItemForftp_ssh, Me.ItemForftp_mdp, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.GroupFtp.Location = New System.Drawing.Point(0, 0)
        Me.GroupFtp.Name = "GroupFtp"
        Me.GroupFtp.Size = New System.Drawing.Size(1094, 195)
        Me.GroupFtp.Text = "Informations de connexion"
        '
        'ItemForftp_libelle
        '
        Me.ItemForftp_libelle.Control = Me.ftp_libelleTextEdit
        Me.ItemForftp_libelle.Location = New System.Drawing.Point(0, 0)
        Me.ItemForftp_libelle.Name = "ItemForftp_libelle"
        Me.ItemForftp_libelle.Size = New System.Drawing.Size(584, 24)
        Me.ItemForftp_libelle.Text = "ftp_libelle"
        Me.ItemForftp_libelle.TextSize = New System.Drawing.Size(153, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(584, 0)
        Me.LayoutControlItem1.Name = "ItemForftp_fournisseur!Key"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(486, 24)
        Me.LayoutControlItem1.Text = "ftp_fournisseur"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_hote
        '
        Me.ItemForftp_hote.Control = Me.ftp_hoteTextEdit
        Me.ItemForftp_hote.Location = New System.Drawing.Point(0, 24)
        Me.ItemForftp_hote.Name = "ItemForftp_hote"
        Me.ItemForftp_hote.Size = New System.Drawing.Size(584, 24)
        Me.ItemForftp_hote.Text = "ftp_hote"
        Me.ItemForftp_hote.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_port
        '
        Me.ItemForftp_port.Control = Me.ftp_portTextEdit
        Me.ItemForftp_port.Location = New System.Drawing.Point(584, 24)
        Me.ItemForftp_port.Name = "ItemForftp_port"
        Me.ItemForftp_port.Size = New System.Drawing.Size(486, 24)
        Me.ItemForftp_port.Text = "ftp_port"
        Me.ItemForftp_port.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_user
        '
        Me.ItemForftp_user.Control = Me.ftp_userTextEdit
        Me.ItemForftp_user.Location = New System.Drawing.Point(0, 48)
        Me.ItemForftp_user.Name = "ItemForftp_user"
        Me.ItemForftp_user.Size = New System.Drawing.Size(584, 24)
        Me.ItemForftp_user.Text = "ftp_user"
        Me.ItemForftp_user.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_modePassif
        '
        Me.ItemForftp_modePassif.Control = Me.ftp_modePassifCheckEdit
        Me.ItemForftp_modePassif.Location = New System.Drawing.Point(0, 72)
        Me.ItemForftp_modePassif.Name = "ItemForftp_modePassif"
        Me.ItemForftp_modePassif.Size = New System.Drawing.Size(355, 26)
        Me.ItemForftp_modePassif.Text = "ftp_mode Passif"
        Me.ItemForftp_modePassif.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_ttl
        '
        Me.ItemForftp_ttl.Control = Me.ftp_ttlCheckEdit
        Me.ItemForftp_ttl.Location = New System.Drawing.Point(0, 98)
        Me.ItemForftp_ttl.Name = "ItemForftp_ttl"
        Me.ItemForftp_ttl.Size = New System.Drawing.Size(355, 26)
        Me.ItemForftp_ttl.Text = "ftp_ttl"
        Me.ItemForftp_ttl.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_ssh
        '
        Me.ItemForftp_ssh.Control = Me.ftp_sshCheckEdit
        Me.ItemForftp_ssh.Location = New System.Drawing.Point(0, 124)
        Me.ItemForftp_ssh.Name = "ItemForftp_ssh"
        Me.ItemForftp_ssh.Size = New System.Drawing.Size(355, 26)
        Me.ItemForftp_ssh.Text = "ftp_ssh"
        Me.ItemForftp_ssh.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_mdp
        '
        Me.ItemForftp_mdp.Control = Me.ftp_mdpTextEdit
        Me.ItemForftp_mdp.Location = New System.Drawing.Point(584, 48)
        Me.ItemForftp_mdp.Name = "ItemForftp_mdp"
        Me.ItemForftp_mdp.Size = New System.Drawing.Size(486, 24)
        Me.ItemForftp_mdp.Text = "ftp_mdp"
        Me.ItemForftp_mdp.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(355, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(715, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(355, 98)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(715, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(355, 124)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(715, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupFichier
        '
        Me.GroupFichier.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupFichier.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupFichier.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupFichier.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForftp_repertoireFtp, Me.ItemForftp_repertoireLocal, Me.ItemForftp_nomRepertoireBackup, Me.ItemForftp_repertoireFtpExport, Me.EmptySpaceItem8})
        Me.GroupFichier.Location = New System.Drawing.Point(0, 195)
        Me.GroupFichier.Name = "GroupFichier"
        Me.GroupFichier.Size = New System.Drawing.Size(1094, 141)
        Me.GroupFichier.Text = "Fichier"
        '
        'ItemForftp_repertoireFtp
        '
        Me.ItemForftp_repertoireFtp.Control = Me.ftp_repertoireFtpTextEdit
        Me.ItemForftp_repertoireFtp.Location = New System.Drawing.Point(0, 0)
        Me.ItemForftp_repertoireFtp.Name = "ItemForftp_repertoireFtp"
        Me.ItemForftp_repertoireFtp.Size = New System.Drawing.Size(1070, 24)
        Me.ItemForftp_repertoireFtp.Text = "ftp_repertoire Ftp"
        Me.ItemForftp_repertoireFtp.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_repertoireLocal
        '
        Me.ItemForftp_repertoireLocal.Control = Me.ftp_repertoireLocalTextEdit
        Me.ItemForftp_repertoireLocal.Location = New System.Drawing.Point(0, 24)
        Me.ItemForftp_repertoireLocal.Name = "ItemForftp_repertoireLocal"
        Me.ItemForftp_repertoireLocal.Size = New System.Drawing.Size(1070, 24)
        Me.ItemForftp_repertoireLocal.Text = "ftp_repertoire Local"
        Me.ItemForftp_repertoireLocal.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_nomRepertoireBackup
        '
        Me.ItemForftp_nomRepertoireBackup.Control = Me.ftp_nomRepertoireBackupTextEdit
        Me.ItemForftp_nomRepertoireBackup.Location = New System.Drawing.Point(0, 72)
        Me.ItemForftp_nomRepertoireBackup.Name = "ItemForftp_nomRepertoireBackup"
        Me.ItemForftp_nomRepertoireBackup.Size = New System.Drawing.Size(779, 24)
        Me.ItemForftp_nomRepertoireBackup.Text = "ftp_nom Repertoire Backup"
        Me.ItemForftp_nomRepertoireBackup.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_repertoireFtpExport
        '
        Me.ItemForftp_repertoireFtpExport.Control = Me.ftp_repertoireFtpExportTextEdit
        Me.ItemForftp_repertoireFtpExport.Location = New System.Drawing.Point(0, 48)
        Me.ItemForftp_repertoireFtpExport.Name = "ItemForftp_repertoireFtpExport"
        Me.ItemForftp_repertoireFtpExport.Size = New System.Drawing.Size(1070, 24)
        Me.ItemForftp_repertoireFtpExport.Text = "ftp_repertoire Ftp Export"
        Me.ItemForftp_repertoireFtpExport.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(779, 72)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(291, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForftp_dernNomFileImport, Me.ItemForftp_dernDateImport, Me.ItemForftp_numLigne, Me.ItemForftp_delimite, Me.ItemForftp_extension, Me.EmptySpaceItem6, Me.ItemForftp_nomFile, Me.EmptySpaceItem5, Me.EmptySpaceItem13, Me.EmptySpaceItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1094, 165)
        Me.LayoutControlGroup2.Text = "Cadencier"
        '
        'ItemForftp_dernNomFileImport
        '
        Me.ItemForftp_dernNomFileImport.Control = Me.ftp_dernNomFileImportTextEdit
        Me.ItemForftp_dernNomFileImport.Location = New System.Drawing.Point(0, 96)
        Me.ItemForftp_dernNomFileImport.Name = "ItemForftp_dernNomFileImport"
        Me.ItemForftp_dernNomFileImport.Size = New System.Drawing.Size(621, 24)
        Me.ItemForftp_dernNomFileImport.Text = "ftp_dern Nom File Import"
        Me.ItemForftp_dernNomFileImport.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_dernDateImport
        '
        Me.ItemForftp_dernDateImport.Control = Me.ftp_dernDateImportDateEdit
        Me.ItemForftp_dernDateImport.Location = New System.Drawing.Point(621, 96)
        Me.ItemForftp_dernDateImport.Name = "ItemForftp_dernDateImport"
        Me.ItemForftp_dernDateImport.Size = New System.Drawing.Size(297, 24)
        Me.ItemForftp_dernDateImport.Text = "ftp_dern Date Import"
        Me.ItemForftp_dernDateImport.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_numLigne
        '
        Me.ItemForftp_numLigne.Control = Me.ftp_numLigneTextEdit
        Me.ItemForftp_numLigne.Location = New System.Drawing.Point(0, 24)
        Me.ItemForftp_numLigne.Name = "ItemForftp_numLigne"
        Me.ItemForftp_numLigne.Size = New System.Drawing.Size(210, 24)
        Me.ItemForftp_numLigne.Text = "ftp_num Ligne"
        Me.ItemForftp_numLigne.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_delimite
        '
        Me.ItemForftp_delimite.Control = Me.ftp_delimiteTextEdit
        Me.ItemForftp_delimite.Location = New System.Drawing.Point(0, 48)
        Me.ItemForftp_delimite.Name = "ItemForftp_delimite"
        Me.ItemForftp_delimite.Size = New System.Drawing.Size(210, 24)
        Me.ItemForftp_delimite.Text = "ftp_delimite"
        Me.ItemForftp_delimite.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_extension
        '
        Me.ItemForftp_extension.Control = Me.ftp_extensionTextEdit
        Me.ItemForftp_extension.Location = New System.Drawing.Point(0, 72)
        Me.ItemForftp_extension.Name = "ItemForftp_extension"
        Me.ItemForftp_extension.Size = New System.Drawing.Size(210, 24)
        Me.ItemForftp_extension.Text = "ftp_extension"
        Me.ItemForftp_extension.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(210, 72)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(860, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForftp_nomFile
        '
        Me.ItemForftp_nomFile.Control = Me.ftp_nomFileTextEdit
        Me.ItemForftp_nomFile.Location = New System.Drawing.Point(0, 0)
        Me.ItemForftp_nomFile.Name = "ItemForftp_nomFile"
        Me.ItemForftp_nomFile.Size = New System.Drawing.Size(409, 24)
        Me.ItemForftp_nomFile.Text = "ftp_nom File"
        Me.ItemForftp_nomFile.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(210, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(860, 48)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(918, 96)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(152, 24)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(409, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(661, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForftp_Creneau_dernNomFileImp, Me.ItemForftp_Creneau_dernDateImp, Me.ItemForftp_Creneau_numLigne, Me.ItemForftp_creneau_delimite, Me.ItemForftp_creneau_extension, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.ItemForftp_CreneauNomFile, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem14})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 501)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1094, 305)
        Me.LayoutControlGroup3.Text = "Créneau horaire de livraison"
        '
        'ItemForftp_Creneau_dernNomFileImp
        '
        Me.ItemForftp_Creneau_dernNomFileImp.Control = Me.ftp_Creneau_dernNomFileImpTextEdit
        Me.ItemForftp_Creneau_dernNomFileImp.Location = New System.Drawing.Point(0, 96)
        Me.ItemForftp_Creneau_dernNomFileImp.Name = "ItemForftp_Creneau_dernNomFileImp"
        Me.ItemForftp_Creneau_dernNomFileImp.Size = New System.Drawing.Size(623, 24)
        Me.ItemForftp_Creneau_dernNomFileImp.Text = "ftp_Creneau_dern Nom File Imp"
        Me.ItemForftp_Creneau_dernNomFileImp.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_Creneau_dernDateImp
        '
        Me.ItemForftp_Creneau_dernDateImp.Control = Me.ftp_Creneau_dernDateImpDateEdit
        Me.ItemForftp_Creneau_dernDateImp.Location = New System.Drawing.Point(623, 96)
        Me.ItemForftp_Creneau_dernDateImp.Name = "ItemForftp_Creneau_dernDateImp"
        Me.ItemForftp_Creneau_dernDateImp.Size = New System.Drawing.Size(294, 24)
        Me.ItemForftp_Creneau_dernDateImp.Text = "ftp_Creneau_dern Date Imp"
        Me.ItemForftp_Creneau_dernDateImp.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_Creneau_numLigne
        '
        Me.ItemForftp_Creneau_numLigne.Control = Me.ftp_Creneau_numLigneTextEdit
        Me.ItemForftp_Creneau_numLigne.Location = New System.Drawing.Point(0, 24)
        Me.ItemForftp_Creneau_numLigne.Name = "ItemForftp_Creneau_numLigne"
        Me.ItemForftp_Creneau_numLigne.Size = New System.Drawing.Size(210, 24)
        Me.ItemForftp_Creneau_numLigne.Text = "ftp_Creneau_num Ligne"
        Me.ItemForftp_Creneau_numLigne.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_creneau_delimite
        '
        Me.ItemForftp_creneau_delimite.Control = Me.ftp_creneau_delimiteTextEdit
        Me.ItemForftp_creneau_delimite.Location = New System.Drawing.Point(0, 48)
        Me.ItemForftp_creneau_delimite.Name = "ItemForftp_creneau_delimite"
        Me.ItemForftp_creneau_delimite.Size = New System.Drawing.Size(210, 24)
        Me.ItemForftp_creneau_delimite.Text = "ftp_creneau_delimite"
        Me.ItemForftp_creneau_delimite.TextSize = New System.Drawing.Size(153, 13)
        '
        'ItemForftp_creneau_extension
        '
        Me.ItemForftp_creneau_extension.Control = Me.ftp_creneau_extensionTextEdit
        Me.ItemForftp_creneau_extension.Location = New System.Drawing.Point(0, 72)
        Me.ItemForftp_creneau_extension.Name = "ItemForftp_creneau_extension"
        Me.ItemForftp_creneau_extension.Size = New System.Drawing.Size(210, 24)
        Me.ItemForftp_creneau_extension.Text = "ftp_creneau_extension"
        Me.ItemForftp_creneau_extension.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(210, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(860, 48)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(210, 72)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(860, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForftp_CreneauNomFile
        '
        Me.ItemForftp_CreneauNomFile.Control = Me.ftp_CreneauNomFileTextEdit
        Me.ItemForftp_CreneauNomFile.Location = New System.Drawing.Point(0, 0)
        Me.ItemForftp_CreneauNomFile.Name = "ItemForftp_CreneauNomFile"
        Me.ItemForftp_CreneauNomFile.Size = New System.Drawing.Size(409, 24)
        Me.ItemForftp_CreneauNomFile.Text = "ftp_Creneau Nom File"
        Me.ItemForftp_CreneauNomFile.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(409, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(661, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(917, 96)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(153, 24)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(1070, 140)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'XRUFicheFTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1114, 922)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "XRUFicheFTP"
        Me.Text = "Fiche FTP"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.ftp_libelleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_hoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_portTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_userTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_mdpTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_modePassifCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_ttlCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_sshCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_numLigneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_delimiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_repertoireFtpTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_nomRepertoireBackupTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_repertoireLocalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_extensionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_dernNomFileImportTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_dernDateImportDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_dernDateImportDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_repertoireFtpExportTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_Creneau_dernNomFileImpTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_Creneau_dernDateImpDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_Creneau_dernDateImpDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_Creneau_numLigneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_creneau_delimiteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_creneau_extensionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_nomFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ftp_CreneauNomFileTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_libelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_hote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_user, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_modePassif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_ttl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_ssh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_mdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_repertoireFtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_repertoireLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_nomRepertoireBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_repertoireFtpExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_dernNomFileImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_dernDateImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_numLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_delimite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_extension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_nomFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_Creneau_dernNomFileImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_Creneau_dernDateImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_Creneau_numLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_creneau_delimite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_creneau_extension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForftp_CreneauNomFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XpCollFTP As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents ftp_libelleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_hoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_portTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_userTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_mdpTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_modePassifCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ftp_ttlCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ftp_sshCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ftp_numLigneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_delimiteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_repertoireFtpTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_nomRepertoireBackupTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_repertoireLocalTextEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GroupFtp As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForftp_libelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_hote As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_port As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_user As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_mdp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_modePassif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_ttl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_ssh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupFichier As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForftp_numLigne As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_delimite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_repertoireFtp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_repertoireLocal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_nomRepertoireBackup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents XpCollFournisseur As DevExpress.Xpo.XPCollection
    Friend WithEvents ftp_extensionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForftp_extension As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ftp_dernNomFileImportTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_dernDateImportDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ItemForftp_dernDateImport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_dernNomFileImport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ftp_repertoireFtpExportTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForftp_repertoireFtpExport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarBtnTestConnexion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ftp_Creneau_dernNomFileImpTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_Creneau_dernDateImpDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForftp_Creneau_dernNomFileImp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_Creneau_dernDateImp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ftp_Creneau_numLigneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_creneau_delimiteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_creneau_extensionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ItemForftp_Creneau_numLigne As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_creneau_delimite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_creneau_extension As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ftp_nomFileTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ftp_CreneauNomFileTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForftp_nomFile As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForftp_CreneauNomFile As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
End Class
