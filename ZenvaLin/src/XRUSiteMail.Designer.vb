<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUSiteMail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUSiteMail))
        Me.XpCollSiteMail = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.GroupAction = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GroupFermer = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.SplSignature = New DevExpress.XtraEditors.SimpleButton()
        Me.SplTest = New DevExpress.XtraEditors.SimpleButton()
        Me.sitm_mailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_hoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_portTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_smptUserTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_smptMdpTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_authentificationCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.sitm_envoiSecuriseCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.sitm_MailDestinataireTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_MailAvecSignatureCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.sitm_clientIdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_cleSecretTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sitm_optOauth2CheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.sitm_imgSignatureTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsitm_MailDestinataire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_mail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_hote = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_port = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_smptUser = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_smptMdp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_authentification = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_envoiSecurise = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtrlBtnTest = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForsitm_MailAvecSignature = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForsitm_optOauth2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_clientId = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_cleSecret = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsitm_imgSignature = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.sitm_sansOptSecuriteCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ItemForsitm_sansOptSecurite = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.XpCollSiteMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.sitm_mailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_hoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_portTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_smptUserTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_smptMdpTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_authentificationCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_envoiSecuriseCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_MailDestinataireTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_MailAvecSignatureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_clientIdTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_cleSecretTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_optOauth2CheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_imgSignatureTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_MailDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_mail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_hote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_smptUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_smptMdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_authentification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_envoiSecurise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlBtnTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_MailAvecSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_optOauth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_clientId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_cleSecret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_imgSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sitm_sansOptSecuriteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsitm_sansOptSecurite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollSiteMail
        '
        Me.XpCollSiteMail.CriteriaString = "[sitm_code] = -1"
        Me.XpCollSiteMail.ObjectType = GetType(ZenvaLin.ORDER.SITE_MAIL)
        Me.XpCollSiteMail.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnSupprimer, Me.BarBtnFermer, Me.BarBtnValider})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.RibbonControl1.Size = New System.Drawing.Size(698, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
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
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 4
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.GroupAction, Me.GroupFermer})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'GroupAction
        '
        Me.GroupAction.ItemLinks.Add(Me.BarBtnValider)
        Me.GroupAction.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.GroupAction.Name = "GroupAction"
        Me.GroupAction.Text = "Actions"
        '
        'GroupFermer
        '
        Me.GroupFermer.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.GroupFermer.ItemLinks.Add(Me.BarBtnFermer)
        Me.GroupFermer.Name = "GroupFermer"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.DataLayoutControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(698, 456)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.SplSignature)
        Me.DataLayoutControl1.Controls.Add(Me.SplTest)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_mailTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_hoteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_portTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_smptUserTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_smptMdpTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_authentificationCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_envoiSecuriseCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_MailDestinataireTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_MailAvecSignatureCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_clientIdTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_cleSecretTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_optOauth2CheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_imgSignatureTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.sitm_sansOptSecuriteCheckEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollSiteMail
        Me.DataLayoutControl1.Location = New System.Drawing.Point(11, 10)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(741, 138, 650, 400)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(676, 436)
        Me.DataLayoutControl1.TabIndex = 4
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'SplSignature
        '
        Me.SplSignature.ImageOptions.SvgImage = My.Resources.Resources.bo_contact
        Me.SplSignature.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplSignature.Location = New System.Drawing.Point(524, 365)
        Me.SplSignature.Name = "SplSignature"
        Me.SplSignature.Size = New System.Drawing.Size(130, 22)
        Me.SplSignature.StyleController = Me.DataLayoutControl1
        Me.SplSignature.TabIndex = 13
        Me.SplSignature.Text = "Signature"
        '
        'SplTest
        '
        Me.SplTest.ImageOptions.SvgImage = CType(resources.GetObject("SplTest.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplTest.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplTest.Location = New System.Drawing.Point(524, 313)
        Me.SplTest.Name = "SplTest"
        Me.SplTest.Size = New System.Drawing.Size(130, 22)
        Me.SplTest.StyleController = Me.DataLayoutControl1
        Me.SplTest.TabIndex = 12
        Me.SplTest.Text = "Tester l'envoi de mail"
        '
        'sitm_mailTextEdit
        '
        Me.sitm_mailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_mail", True))
        Me.sitm_mailTextEdit.Location = New System.Drawing.Point(144, 41)
        Me.sitm_mailTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_mailTextEdit.Name = "sitm_mailTextEdit"
        Me.sitm_mailTextEdit.Size = New System.Drawing.Size(510, 20)
        Me.sitm_mailTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_mailTextEdit.TabIndex = 4
        '
        'sitm_hoteTextEdit
        '
        Me.sitm_hoteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_hote", True))
        Me.sitm_hoteTextEdit.Location = New System.Drawing.Point(144, 65)
        Me.sitm_hoteTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_hoteTextEdit.Name = "sitm_hoteTextEdit"
        Me.sitm_hoteTextEdit.Size = New System.Drawing.Size(510, 20)
        Me.sitm_hoteTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_hoteTextEdit.TabIndex = 5
        '
        'sitm_portTextEdit
        '
        Me.sitm_portTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_port", True))
        Me.sitm_portTextEdit.Location = New System.Drawing.Point(144, 89)
        Me.sitm_portTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_portTextEdit.Name = "sitm_portTextEdit"
        Me.sitm_portTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.sitm_portTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.sitm_portTextEdit.Properties.Mask.EditMask = "N0"
        Me.sitm_portTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.sitm_portTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.sitm_portTextEdit.Size = New System.Drawing.Size(63, 20)
        Me.sitm_portTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_portTextEdit.TabIndex = 6
        '
        'sitm_smptUserTextEdit
        '
        Me.sitm_smptUserTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_smptUser", True))
        Me.sitm_smptUserTextEdit.Location = New System.Drawing.Point(144, 113)
        Me.sitm_smptUserTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_smptUserTextEdit.Name = "sitm_smptUserTextEdit"
        Me.sitm_smptUserTextEdit.Size = New System.Drawing.Size(510, 20)
        Me.sitm_smptUserTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_smptUserTextEdit.TabIndex = 7
        '
        'sitm_smptMdpTextEdit
        '
        Me.sitm_smptMdpTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_smptMdp", True))
        Me.sitm_smptMdpTextEdit.Location = New System.Drawing.Point(144, 137)
        Me.sitm_smptMdpTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_smptMdpTextEdit.Name = "sitm_smptMdpTextEdit"
        Me.sitm_smptMdpTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.sitm_smptMdpTextEdit.Size = New System.Drawing.Size(510, 20)
        Me.sitm_smptMdpTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_smptMdpTextEdit.TabIndex = 8
        '
        'sitm_authentificationCheckEdit
        '
        Me.sitm_authentificationCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_authentification", True))
        Me.sitm_authentificationCheckEdit.Location = New System.Drawing.Point(144, 161)
        Me.sitm_authentificationCheckEdit.MenuManager = Me.RibbonControl1
        Me.sitm_authentificationCheckEdit.Name = "sitm_authentificationCheckEdit"
        Me.sitm_authentificationCheckEdit.Properties.Caption = ""
        Me.sitm_authentificationCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox2
        Me.sitm_authentificationCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.sitm_authentificationCheckEdit.Size = New System.Drawing.Size(27, 22)
        Me.sitm_authentificationCheckEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_authentificationCheckEdit.TabIndex = 9
        '
        'sitm_envoiSecuriseCheckEdit
        '
        Me.sitm_envoiSecuriseCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_envoiSecurise", True))
        Me.sitm_envoiSecuriseCheckEdit.Location = New System.Drawing.Point(144, 187)
        Me.sitm_envoiSecuriseCheckEdit.MenuManager = Me.RibbonControl1
        Me.sitm_envoiSecuriseCheckEdit.Name = "sitm_envoiSecuriseCheckEdit"
        Me.sitm_envoiSecuriseCheckEdit.Properties.Caption = ""
        Me.sitm_envoiSecuriseCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox2
        Me.sitm_envoiSecuriseCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.sitm_envoiSecuriseCheckEdit.Size = New System.Drawing.Size(27, 22)
        Me.sitm_envoiSecuriseCheckEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_envoiSecuriseCheckEdit.TabIndex = 10
        '
        'sitm_MailDestinataireTextEdit
        '
        Me.sitm_MailDestinataireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_MailDestinataire", True))
        Me.sitm_MailDestinataireTextEdit.Location = New System.Drawing.Point(144, 313)
        Me.sitm_MailDestinataireTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_MailDestinataireTextEdit.Name = "sitm_MailDestinataireTextEdit"
        Me.sitm_MailDestinataireTextEdit.Size = New System.Drawing.Size(376, 20)
        Me.sitm_MailDestinataireTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_MailDestinataireTextEdit.TabIndex = 11
        '
        'sitm_MailAvecSignatureCheckEdit
        '
        Me.sitm_MailAvecSignatureCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_MailAvecSignature", True))
        Me.sitm_MailAvecSignatureCheckEdit.Location = New System.Drawing.Point(144, 339)
        Me.sitm_MailAvecSignatureCheckEdit.MenuManager = Me.RibbonControl1
        Me.sitm_MailAvecSignatureCheckEdit.Name = "sitm_MailAvecSignatureCheckEdit"
        Me.sitm_MailAvecSignatureCheckEdit.Properties.Caption = ""
        Me.sitm_MailAvecSignatureCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox2
        Me.sitm_MailAvecSignatureCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.sitm_MailAvecSignatureCheckEdit.Size = New System.Drawing.Size(22, 22)
        Me.sitm_MailAvecSignatureCheckEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_MailAvecSignatureCheckEdit.TabIndex = 14
        '
        'sitm_clientIdTextEdit
        '
        Me.sitm_clientIdTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_clientId", True))
        Me.sitm_clientIdTextEdit.Location = New System.Drawing.Point(144, 265)
        Me.sitm_clientIdTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.sitm_clientIdTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_clientIdTextEdit.Name = "sitm_clientIdTextEdit"
        Me.sitm_clientIdTextEdit.Size = New System.Drawing.Size(510, 20)
        Me.sitm_clientIdTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_clientIdTextEdit.TabIndex = 15
        '
        'sitm_cleSecretTextEdit
        '
        Me.sitm_cleSecretTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_cleSecret", True))
        Me.sitm_cleSecretTextEdit.Location = New System.Drawing.Point(144, 289)
        Me.sitm_cleSecretTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.sitm_cleSecretTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_cleSecretTextEdit.Name = "sitm_cleSecretTextEdit"
        Me.sitm_cleSecretTextEdit.Size = New System.Drawing.Size(510, 20)
        Me.sitm_cleSecretTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_cleSecretTextEdit.TabIndex = 16
        '
        'sitm_optOauth2CheckEdit
        '
        Me.sitm_optOauth2CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_optOauth2", True))
        Me.sitm_optOauth2CheckEdit.Location = New System.Drawing.Point(144, 239)
        Me.sitm_optOauth2CheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.sitm_optOauth2CheckEdit.MenuManager = Me.RibbonControl1
        Me.sitm_optOauth2CheckEdit.Name = "sitm_optOauth2CheckEdit"
        Me.sitm_optOauth2CheckEdit.Properties.Caption = ""
        Me.sitm_optOauth2CheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox2
        Me.sitm_optOauth2CheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.sitm_optOauth2CheckEdit.Size = New System.Drawing.Size(27, 22)
        Me.sitm_optOauth2CheckEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_optOauth2CheckEdit.TabIndex = 17
        '
        'sitm_imgSignatureTextEdit
        '
        Me.sitm_imgSignatureTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_imgSignature", True))
        Me.sitm_imgSignatureTextEdit.Location = New System.Drawing.Point(144, 365)
        Me.sitm_imgSignatureTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.sitm_imgSignatureTextEdit.MenuManager = Me.RibbonControl1
        Me.sitm_imgSignatureTextEdit.Name = "sitm_imgSignatureTextEdit"
        Me.sitm_imgSignatureTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.sitm_imgSignatureTextEdit.Size = New System.Drawing.Size(376, 20)
        Me.sitm_imgSignatureTextEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_imgSignatureTextEdit.TabIndex = 18
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(676, 436)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(658, 420)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsitm_MailDestinataire, Me.ItemForsitm_mail, Me.ItemForsitm_hote, Me.ItemForsitm_port, Me.ItemForsitm_smptUser, Me.ItemForsitm_smptMdp, Me.ItemForsitm_authentification, Me.ItemForsitm_envoiSecurise, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.LayoutCtrlBtnTest, Me.EmptySpaceItem4, Me.ItemForsitm_MailAvecSignature, Me.EmptySpaceItem5, Me.ItemForsitm_optOauth2, Me.ItemForsitm_clientId, Me.ItemForsitm_cleSecret, Me.ItemForsitm_imgSignature, Me.LayoutControlItem2, Me.ItemForsitm_sansOptSecurite})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(658, 420)
        Me.LayoutControlGroup3.Text = "Paramètrages"
        '
        'ItemForsitm_MailDestinataire
        '
        Me.ItemForsitm_MailDestinataire.Control = Me.sitm_MailDestinataireTextEdit
        Me.ItemForsitm_MailDestinataire.Location = New System.Drawing.Point(0, 272)
        Me.ItemForsitm_MailDestinataire.Name = "ItemForsitm_MailDestinataire"
        Me.ItemForsitm_MailDestinataire.Size = New System.Drawing.Size(502, 26)
        Me.ItemForsitm_MailDestinataire.Text = "sitm_Mail Destinataire"
        Me.ItemForsitm_MailDestinataire.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_mail
        '
        Me.ItemForsitm_mail.Control = Me.sitm_mailTextEdit
        Me.ItemForsitm_mail.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsitm_mail.Name = "ItemForsitm_mail"
        Me.ItemForsitm_mail.Size = New System.Drawing.Size(636, 24)
        Me.ItemForsitm_mail.Text = "sitm_mail"
        Me.ItemForsitm_mail.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_hote
        '
        Me.ItemForsitm_hote.Control = Me.sitm_hoteTextEdit
        Me.ItemForsitm_hote.Location = New System.Drawing.Point(0, 24)
        Me.ItemForsitm_hote.Name = "ItemForsitm_hote"
        Me.ItemForsitm_hote.Size = New System.Drawing.Size(636, 24)
        Me.ItemForsitm_hote.Text = "sitm_hote"
        Me.ItemForsitm_hote.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_port
        '
        Me.ItemForsitm_port.Control = Me.sitm_portTextEdit
        Me.ItemForsitm_port.Location = New System.Drawing.Point(0, 48)
        Me.ItemForsitm_port.Name = "ItemForsitm_port"
        Me.ItemForsitm_port.Size = New System.Drawing.Size(189, 24)
        Me.ItemForsitm_port.Text = "sitm_port"
        Me.ItemForsitm_port.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_smptUser
        '
        Me.ItemForsitm_smptUser.Control = Me.sitm_smptUserTextEdit
        Me.ItemForsitm_smptUser.Location = New System.Drawing.Point(0, 72)
        Me.ItemForsitm_smptUser.Name = "ItemForsitm_smptUser"
        Me.ItemForsitm_smptUser.Size = New System.Drawing.Size(636, 24)
        Me.ItemForsitm_smptUser.Text = "sitm_smpt User"
        Me.ItemForsitm_smptUser.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_smptMdp
        '
        Me.ItemForsitm_smptMdp.Control = Me.sitm_smptMdpTextEdit
        Me.ItemForsitm_smptMdp.Location = New System.Drawing.Point(0, 96)
        Me.ItemForsitm_smptMdp.Name = "ItemForsitm_smptMdp"
        Me.ItemForsitm_smptMdp.Size = New System.Drawing.Size(636, 24)
        Me.ItemForsitm_smptMdp.Text = "sitm_smpt Mdp"
        Me.ItemForsitm_smptMdp.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_authentification
        '
        Me.ItemForsitm_authentification.Control = Me.sitm_authentificationCheckEdit
        Me.ItemForsitm_authentification.Location = New System.Drawing.Point(0, 120)
        Me.ItemForsitm_authentification.Name = "ItemForsitm_authentification"
        Me.ItemForsitm_authentification.Size = New System.Drawing.Size(153, 26)
        Me.ItemForsitm_authentification.Text = "sitm_authentification"
        Me.ItemForsitm_authentification.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_envoiSecurise
        '
        Me.ItemForsitm_envoiSecurise.Control = Me.sitm_envoiSecuriseCheckEdit
        Me.ItemForsitm_envoiSecurise.Location = New System.Drawing.Point(0, 146)
        Me.ItemForsitm_envoiSecurise.Name = "ItemForsitm_envoiSecurise"
        Me.ItemForsitm_envoiSecurise.Size = New System.Drawing.Size(153, 26)
        Me.ItemForsitm_envoiSecurise.Text = "sitm_envoi Securise"
        Me.ItemForsitm_envoiSecurise.TextSize = New System.Drawing.Size(119, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(153, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(483, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 350)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(636, 29)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(189, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(447, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtrlBtnTest
        '
        Me.LayoutCtrlBtnTest.Control = Me.SplTest
        Me.LayoutCtrlBtnTest.Location = New System.Drawing.Point(502, 272)
        Me.LayoutCtrlBtnTest.Name = "LayoutCtrlBtnTest"
        Me.LayoutCtrlBtnTest.Size = New System.Drawing.Size(134, 26)
        Me.LayoutCtrlBtnTest.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtrlBtnTest.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(153, 146)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(483, 78)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForsitm_MailAvecSignature
        '
        Me.ItemForsitm_MailAvecSignature.Control = Me.sitm_MailAvecSignatureCheckEdit
        Me.ItemForsitm_MailAvecSignature.Location = New System.Drawing.Point(0, 298)
        Me.ItemForsitm_MailAvecSignature.Name = "ItemForsitm_MailAvecSignature"
        Me.ItemForsitm_MailAvecSignature.Size = New System.Drawing.Size(148, 26)
        Me.ItemForsitm_MailAvecSignature.Text = "sitm_Mail Avec Signature"
        Me.ItemForsitm_MailAvecSignature.TextSize = New System.Drawing.Size(119, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(148, 298)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(488, 26)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForsitm_optOauth2
        '
        Me.ItemForsitm_optOauth2.Control = Me.sitm_optOauth2CheckEdit
        Me.ItemForsitm_optOauth2.Location = New System.Drawing.Point(0, 198)
        Me.ItemForsitm_optOauth2.Name = "ItemForsitm_optOauth2"
        Me.ItemForsitm_optOauth2.Size = New System.Drawing.Size(153, 26)
        Me.ItemForsitm_optOauth2.Text = "sitm_opt Oauth2"
        Me.ItemForsitm_optOauth2.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_clientId
        '
        Me.ItemForsitm_clientId.Control = Me.sitm_clientIdTextEdit
        Me.ItemForsitm_clientId.Location = New System.Drawing.Point(0, 224)
        Me.ItemForsitm_clientId.Name = "ItemForsitm_clientId"
        Me.ItemForsitm_clientId.Size = New System.Drawing.Size(636, 24)
        Me.ItemForsitm_clientId.Text = "sitm_client Id"
        Me.ItemForsitm_clientId.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_cleSecret
        '
        Me.ItemForsitm_cleSecret.Control = Me.sitm_cleSecretTextEdit
        Me.ItemForsitm_cleSecret.Location = New System.Drawing.Point(0, 248)
        Me.ItemForsitm_cleSecret.Name = "ItemForsitm_cleSecret"
        Me.ItemForsitm_cleSecret.Size = New System.Drawing.Size(636, 24)
        Me.ItemForsitm_cleSecret.Text = "sitm_cle Secret"
        Me.ItemForsitm_cleSecret.TextSize = New System.Drawing.Size(119, 13)
        '
        'ItemForsitm_imgSignature
        '
        Me.ItemForsitm_imgSignature.Control = Me.sitm_imgSignatureTextEdit
        Me.ItemForsitm_imgSignature.Location = New System.Drawing.Point(0, 324)
        Me.ItemForsitm_imgSignature.Name = "ItemForsitm_imgSignature"
        Me.ItemForsitm_imgSignature.Size = New System.Drawing.Size(502, 26)
        Me.ItemForsitm_imgSignature.Text = "sitm_img Signature"
        Me.ItemForsitm_imgSignature.TextSize = New System.Drawing.Size(119, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SplSignature
        Me.LayoutControlItem2.Location = New System.Drawing.Point(502, 324)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(134, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(698, 456)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.DataLayoutControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(680, 440)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'sitm_sansOptSecuriteCheckEdit
        '
        Me.sitm_sansOptSecuriteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollSiteMail, "sitm_sansOptSecurite", True))
        Me.sitm_sansOptSecuriteCheckEdit.Location = New System.Drawing.Point(144, 213)
        Me.sitm_sansOptSecuriteCheckEdit.MenuManager = Me.RibbonControl1
        Me.sitm_sansOptSecuriteCheckEdit.Name = "sitm_sansOptSecuriteCheckEdit"
        Me.sitm_sansOptSecuriteCheckEdit.Properties.Caption = ""
        Me.sitm_sansOptSecuriteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox2
        Me.sitm_sansOptSecuriteCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.sitm_sansOptSecuriteCheckEdit.Size = New System.Drawing.Size(27, 22)
        Me.sitm_sansOptSecuriteCheckEdit.StyleController = Me.DataLayoutControl1
        Me.sitm_sansOptSecuriteCheckEdit.TabIndex = 19
        '
        'ItemForsitm_sansOptSecurite
        '
        Me.ItemForsitm_sansOptSecurite.Control = Me.sitm_sansOptSecuriteCheckEdit
        Me.ItemForsitm_sansOptSecurite.Location = New System.Drawing.Point(0, 172)
        Me.ItemForsitm_sansOptSecurite.Name = "ItemForsitm_sansOptSecurite"
        Me.ItemForsitm_sansOptSecurite.Size = New System.Drawing.Size(153, 26)
        Me.ItemForsitm_sansOptSecurite.Text = "sitm_sans Opt Securite"
        Me.ItemForsitm_sansOptSecurite.TextSize = New System.Drawing.Size(119, 13)
        '
        'XRUSiteMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 552)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.MaximizeBox = False
        Me.Name = "XRUSiteMail"
        Me.Text = "Paramètres mail"
        CType(Me.XpCollSiteMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.sitm_mailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_hoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_portTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_smptUserTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_smptMdpTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_authentificationCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_envoiSecuriseCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_MailDestinataireTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_MailAvecSignatureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_clientIdTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_cleSecretTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_optOauth2CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_imgSignatureTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_MailDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_mail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_hote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_smptUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_smptMdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_authentification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_envoiSecurise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlBtnTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_MailAvecSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_optOauth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_clientId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_cleSecret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_imgSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sitm_sansOptSecuriteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsitm_sansOptSecurite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollSiteMail As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents GroupAction As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupFermer As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents sitm_mailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sitm_hoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sitm_portTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sitm_smptUserTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sitm_smptMdpTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sitm_authentificationCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sitm_envoiSecuriseCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sitm_MailDestinataireTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForsitm_mail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_hote As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_port As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_smptUser As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_smptMdp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_authentification As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_envoiSecurise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_MailDestinataire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutCtrlBtnTest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplSignature As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents sitm_MailAvecSignatureCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsitm_MailAvecSignature As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents sitm_clientIdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sitm_cleSecretTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sitm_optOauth2CheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsitm_optOauth2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_clientId As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsitm_cleSecret As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sitm_imgSignatureTextEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ItemForsitm_imgSignature As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sitm_sansOptSecuriteCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsitm_sansOptSecurite As DevExpress.XtraLayout.LayoutControlItem
End Class
