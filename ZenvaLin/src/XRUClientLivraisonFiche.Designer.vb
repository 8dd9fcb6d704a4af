<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUClientLivraisonFiche
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUClientLivraisonFiche))
        Me.XpCollLivraison = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.clv_raisonSocialeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_adresse1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_adresse2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_adresse3TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_codepostalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_villeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_interlocuteurTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_telephoneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_portableTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_faxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_emailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.clv_principalCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.clv_commentaireTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GroupIdentification = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForclv_raisonSociale = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_principal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupCoordonne = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForclv_adresse1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_adresse2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_adresse3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_codepostal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_ville = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_interlocuteur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_telephone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_portable = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_fax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForclv_email = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupCommentaire = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForclv_commentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.XpCollLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.clv_raisonSocialeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_adresse1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_adresse2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_adresse3TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_codepostalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_villeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_interlocuteurTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_telephoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_portableTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_principalCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clv_commentaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupIdentification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_raisonSociale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_principal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCoordonne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_adresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_adresse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_adresse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_codepostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_ville, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_interlocuteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_telephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_portable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForclv_commentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollLivraison
        '
        Me.XpCollLivraison.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_LIVRAISON)
        Me.XpCollLivraison.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.clv_raisonSocialeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_adresse1TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_adresse2TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_adresse3TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_codepostalTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_villeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_interlocuteurTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_telephoneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_portableTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_faxTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_emailTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_principalCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.clv_commentaireTextEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollLivraison
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 102)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(680, 413)
        Me.DataLayoutControl1.TabIndex = 2
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'clv_raisonSocialeTextEdit
        '
        Me.clv_raisonSocialeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_raisonSociale", True))
        Me.clv_raisonSocialeTextEdit.Location = New System.Drawing.Point(111, 45)
        Me.clv_raisonSocialeTextEdit.Name = "clv_raisonSocialeTextEdit"
        Me.clv_raisonSocialeTextEdit.Size = New System.Drawing.Size(228, 20)
        Me.clv_raisonSocialeTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_raisonSocialeTextEdit.TabIndex = 4
        '
        'clv_adresse1TextEdit
        '
        Me.clv_adresse1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_adresse1", True))
        Me.clv_adresse1TextEdit.Location = New System.Drawing.Point(111, 116)
        Me.clv_adresse1TextEdit.Name = "clv_adresse1TextEdit"
        Me.clv_adresse1TextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_adresse1TextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_adresse1TextEdit.TabIndex = 5
        '
        'clv_adresse2TextEdit
        '
        Me.clv_adresse2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_adresse2", True))
        Me.clv_adresse2TextEdit.Location = New System.Drawing.Point(111, 140)
        Me.clv_adresse2TextEdit.Name = "clv_adresse2TextEdit"
        Me.clv_adresse2TextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_adresse2TextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_adresse2TextEdit.TabIndex = 6
        '
        'clv_adresse3TextEdit
        '
        Me.clv_adresse3TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_adresse3", True))
        Me.clv_adresse3TextEdit.Location = New System.Drawing.Point(111, 164)
        Me.clv_adresse3TextEdit.Name = "clv_adresse3TextEdit"
        Me.clv_adresse3TextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_adresse3TextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_adresse3TextEdit.TabIndex = 7
        '
        'clv_codepostalTextEdit
        '
        Me.clv_codepostalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_codepostal", True))
        Me.clv_codepostalTextEdit.Location = New System.Drawing.Point(111, 188)
        Me.clv_codepostalTextEdit.Name = "clv_codepostalTextEdit"
        Me.clv_codepostalTextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_codepostalTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_codepostalTextEdit.TabIndex = 8
        '
        'clv_villeTextEdit
        '
        Me.clv_villeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_ville", True))
        Me.clv_villeTextEdit.Location = New System.Drawing.Point(111, 212)
        Me.clv_villeTextEdit.Name = "clv_villeTextEdit"
        Me.clv_villeTextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_villeTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_villeTextEdit.TabIndex = 9
        '
        'clv_interlocuteurTextEdit
        '
        Me.clv_interlocuteurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_interlocuteur", True))
        Me.clv_interlocuteurTextEdit.Location = New System.Drawing.Point(466, 116)
        Me.clv_interlocuteurTextEdit.Name = "clv_interlocuteurTextEdit"
        Me.clv_interlocuteurTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_interlocuteurTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_interlocuteurTextEdit.TabIndex = 10
        '
        'clv_telephoneTextEdit
        '
        Me.clv_telephoneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_telephone", True))
        Me.clv_telephoneTextEdit.Location = New System.Drawing.Point(466, 140)
        Me.clv_telephoneTextEdit.Name = "clv_telephoneTextEdit"
        Me.clv_telephoneTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_telephoneTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_telephoneTextEdit.TabIndex = 11
        '
        'clv_portableTextEdit
        '
        Me.clv_portableTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_portable", True))
        Me.clv_portableTextEdit.Location = New System.Drawing.Point(466, 164)
        Me.clv_portableTextEdit.Name = "clv_portableTextEdit"
        Me.clv_portableTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_portableTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_portableTextEdit.TabIndex = 12
        '
        'clv_faxTextEdit
        '
        Me.clv_faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_fax", True))
        Me.clv_faxTextEdit.Location = New System.Drawing.Point(466, 188)
        Me.clv_faxTextEdit.Name = "clv_faxTextEdit"
        Me.clv_faxTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_faxTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_faxTextEdit.TabIndex = 13
        '
        'clv_emailTextEdit
        '
        Me.clv_emailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_email", True))
        Me.clv_emailTextEdit.Location = New System.Drawing.Point(466, 212)
        Me.clv_emailTextEdit.Name = "clv_emailTextEdit"
        Me.clv_emailTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_emailTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_emailTextEdit.TabIndex = 14
        '
        'clv_principalCheckEdit
        '
        Me.clv_principalCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_principal", True))
        Me.clv_principalCheckEdit.Location = New System.Drawing.Point(430, 45)
        Me.clv_principalCheckEdit.Name = "clv_principalCheckEdit"
        Me.clv_principalCheckEdit.Properties.Caption = ""
        Me.clv_principalCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgAdvancedSwitch2
        Me.clv_principalCheckEdit.Size = New System.Drawing.Size(22, 22)
        Me.clv_principalCheckEdit.StyleController = Me.DataLayoutControl1
        Me.clv_principalCheckEdit.TabIndex = 16
        '
        'clv_commentaireTextEdit
        '
        Me.clv_commentaireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_commentaire", True))
        Me.clv_commentaireTextEdit.Location = New System.Drawing.Point(24, 281)
        Me.clv_commentaireTextEdit.Name = "clv_commentaireTextEdit"
        Me.clv_commentaireTextEdit.Size = New System.Drawing.Size(632, 108)
        Me.clv_commentaireTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_commentaireTextEdit.TabIndex = 15
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(680, 413)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupIdentification, Me.GroupCoordonne, Me.GroupCommentaire})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(660, 393)
        '
        'GroupIdentification
        '
        Me.GroupIdentification.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupIdentification.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupIdentification.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupIdentification.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForclv_raisonSociale, Me.ItemForclv_principal, Me.EmptySpaceItem1})
        Me.GroupIdentification.Location = New System.Drawing.Point(0, 0)
        Me.GroupIdentification.Name = "GroupIdentification"
        Me.GroupIdentification.Size = New System.Drawing.Size(660, 71)
        Me.GroupIdentification.Text = "Identification"
        '
        'ItemForclv_raisonSociale
        '
        Me.ItemForclv_raisonSociale.Control = Me.clv_raisonSocialeTextEdit
        Me.ItemForclv_raisonSociale.Location = New System.Drawing.Point(0, 0)
        Me.ItemForclv_raisonSociale.Name = "ItemForclv_raisonSociale"
        Me.ItemForclv_raisonSociale.Size = New System.Drawing.Size(319, 26)
        Me.ItemForclv_raisonSociale.Text = "clv_raison Sociale"
        Me.ItemForclv_raisonSociale.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_principal
        '
        Me.ItemForclv_principal.Control = Me.clv_principalCheckEdit
        Me.ItemForclv_principal.Location = New System.Drawing.Point(319, 0)
        Me.ItemForclv_principal.Name = "ItemForclv_principal"
        Me.ItemForclv_principal.Size = New System.Drawing.Size(113, 26)
        Me.ItemForclv_principal.Text = "clv_principal"
        Me.ItemForclv_principal.TextSize = New System.Drawing.Size(84, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(432, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(204, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupCoordonne
        '
        Me.GroupCoordonne.CaptionImageOptions.Image = CType(resources.GetObject("GroupCoordonne.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupCoordonne.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupCoordonne.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupCoordonne.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupCoordonne.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForclv_adresse1, Me.ItemForclv_adresse2, Me.ItemForclv_adresse3, Me.ItemForclv_codepostal, Me.ItemForclv_ville, Me.ItemForclv_interlocuteur, Me.ItemForclv_telephone, Me.ItemForclv_portable, Me.ItemForclv_fax, Me.ItemForclv_email})
        Me.GroupCoordonne.Location = New System.Drawing.Point(0, 71)
        Me.GroupCoordonne.Name = "GroupCoordonne"
        Me.GroupCoordonne.Size = New System.Drawing.Size(660, 165)
        Me.GroupCoordonne.Text = "Coordonnées"
        '
        'ItemForclv_adresse1
        '
        Me.ItemForclv_adresse1.Control = Me.clv_adresse1TextEdit
        Me.ItemForclv_adresse1.Location = New System.Drawing.Point(0, 0)
        Me.ItemForclv_adresse1.Name = "ItemForclv_adresse1"
        Me.ItemForclv_adresse1.Size = New System.Drawing.Size(355, 24)
        Me.ItemForclv_adresse1.Text = "clv_adresse1"
        Me.ItemForclv_adresse1.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_adresse2
        '
        Me.ItemForclv_adresse2.Control = Me.clv_adresse2TextEdit
        Me.ItemForclv_adresse2.Location = New System.Drawing.Point(0, 24)
        Me.ItemForclv_adresse2.Name = "ItemForclv_adresse2"
        Me.ItemForclv_adresse2.Size = New System.Drawing.Size(355, 24)
        Me.ItemForclv_adresse2.Text = "clv_adresse2"
        Me.ItemForclv_adresse2.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_adresse3
        '
        Me.ItemForclv_adresse3.Control = Me.clv_adresse3TextEdit
        Me.ItemForclv_adresse3.Location = New System.Drawing.Point(0, 48)
        Me.ItemForclv_adresse3.Name = "ItemForclv_adresse3"
        Me.ItemForclv_adresse3.Size = New System.Drawing.Size(355, 24)
        Me.ItemForclv_adresse3.Text = "clv_adresse3"
        Me.ItemForclv_adresse3.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_codepostal
        '
        Me.ItemForclv_codepostal.Control = Me.clv_codepostalTextEdit
        Me.ItemForclv_codepostal.Location = New System.Drawing.Point(0, 72)
        Me.ItemForclv_codepostal.Name = "ItemForclv_codepostal"
        Me.ItemForclv_codepostal.Size = New System.Drawing.Size(355, 24)
        Me.ItemForclv_codepostal.Text = "clv_codepostal"
        Me.ItemForclv_codepostal.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_ville
        '
        Me.ItemForclv_ville.Control = Me.clv_villeTextEdit
        Me.ItemForclv_ville.Location = New System.Drawing.Point(0, 96)
        Me.ItemForclv_ville.Name = "ItemForclv_ville"
        Me.ItemForclv_ville.Size = New System.Drawing.Size(355, 24)
        Me.ItemForclv_ville.Text = "clv_ville"
        Me.ItemForclv_ville.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_interlocuteur
        '
        Me.ItemForclv_interlocuteur.Control = Me.clv_interlocuteurTextEdit
        Me.ItemForclv_interlocuteur.Location = New System.Drawing.Point(355, 0)
        Me.ItemForclv_interlocuteur.Name = "ItemForclv_interlocuteur"
        Me.ItemForclv_interlocuteur.Size = New System.Drawing.Size(281, 24)
        Me.ItemForclv_interlocuteur.Text = "clv_interlocuteur"
        Me.ItemForclv_interlocuteur.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_telephone
        '
        Me.ItemForclv_telephone.Control = Me.clv_telephoneTextEdit
        Me.ItemForclv_telephone.Location = New System.Drawing.Point(355, 24)
        Me.ItemForclv_telephone.Name = "ItemForclv_telephone"
        Me.ItemForclv_telephone.Size = New System.Drawing.Size(281, 24)
        Me.ItemForclv_telephone.Text = "clv_telephone"
        Me.ItemForclv_telephone.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_portable
        '
        Me.ItemForclv_portable.Control = Me.clv_portableTextEdit
        Me.ItemForclv_portable.Location = New System.Drawing.Point(355, 48)
        Me.ItemForclv_portable.Name = "ItemForclv_portable"
        Me.ItemForclv_portable.Size = New System.Drawing.Size(281, 24)
        Me.ItemForclv_portable.Text = "clv_portable"
        Me.ItemForclv_portable.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_fax
        '
        Me.ItemForclv_fax.Control = Me.clv_faxTextEdit
        Me.ItemForclv_fax.Location = New System.Drawing.Point(355, 72)
        Me.ItemForclv_fax.Name = "ItemForclv_fax"
        Me.ItemForclv_fax.Size = New System.Drawing.Size(281, 24)
        Me.ItemForclv_fax.Text = "clv_fax"
        Me.ItemForclv_fax.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_email
        '
        Me.ItemForclv_email.Control = Me.clv_emailTextEdit
        Me.ItemForclv_email.Location = New System.Drawing.Point(355, 96)
        Me.ItemForclv_email.Name = "ItemForclv_email"
        Me.ItemForclv_email.Size = New System.Drawing.Size(281, 24)
        Me.ItemForclv_email.Text = "clv_email"
        Me.ItemForclv_email.TextSize = New System.Drawing.Size(84, 13)
        '
        'GroupCommentaire
        '
        Me.GroupCommentaire.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupCommentaire.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupCommentaire.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupCommentaire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForclv_commentaire})
        Me.GroupCommentaire.Location = New System.Drawing.Point(0, 236)
        Me.GroupCommentaire.Name = "GroupCommentaire"
        Me.GroupCommentaire.Size = New System.Drawing.Size(660, 157)
        Me.GroupCommentaire.Text = "Commentaire"
        '
        'ItemForclv_commentaire
        '
        Me.ItemForclv_commentaire.Control = Me.clv_commentaireTextEdit
        Me.ItemForclv_commentaire.Location = New System.Drawing.Point(0, 0)
        Me.ItemForclv_commentaire.Name = "ItemForclv_commentaire"
        Me.ItemForclv_commentaire.Size = New System.Drawing.Size(636, 112)
        Me.ItemForclv_commentaire.Text = "clv_commentaire"
        Me.ItemForclv_commentaire.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForclv_commentaire.TextVisible = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(680, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 2
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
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
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'XRUClientLivraisonFiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 516)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.MaximizeBox = False
        Me.Name = "XRUClientLivraisonFiche"
        Me.Text = "Fiche de livraison client"
        CType(Me.XpCollLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.clv_raisonSocialeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_adresse1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_adresse2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_adresse3TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_codepostalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_villeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_interlocuteurTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_telephoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_portableTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_principalCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clv_commentaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupIdentification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_raisonSociale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_principal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCoordonne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_adresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_adresse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_adresse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_codepostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_ville, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_interlocuteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_telephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_portable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForclv_commentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollLivraison As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents clv_raisonSocialeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_adresse1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_adresse2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_adresse3TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_codepostalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_villeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_interlocuteurTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_telephoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_portableTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_faxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents clv_principalCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents clv_commentaireTextEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GroupIdentification As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForclv_raisonSociale As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_principal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupCoordonne As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForclv_adresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_adresse2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_adresse3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_codepostal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_ville As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_interlocuteur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_telephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_portable As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_fax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForclv_email As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupCommentaire As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForclv_commentaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
