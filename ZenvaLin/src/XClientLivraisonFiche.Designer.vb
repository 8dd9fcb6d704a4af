<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XClientLivraisonFiche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XClientLivraisonFiche))
        Me.XpCollLivraison = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplFermer = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Valider = New DevExpress.XtraEditors.SimpleButton()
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
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.XpCollLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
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
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollLivraison
        '
        Me.XpCollLivraison.ObjectType = GetType(ORDER.CLIENT_LIVRAISON)
        Me.XpCollLivraison.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(680, 13)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplFermer)
        Me.PanelControl2.Controls.Add(Me.Spl_Valider)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 485)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(680, 68)
        Me.PanelControl2.TabIndex = 1
        '
        'SplFermer
        '
        Me.SplFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplFermer.Image = CType(resources.GetObject("SplFermer.Image"), System.Drawing.Image)
        Me.SplFermer.Location = New System.Drawing.Point(540, 20)
        Me.SplFermer.Name = "SplFermer"
        Me.SplFermer.Size = New System.Drawing.Size(112, 36)
        Me.SplFermer.TabIndex = 1
        Me.SplFermer.Text = "Fermer"
        '
        'Spl_Valider
        '
        Me.Spl_Valider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Spl_Valider.Image = CType(resources.GetObject("Spl_Valider.Image"), System.Drawing.Image)
        Me.Spl_Valider.Location = New System.Drawing.Point(24, 20)
        Me.Spl_Valider.Name = "Spl_Valider"
        Me.Spl_Valider.Size = New System.Drawing.Size(115, 36)
        Me.Spl_Valider.TabIndex = 0
        Me.Spl_Valider.Text = "Valider"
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
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 13)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(680, 472)
        Me.DataLayoutControl1.TabIndex = 2
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'clv_raisonSocialeTextEdit
        '
        Me.clv_raisonSocialeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_raisonSociale", True))
        Me.clv_raisonSocialeTextEdit.Location = New System.Drawing.Point(111, 48)
        Me.clv_raisonSocialeTextEdit.Name = "clv_raisonSocialeTextEdit"
        Me.clv_raisonSocialeTextEdit.Size = New System.Drawing.Size(228, 20)
        Me.clv_raisonSocialeTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_raisonSocialeTextEdit.TabIndex = 4
        '
        'clv_adresse1TextEdit
        '
        Me.clv_adresse1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_adresse1", True))
        Me.clv_adresse1TextEdit.Location = New System.Drawing.Point(111, 120)
        Me.clv_adresse1TextEdit.Name = "clv_adresse1TextEdit"
        Me.clv_adresse1TextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_adresse1TextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_adresse1TextEdit.TabIndex = 5
        '
        'clv_adresse2TextEdit
        '
        Me.clv_adresse2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_adresse2", True))
        Me.clv_adresse2TextEdit.Location = New System.Drawing.Point(111, 144)
        Me.clv_adresse2TextEdit.Name = "clv_adresse2TextEdit"
        Me.clv_adresse2TextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_adresse2TextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_adresse2TextEdit.TabIndex = 6
        '
        'clv_adresse3TextEdit
        '
        Me.clv_adresse3TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_adresse3", True))
        Me.clv_adresse3TextEdit.Location = New System.Drawing.Point(111, 168)
        Me.clv_adresse3TextEdit.Name = "clv_adresse3TextEdit"
        Me.clv_adresse3TextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_adresse3TextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_adresse3TextEdit.TabIndex = 7
        '
        'clv_codepostalTextEdit
        '
        Me.clv_codepostalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_codepostal", True))
        Me.clv_codepostalTextEdit.Location = New System.Drawing.Point(111, 192)
        Me.clv_codepostalTextEdit.Name = "clv_codepostalTextEdit"
        Me.clv_codepostalTextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_codepostalTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_codepostalTextEdit.TabIndex = 8
        '
        'clv_villeTextEdit
        '
        Me.clv_villeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_ville", True))
        Me.clv_villeTextEdit.Location = New System.Drawing.Point(111, 216)
        Me.clv_villeTextEdit.Name = "clv_villeTextEdit"
        Me.clv_villeTextEdit.Size = New System.Drawing.Size(264, 20)
        Me.clv_villeTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_villeTextEdit.TabIndex = 9
        '
        'clv_interlocuteurTextEdit
        '
        Me.clv_interlocuteurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_interlocuteur", True))
        Me.clv_interlocuteurTextEdit.Location = New System.Drawing.Point(466, 120)
        Me.clv_interlocuteurTextEdit.Name = "clv_interlocuteurTextEdit"
        Me.clv_interlocuteurTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_interlocuteurTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_interlocuteurTextEdit.TabIndex = 10
        '
        'clv_telephoneTextEdit
        '
        Me.clv_telephoneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_telephone", True))
        Me.clv_telephoneTextEdit.Location = New System.Drawing.Point(466, 144)
        Me.clv_telephoneTextEdit.Name = "clv_telephoneTextEdit"
        Me.clv_telephoneTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_telephoneTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_telephoneTextEdit.TabIndex = 11
        '
        'clv_portableTextEdit
        '
        Me.clv_portableTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_portable", True))
        Me.clv_portableTextEdit.Location = New System.Drawing.Point(466, 168)
        Me.clv_portableTextEdit.Name = "clv_portableTextEdit"
        Me.clv_portableTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_portableTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_portableTextEdit.TabIndex = 12
        '
        'clv_faxTextEdit
        '
        Me.clv_faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_fax", True))
        Me.clv_faxTextEdit.Location = New System.Drawing.Point(466, 192)
        Me.clv_faxTextEdit.Name = "clv_faxTextEdit"
        Me.clv_faxTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_faxTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_faxTextEdit.TabIndex = 13
        '
        'clv_emailTextEdit
        '
        Me.clv_emailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_email", True))
        Me.clv_emailTextEdit.Location = New System.Drawing.Point(466, 216)
        Me.clv_emailTextEdit.Name = "clv_emailTextEdit"
        Me.clv_emailTextEdit.Size = New System.Drawing.Size(190, 20)
        Me.clv_emailTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_emailTextEdit.TabIndex = 14
        '
        'clv_principalCheckEdit
        '
        Me.clv_principalCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_principal", True))
        Me.clv_principalCheckEdit.Location = New System.Drawing.Point(430, 48)
        Me.clv_principalCheckEdit.Name = "clv_principalCheckEdit"
        Me.clv_principalCheckEdit.Properties.Caption = ""
        Me.clv_principalCheckEdit.Size = New System.Drawing.Size(19, 19)
        Me.clv_principalCheckEdit.StyleController = Me.DataLayoutControl1
        Me.clv_principalCheckEdit.TabIndex = 16
        '
        'clv_commentaireTextEdit
        '
        Me.clv_commentaireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollLivraison, "clv_commentaire", True))
        Me.clv_commentaireTextEdit.Location = New System.Drawing.Point(24, 288)
        Me.clv_commentaireTextEdit.Name = "clv_commentaireTextEdit"
        Me.clv_commentaireTextEdit.Size = New System.Drawing.Size(632, 160)
        Me.clv_commentaireTextEdit.StyleController = Me.DataLayoutControl1
        Me.clv_commentaireTextEdit.TabIndex = 15
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(680, 472)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupIdentification, Me.GroupCoordonne, Me.GroupCommentaire})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(660, 452)
        '
        'GroupIdentification
        '
        Me.GroupIdentification.CaptionImage = CType(resources.GetObject("GroupIdentification.CaptionImage"), System.Drawing.Image)
        Me.GroupIdentification.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForclv_raisonSociale, Me.ItemForclv_principal, Me.EmptySpaceItem1})
        Me.GroupIdentification.Location = New System.Drawing.Point(0, 0)
        Me.GroupIdentification.Name = "GroupIdentification"
        Me.GroupIdentification.Size = New System.Drawing.Size(660, 72)
        Me.GroupIdentification.Text = "Identification"
        '
        'ItemForclv_raisonSociale
        '
        Me.ItemForclv_raisonSociale.Control = Me.clv_raisonSocialeTextEdit
        Me.ItemForclv_raisonSociale.Location = New System.Drawing.Point(0, 0)
        Me.ItemForclv_raisonSociale.Name = "ItemForclv_raisonSociale"
        Me.ItemForclv_raisonSociale.Size = New System.Drawing.Size(319, 24)
        Me.ItemForclv_raisonSociale.Text = "clv_raison Sociale"
        Me.ItemForclv_raisonSociale.TextSize = New System.Drawing.Size(84, 13)
        '
        'ItemForclv_principal
        '
        Me.ItemForclv_principal.Control = Me.clv_principalCheckEdit
        Me.ItemForclv_principal.Location = New System.Drawing.Point(319, 0)
        Me.ItemForclv_principal.Name = "ItemForclv_principal"
        Me.ItemForclv_principal.Size = New System.Drawing.Size(110, 24)
        Me.ItemForclv_principal.Text = "clv_principal"
        Me.ItemForclv_principal.TextSize = New System.Drawing.Size(84, 13)
        '
        'GroupCoordonne
        '
        Me.GroupCoordonne.CaptionImage = CType(resources.GetObject("GroupCoordonne.CaptionImage"), System.Drawing.Image)
        Me.GroupCoordonne.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForclv_adresse1, Me.ItemForclv_adresse2, Me.ItemForclv_adresse3, Me.ItemForclv_codepostal, Me.ItemForclv_ville, Me.ItemForclv_interlocuteur, Me.ItemForclv_telephone, Me.ItemForclv_portable, Me.ItemForclv_fax, Me.ItemForclv_email})
        Me.GroupCoordonne.Location = New System.Drawing.Point(0, 72)
        Me.GroupCoordonne.Name = "GroupCoordonne"
        Me.GroupCoordonne.Size = New System.Drawing.Size(660, 168)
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
        Me.GroupCommentaire.CaptionImage = CType(resources.GetObject("GroupCommentaire.CaptionImage"), System.Drawing.Image)
        Me.GroupCommentaire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForclv_commentaire})
        Me.GroupCommentaire.Location = New System.Drawing.Point(0, 240)
        Me.GroupCommentaire.Name = "GroupCommentaire"
        Me.GroupCommentaire.Size = New System.Drawing.Size(660, 212)
        Me.GroupCommentaire.Text = "Commentaire"
        '
        'ItemForclv_commentaire
        '
        Me.ItemForclv_commentaire.Control = Me.clv_commentaireTextEdit
        Me.ItemForclv_commentaire.Location = New System.Drawing.Point(0, 0)
        Me.ItemForclv_commentaire.Name = "ItemForclv_commentaire"
        Me.ItemForclv_commentaire.Size = New System.Drawing.Size(636, 164)
        Me.ItemForclv_commentaire.Text = "clv_commentaire"
        Me.ItemForclv_commentaire.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForclv_commentaire.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(429, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(207, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'XClientLivraisonFiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 553)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XClientLivraisonFiche"
        Me.Text = "Fiche de livraison client"
        CType(Me.XpCollLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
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
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XpCollLivraison As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplFermer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Valider As DevExpress.XtraEditors.SimpleButton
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
End Class
