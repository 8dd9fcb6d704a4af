Partial Class Xdossier
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Xdossier))
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Spl_MajNiveau = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_MajTypeClient = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Maj = New DevExpress.XtraEditors.SimpleButton()
        Me.SplRecalculLignes = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.SplValider = New DevExpress.XtraEditors.SimpleButton()
        Me.DataLayoutControl2 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.TxtRepertoireSauv = New DevExpress.XtraEditors.ButtonEdit()
        Me.TextCheminEtiquette = New DevExpress.XtraEditors.ButtonEdit()
        Me.soc_raisonsocialeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_adresseTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_cpvilleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_telTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_faxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_capitalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_dombancaireTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_rcsTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_siretTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_identTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_siteinternetTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_mailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCheminImage = New DevExpress.XtraEditors.ButtonEdit()
        Me.soc_stockContinueCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_typeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_tactilVenteCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_tactilAchatCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_imprCodeBarreCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_nomSMSTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_identifiantSMSTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_loginSMSTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_mdpSMSTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.dos_ActiviteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.dos_gestionPoidsCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.dos_gestionCartouchePiedCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.dos_editionRepxCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.dos_logoRepxCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_hoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_portTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_affichageMttCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_affichageQteComposantDispoCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_numerotationAutoPersoCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_smptUserTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_smptMdpTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.soc_authentificationCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_envoiSecuriseCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_afficheSiteCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.dos_afficheAccessoireCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_affichePageInfoCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.dos_afficheAllergeneCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.dos_afficheParTypeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_nbreDecimalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.dos_poidsCalculeMontantCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_optBarquettageCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_masquerComposeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.soc_afficheStatutCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsoc_raisonsociale = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_adresse = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_cpville = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_tel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_fax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlCheminImage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_type = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordos_Activite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_siteinternet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsoc_capital = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_dombancaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_siret = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_rcs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_ident = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabAnalyse = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.TabEcran = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsoc_tactilVente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_tactilAchat = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordos_poidsCalculeMontant = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabEditions = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsoc_imprCodeBarre = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordos_editionRepx = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlRepertSauv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.soc_etiquette = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemFordos_afficheAccessoire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_affichePageInfo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordos_logoRepx = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordos_afficheAllergene = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordos_afficheParType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordos_gestionPoids = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordos_gestionCartouchePied = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForsoc_nbreDecimal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsoc_stockContinue = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_affichageMtt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_affichageQteComposantDispo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_numerotationAutoPerso = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_optBarquettage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_masquerCompose = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_afficheStatut = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForsoc_afficheSite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabMail = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsoc_mail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_hote = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_port = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForsoc_smptUser = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_smptMdp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_authentification = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_envoiSecurise = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabSMS = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForsoc_nomSMS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_identifiantSMS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_loginSMS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForsoc_mdpSMS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.XpCollDossier = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DataLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl2.SuspendLayout()
        CType(Me.TxtRepertoireSauv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCheminEtiquette.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_raisonsocialeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_adresseTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_cpvilleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_telTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_capitalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_dombancaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_rcsTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_siretTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_identTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_siteinternetTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_mailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCheminImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_stockContinueCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_typeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_tactilVenteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_tactilAchatCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_imprCodeBarreCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_nomSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_identifiantSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_loginSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_mdpSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_ActiviteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_gestionPoidsCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_gestionCartouchePiedCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_editionRepxCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_logoRepxCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_hoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_portTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_affichageMttCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_affichageQteComposantDispoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_numerotationAutoPersoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_smptUserTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_smptMdpTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_authentificationCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_envoiSecuriseCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_afficheSiteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_afficheAccessoireCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_affichePageInfoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_afficheAllergeneCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_afficheParTypeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_nbreDecimalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dos_poidsCalculeMontantCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optBarquettageCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_masquerComposeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_afficheStatutCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_raisonsociale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_adresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_cpville, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_tel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlCheminImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_Activite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_siteinternet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_capital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_dombancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_siret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_rcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_ident, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabAnalyse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabEcran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_tactilVente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_tactilAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_poidsCalculeMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabEditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_imprCodeBarre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_editionRepx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlRepertSauv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_etiquette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_afficheAccessoire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_affichePageInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_logoRepx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_afficheAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_afficheParType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_gestionPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_gestionCartouchePied, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_nbreDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_stockContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_affichageMtt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_affichageQteComposantDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_numerotationAutoPerso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optBarquettage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_masquerCompose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_afficheStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_afficheSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_mail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_hote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_smptUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_smptMdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_authentification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_envoiSecurise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_nomSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_identifiantSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_loginSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_mdpSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDossier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Spl_MajNiveau)
        Me.PanelControl2.Controls.Add(Me.Spl_MajTypeClient)
        Me.PanelControl2.Controls.Add(Me.Spl_Maj)
        Me.PanelControl2.Controls.Add(Me.SplRecalculLignes)
        Me.PanelControl2.Controls.Add(Me.SplAnnuler)
        Me.PanelControl2.Controls.Add(Me.SplValider)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 606)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1087, 70)
        Me.PanelControl2.TabIndex = 1
        '
        'Spl_MajNiveau
        '
        Me.Spl_MajNiveau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spl_MajNiveau.ImageOptions.Image = CType(resources.GetObject("Spl_MajNiveau.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_MajNiveau.Location = New System.Drawing.Point(975, 44)
        Me.Spl_MajNiveau.Name = "Spl_MajNiveau"
        Me.Spl_MajNiveau.Size = New System.Drawing.Size(100, 23)
        Me.Spl_MajNiveau.TabIndex = 7
        Me.Spl_MajNiveau.Text = "Maj Niveau"
        Me.Spl_MajNiveau.Visible = False
        '
        'Spl_MajTypeClient
        '
        Me.Spl_MajTypeClient.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spl_MajTypeClient.ImageOptions.Image = CType(resources.GetObject("Spl_MajTypeClient.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_MajTypeClient.Location = New System.Drawing.Point(851, 44)
        Me.Spl_MajTypeClient.Name = "Spl_MajTypeClient"
        Me.Spl_MajTypeClient.Size = New System.Drawing.Size(117, 23)
        Me.Spl_MajTypeClient.TabIndex = 6
        Me.Spl_MajTypeClient.Text = "Maj type client"
        Me.Spl_MajTypeClient.Visible = False
        '
        'Spl_Maj
        '
        Me.Spl_Maj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spl_Maj.ImageOptions.Image = CType(resources.GetObject("Spl_Maj.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_Maj.Location = New System.Drawing.Point(851, 9)
        Me.Spl_Maj.Name = "Spl_Maj"
        Me.Spl_Maj.Size = New System.Drawing.Size(117, 29)
        Me.Spl_Maj.TabIndex = 5
        Me.Spl_Maj.Text = "Maj libellé"
        Me.Spl_Maj.Visible = False
        '
        'SplRecalculLignes
        '
        Me.SplRecalculLignes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplRecalculLignes.ImageOptions.Image = CType(resources.GetObject("SplRecalculLignes.ImageOptions.Image"), System.Drawing.Image)
        Me.SplRecalculLignes.Location = New System.Drawing.Point(974, 9)
        Me.SplRecalculLignes.Name = "SplRecalculLignes"
        Me.SplRecalculLignes.Size = New System.Drawing.Size(101, 29)
        Me.SplRecalculLignes.TabIndex = 4
        Me.SplRecalculLignes.Text = "recalcul lignes"
        Me.SplRecalculLignes.Visible = False
        '
        'SplAnnuler
        '
        Me.SplAnnuler.ImageOptions.Image = CType(resources.GetObject("SplAnnuler.ImageOptions.Image"), System.Drawing.Image)
        Me.SplAnnuler.Location = New System.Drawing.Point(169, 9)
        Me.SplAnnuler.Name = "SplAnnuler"
        Me.SplAnnuler.Size = New System.Drawing.Size(140, 36)
        Me.SplAnnuler.TabIndex = 3
        Me.SplAnnuler.Text = "Annuler"
        '
        'SplValider
        '
        Me.SplValider.ImageOptions.Image = CType(resources.GetObject("SplValider.ImageOptions.Image"), System.Drawing.Image)
        Me.SplValider.Location = New System.Drawing.Point(12, 9)
        Me.SplValider.Name = "SplValider"
        Me.SplValider.Size = New System.Drawing.Size(140, 36)
        Me.SplValider.TabIndex = 2
        Me.SplValider.Text = "Valider"
        '
        'DataLayoutControl2
        '
        Me.DataLayoutControl2.Controls.Add(Me.TxtRepertoireSauv)
        Me.DataLayoutControl2.Controls.Add(Me.TextCheminEtiquette)
        Me.DataLayoutControl2.Controls.Add(Me.soc_raisonsocialeTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_adresseTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_cpvilleTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_telTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_faxTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_capitalTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_dombancaireTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_rcsTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_siretTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_identTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_siteinternetTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_mailTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.TxtCheminImage)
        Me.DataLayoutControl2.Controls.Add(Me.soc_stockContinueCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_typeTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_tactilVenteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_tactilAchatCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_imprCodeBarreCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_nomSMSTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_identifiantSMSTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_loginSMSTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_mdpSMSTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_ActiviteTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_gestionPoidsCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_gestionCartouchePiedCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_editionRepxCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_logoRepxCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_hoteTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_portTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_affichageMttCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_affichageQteComposantDispoCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_numerotationAutoPersoCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_smptUserTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_smptMdpTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_authentificationCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_envoiSecuriseCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_afficheSiteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_afficheAccessoireCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_affichePageInfoCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_afficheAllergeneCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_afficheParTypeCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_nbreDecimalTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.dos_poidsCalculeMontantCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optBarquettageCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_masquerComposeCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_afficheStatutCheckEdit)
        Me.DataLayoutControl2.DataSource = Me.XpCollDossier
        Me.DataLayoutControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.DataLayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl2.Name = "DataLayoutControl2"
        Me.DataLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(649, 338, 771, 565))
        Me.DataLayoutControl2.Root = Me.LayoutControlGroup2
        Me.DataLayoutControl2.Size = New System.Drawing.Size(912, 606)
        Me.DataLayoutControl2.TabIndex = 3
        Me.DataLayoutControl2.Text = "DataLayoutControl2"
        '
        'TxtRepertoireSauv
        '
        Me.TxtRepertoireSauv.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_repertoireSauvEdition", True))
        Me.TxtRepertoireSauv.Location = New System.Drawing.Point(213, 452)
        Me.TxtRepertoireSauv.Name = "TxtRepertoireSauv"
        Me.TxtRepertoireSauv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtRepertoireSauv.Size = New System.Drawing.Size(203, 20)
        Me.TxtRepertoireSauv.StyleController = Me.DataLayoutControl2
        Me.TxtRepertoireSauv.TabIndex = 32
        '
        'TextCheminEtiquette
        '
        Me.TextCheminEtiquette.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_cheminEtiquette", True))
        Me.TextCheminEtiquette.Location = New System.Drawing.Point(213, 476)
        Me.TextCheminEtiquette.Name = "TextCheminEtiquette"
        Me.TextCheminEtiquette.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TextCheminEtiquette.Size = New System.Drawing.Size(203, 20)
        Me.TextCheminEtiquette.StyleController = Me.DataLayoutControl2
        Me.TextCheminEtiquette.TabIndex = 28
        '
        'soc_raisonsocialeTextEdit
        '
        Me.soc_raisonsocialeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_raisonsociale", True))
        Me.soc_raisonsocialeTextEdit.Location = New System.Drawing.Point(201, 45)
        Me.soc_raisonsocialeTextEdit.Name = "soc_raisonsocialeTextEdit"
        Me.soc_raisonsocialeTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.soc_raisonsocialeTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_raisonsocialeTextEdit.TabIndex = 5
        '
        'soc_adresseTextEdit
        '
        Me.soc_adresseTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_adresse", True))
        Me.soc_adresseTextEdit.Location = New System.Drawing.Point(201, 69)
        Me.soc_adresseTextEdit.Name = "soc_adresseTextEdit"
        Me.soc_adresseTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.soc_adresseTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_adresseTextEdit.TabIndex = 6
        '
        'soc_cpvilleTextEdit
        '
        Me.soc_cpvilleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_cpville", True))
        Me.soc_cpvilleTextEdit.Location = New System.Drawing.Point(201, 93)
        Me.soc_cpvilleTextEdit.Name = "soc_cpvilleTextEdit"
        Me.soc_cpvilleTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.soc_cpvilleTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_cpvilleTextEdit.TabIndex = 7
        '
        'soc_telTextEdit
        '
        Me.soc_telTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tel", True))
        Me.soc_telTextEdit.Location = New System.Drawing.Point(201, 117)
        Me.soc_telTextEdit.Name = "soc_telTextEdit"
        Me.soc_telTextEdit.Size = New System.Drawing.Size(94, 20)
        Me.soc_telTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_telTextEdit.TabIndex = 8
        '
        'soc_faxTextEdit
        '
        Me.soc_faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_fax", True))
        Me.soc_faxTextEdit.Location = New System.Drawing.Point(476, 117)
        Me.soc_faxTextEdit.Name = "soc_faxTextEdit"
        Me.soc_faxTextEdit.Size = New System.Drawing.Size(55, 20)
        Me.soc_faxTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_faxTextEdit.TabIndex = 9
        '
        'soc_capitalTextEdit
        '
        Me.soc_capitalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_capital", True))
        Me.soc_capitalTextEdit.Location = New System.Drawing.Point(736, 69)
        Me.soc_capitalTextEdit.Name = "soc_capitalTextEdit"
        Me.soc_capitalTextEdit.Size = New System.Drawing.Size(117, 20)
        Me.soc_capitalTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_capitalTextEdit.TabIndex = 10
        '
        'soc_dombancaireTextEdit
        '
        Me.soc_dombancaireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_dombancaire", True))
        Me.soc_dombancaireTextEdit.Location = New System.Drawing.Point(736, 93)
        Me.soc_dombancaireTextEdit.Name = "soc_dombancaireTextEdit"
        Me.soc_dombancaireTextEdit.Size = New System.Drawing.Size(117, 20)
        Me.soc_dombancaireTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_dombancaireTextEdit.TabIndex = 11
        '
        'soc_rcsTextEdit
        '
        Me.soc_rcsTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_rcs", True))
        Me.soc_rcsTextEdit.Location = New System.Drawing.Point(736, 141)
        Me.soc_rcsTextEdit.Name = "soc_rcsTextEdit"
        Me.soc_rcsTextEdit.Size = New System.Drawing.Size(117, 20)
        Me.soc_rcsTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_rcsTextEdit.TabIndex = 12
        '
        'soc_siretTextEdit
        '
        Me.soc_siretTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_siret", True))
        Me.soc_siretTextEdit.Location = New System.Drawing.Point(736, 117)
        Me.soc_siretTextEdit.Name = "soc_siretTextEdit"
        Me.soc_siretTextEdit.Size = New System.Drawing.Size(117, 20)
        Me.soc_siretTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_siretTextEdit.TabIndex = 13
        '
        'soc_identTextEdit
        '
        Me.soc_identTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_ident", True))
        Me.soc_identTextEdit.Location = New System.Drawing.Point(736, 45)
        Me.soc_identTextEdit.Name = "soc_identTextEdit"
        Me.soc_identTextEdit.Size = New System.Drawing.Size(117, 20)
        Me.soc_identTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_identTextEdit.TabIndex = 14
        '
        'soc_siteinternetTextEdit
        '
        Me.soc_siteinternetTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_siteinternet", True))
        Me.soc_siteinternetTextEdit.Location = New System.Drawing.Point(201, 141)
        Me.soc_siteinternetTextEdit.Name = "soc_siteinternetTextEdit"
        Me.soc_siteinternetTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.soc_siteinternetTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_siteinternetTextEdit.TabIndex = 15
        '
        'soc_mailTextEdit
        '
        Me.soc_mailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_mail", True))
        Me.soc_mailTextEdit.Location = New System.Drawing.Point(213, 318)
        Me.soc_mailTextEdit.Name = "soc_mailTextEdit"
        Me.soc_mailTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.soc_mailTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_mailTextEdit.TabIndex = 16
        '
        'TxtCheminImage
        '
        Me.TxtCheminImage.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_CheminImage", True))
        Me.TxtCheminImage.Location = New System.Drawing.Point(201, 165)
        Me.TxtCheminImage.Name = "TxtCheminImage"
        Me.TxtCheminImage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtCheminImage.Size = New System.Drawing.Size(330, 20)
        Me.TxtCheminImage.StyleController = Me.DataLayoutControl2
        Me.TxtCheminImage.TabIndex = 17
        '
        'soc_stockContinueCheckEdit
        '
        Me.soc_stockContinueCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_stockContinue", True))
        Me.soc_stockContinueCheckEdit.Location = New System.Drawing.Point(213, 318)
        Me.soc_stockContinueCheckEdit.Name = "soc_stockContinueCheckEdit"
        Me.soc_stockContinueCheckEdit.Properties.Caption = ""
        Me.soc_stockContinueCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_stockContinueCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_stockContinueCheckEdit.TabIndex = 19
        '
        'soc_typeTextEdit
        '
        Me.soc_typeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_type", True))
        Me.soc_typeTextEdit.Location = New System.Drawing.Point(201, 189)
        Me.soc_typeTextEdit.Name = "soc_typeTextEdit"
        Me.soc_typeTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.soc_typeTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_typeTextEdit.TabIndex = 20
        '
        'soc_tactilVenteCheckEdit
        '
        Me.soc_tactilVenteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tactilVente", True))
        Me.soc_tactilVenteCheckEdit.Location = New System.Drawing.Point(213, 318)
        Me.soc_tactilVenteCheckEdit.Name = "soc_tactilVenteCheckEdit"
        Me.soc_tactilVenteCheckEdit.Properties.Caption = ""
        Me.soc_tactilVenteCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_tactilVenteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_tactilVenteCheckEdit.TabIndex = 21
        '
        'soc_tactilAchatCheckEdit
        '
        Me.soc_tactilAchatCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tactilAchat", True))
        Me.soc_tactilAchatCheckEdit.Location = New System.Drawing.Point(213, 340)
        Me.soc_tactilAchatCheckEdit.Name = "soc_tactilAchatCheckEdit"
        Me.soc_tactilAchatCheckEdit.Properties.Caption = ""
        Me.soc_tactilAchatCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_tactilAchatCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_tactilAchatCheckEdit.TabIndex = 22
        '
        'soc_imprCodeBarreCheckEdit
        '
        Me.soc_imprCodeBarreCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_imprCodeBarre", True))
        Me.soc_imprCodeBarreCheckEdit.Location = New System.Drawing.Point(213, 318)
        Me.soc_imprCodeBarreCheckEdit.Name = "soc_imprCodeBarreCheckEdit"
        Me.soc_imprCodeBarreCheckEdit.Properties.Caption = ""
        Me.soc_imprCodeBarreCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_imprCodeBarreCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_imprCodeBarreCheckEdit.TabIndex = 23
        '
        'soc_nomSMSTextEdit
        '
        Me.soc_nomSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_nomSMS", True))
        Me.soc_nomSMSTextEdit.Location = New System.Drawing.Point(213, 318)
        Me.soc_nomSMSTextEdit.Name = "soc_nomSMSTextEdit"
        Me.soc_nomSMSTextEdit.Properties.MaxLength = 10
        Me.soc_nomSMSTextEdit.Size = New System.Drawing.Size(204, 20)
        Me.soc_nomSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_nomSMSTextEdit.TabIndex = 24
        '
        'soc_identifiantSMSTextEdit
        '
        Me.soc_identifiantSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_identifiantSMS", True))
        Me.soc_identifiantSMSTextEdit.Location = New System.Drawing.Point(213, 342)
        Me.soc_identifiantSMSTextEdit.Name = "soc_identifiantSMSTextEdit"
        Me.soc_identifiantSMSTextEdit.Size = New System.Drawing.Size(204, 20)
        Me.soc_identifiantSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_identifiantSMSTextEdit.TabIndex = 25
        '
        'soc_loginSMSTextEdit
        '
        Me.soc_loginSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_loginSMS", True))
        Me.soc_loginSMSTextEdit.Location = New System.Drawing.Point(213, 366)
        Me.soc_loginSMSTextEdit.Name = "soc_loginSMSTextEdit"
        Me.soc_loginSMSTextEdit.Size = New System.Drawing.Size(204, 20)
        Me.soc_loginSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_loginSMSTextEdit.TabIndex = 26
        '
        'soc_mdpSMSTextEdit
        '
        Me.soc_mdpSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_mdpSMS", True))
        Me.soc_mdpSMSTextEdit.Location = New System.Drawing.Point(213, 390)
        Me.soc_mdpSMSTextEdit.Name = "soc_mdpSMSTextEdit"
        Me.soc_mdpSMSTextEdit.Size = New System.Drawing.Size(204, 20)
        Me.soc_mdpSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_mdpSMSTextEdit.TabIndex = 27
        '
        'dos_ActiviteTextEdit
        '
        Me.dos_ActiviteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_Activite", True))
        Me.dos_ActiviteTextEdit.Location = New System.Drawing.Point(201, 213)
        Me.dos_ActiviteTextEdit.Name = "dos_ActiviteTextEdit"
        Me.dos_ActiviteTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.dos_ActiviteTextEdit.StyleController = Me.DataLayoutControl2
        Me.dos_ActiviteTextEdit.TabIndex = 29
        '
        'dos_gestionPoidsCheckEdit
        '
        Me.dos_gestionPoidsCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_gestionPoids", True))
        Me.dos_gestionPoidsCheckEdit.Location = New System.Drawing.Point(413, 318)
        Me.dos_gestionPoidsCheckEdit.Name = "dos_gestionPoidsCheckEdit"
        Me.dos_gestionPoidsCheckEdit.Properties.Caption = ""
        Me.dos_gestionPoidsCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_gestionPoidsCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_gestionPoidsCheckEdit.TabIndex = 30
        '
        'dos_gestionCartouchePiedCheckEdit
        '
        Me.dos_gestionCartouchePiedCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_gestionCartouchePied", True))
        Me.dos_gestionCartouchePiedCheckEdit.Location = New System.Drawing.Point(213, 384)
        Me.dos_gestionCartouchePiedCheckEdit.Name = "dos_gestionCartouchePiedCheckEdit"
        Me.dos_gestionCartouchePiedCheckEdit.Properties.Caption = ""
        Me.dos_gestionCartouchePiedCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_gestionCartouchePiedCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_gestionCartouchePiedCheckEdit.TabIndex = 31
        '
        'dos_editionRepxCheckEdit
        '
        Me.dos_editionRepxCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_editionRepx", True))
        Me.dos_editionRepxCheckEdit.Location = New System.Drawing.Point(213, 406)
        Me.dos_editionRepxCheckEdit.Name = "dos_editionRepxCheckEdit"
        Me.dos_editionRepxCheckEdit.Properties.Caption = ""
        Me.dos_editionRepxCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_editionRepxCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_editionRepxCheckEdit.TabIndex = 33
        '
        'dos_logoRepxCheckEdit
        '
        Me.dos_logoRepxCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_logoRepx", True))
        Me.dos_logoRepxCheckEdit.Location = New System.Drawing.Point(413, 406)
        Me.dos_logoRepxCheckEdit.Name = "dos_logoRepxCheckEdit"
        Me.dos_logoRepxCheckEdit.Properties.Caption = ""
        Me.dos_logoRepxCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_logoRepxCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_logoRepxCheckEdit.TabIndex = 34
        '
        'soc_hoteTextEdit
        '
        Me.soc_hoteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_hote", True))
        Me.soc_hoteTextEdit.Location = New System.Drawing.Point(213, 342)
        Me.soc_hoteTextEdit.Name = "soc_hoteTextEdit"
        Me.soc_hoteTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.soc_hoteTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_hoteTextEdit.TabIndex = 35
        '
        'soc_portTextEdit
        '
        Me.soc_portTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_port", True))
        Me.soc_portTextEdit.Location = New System.Drawing.Point(213, 366)
        Me.soc_portTextEdit.Name = "soc_portTextEdit"
        Me.soc_portTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_portTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_portTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_portTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_portTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_portTextEdit.Size = New System.Drawing.Size(55, 20)
        Me.soc_portTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_portTextEdit.TabIndex = 36
        '
        'soc_affichageMttCheckEdit
        '
        Me.soc_affichageMttCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_affichageMtt", True))
        Me.soc_affichageMttCheckEdit.Location = New System.Drawing.Point(213, 340)
        Me.soc_affichageMttCheckEdit.Name = "soc_affichageMttCheckEdit"
        Me.soc_affichageMttCheckEdit.Properties.Caption = ""
        Me.soc_affichageMttCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_affichageMttCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_affichageMttCheckEdit.TabIndex = 37
        '
        'soc_affichageQteComposantDispoCheckEdit
        '
        Me.soc_affichageQteComposantDispoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_affichageQteComposantDispo", True))
        Me.soc_affichageQteComposantDispoCheckEdit.Location = New System.Drawing.Point(213, 362)
        Me.soc_affichageQteComposantDispoCheckEdit.Name = "soc_affichageQteComposantDispoCheckEdit"
        Me.soc_affichageQteComposantDispoCheckEdit.Properties.Caption = ""
        Me.soc_affichageQteComposantDispoCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_affichageQteComposantDispoCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_affichageQteComposantDispoCheckEdit.TabIndex = 38
        '
        'soc_numerotationAutoPersoCheckEdit
        '
        Me.soc_numerotationAutoPersoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_numerotationAutoPerso", True))
        Me.soc_numerotationAutoPersoCheckEdit.Location = New System.Drawing.Point(213, 384)
        Me.soc_numerotationAutoPersoCheckEdit.Name = "soc_numerotationAutoPersoCheckEdit"
        Me.soc_numerotationAutoPersoCheckEdit.Properties.Caption = ""
        Me.soc_numerotationAutoPersoCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_numerotationAutoPersoCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_numerotationAutoPersoCheckEdit.TabIndex = 39
        '
        'soc_smptUserTextEdit
        '
        Me.soc_smptUserTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_smptUser", True))
        Me.soc_smptUserTextEdit.Location = New System.Drawing.Point(213, 390)
        Me.soc_smptUserTextEdit.Name = "soc_smptUserTextEdit"
        Me.soc_smptUserTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.soc_smptUserTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_smptUserTextEdit.TabIndex = 40
        '
        'soc_smptMdpTextEdit
        '
        Me.soc_smptMdpTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_smptMdp", True))
        Me.soc_smptMdpTextEdit.Location = New System.Drawing.Point(213, 414)
        Me.soc_smptMdpTextEdit.Name = "soc_smptMdpTextEdit"
        Me.soc_smptMdpTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.soc_smptMdpTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.soc_smptMdpTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_smptMdpTextEdit.TabIndex = 41
        '
        'soc_authentificationCheckEdit
        '
        Me.soc_authentificationCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_authentification", True))
        Me.soc_authentificationCheckEdit.Location = New System.Drawing.Point(213, 438)
        Me.soc_authentificationCheckEdit.Name = "soc_authentificationCheckEdit"
        Me.soc_authentificationCheckEdit.Properties.Caption = "soc_authentification"
        Me.soc_authentificationCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.soc_authentificationCheckEdit.Size = New System.Drawing.Size(23, 18)
        Me.soc_authentificationCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_authentificationCheckEdit.TabIndex = 42
        '
        'soc_envoiSecuriseCheckEdit
        '
        Me.soc_envoiSecuriseCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_envoiSecurise", True))
        Me.soc_envoiSecuriseCheckEdit.Location = New System.Drawing.Point(213, 460)
        Me.soc_envoiSecuriseCheckEdit.Name = "soc_envoiSecuriseCheckEdit"
        Me.soc_envoiSecuriseCheckEdit.Properties.Caption = "soc_envoi Securise"
        Me.soc_envoiSecuriseCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.soc_envoiSecuriseCheckEdit.Size = New System.Drawing.Size(23, 18)
        Me.soc_envoiSecuriseCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_envoiSecuriseCheckEdit.TabIndex = 43
        '
        'soc_afficheSiteCheckEdit
        '
        Me.soc_afficheSiteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_afficheSite", True))
        Me.soc_afficheSiteCheckEdit.Location = New System.Drawing.Point(413, 340)
        Me.soc_afficheSiteCheckEdit.Name = "soc_afficheSiteCheckEdit"
        Me.soc_afficheSiteCheckEdit.Properties.Caption = ""
        Me.soc_afficheSiteCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_afficheSiteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_afficheSiteCheckEdit.TabIndex = 44
        '
        'dos_afficheAccessoireCheckEdit
        '
        Me.dos_afficheAccessoireCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_afficheAccessoire", True))
        Me.dos_afficheAccessoireCheckEdit.Location = New System.Drawing.Point(213, 340)
        Me.dos_afficheAccessoireCheckEdit.Name = "dos_afficheAccessoireCheckEdit"
        Me.dos_afficheAccessoireCheckEdit.Properties.Caption = ""
        Me.dos_afficheAccessoireCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_afficheAccessoireCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_afficheAccessoireCheckEdit.TabIndex = 45
        '
        'soc_affichePageInfoCheckEdit
        '
        Me.soc_affichePageInfoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_affichePageInfo", True))
        Me.soc_affichePageInfoCheckEdit.Location = New System.Drawing.Point(213, 362)
        Me.soc_affichePageInfoCheckEdit.Name = "soc_affichePageInfoCheckEdit"
        Me.soc_affichePageInfoCheckEdit.Properties.Caption = ""
        Me.soc_affichePageInfoCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_affichePageInfoCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_affichePageInfoCheckEdit.TabIndex = 46
        '
        'dos_afficheAllergeneCheckEdit
        '
        Me.dos_afficheAllergeneCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_afficheAllergene", True))
        Me.dos_afficheAllergeneCheckEdit.Location = New System.Drawing.Point(413, 340)
        Me.dos_afficheAllergeneCheckEdit.Name = "dos_afficheAllergeneCheckEdit"
        Me.dos_afficheAllergeneCheckEdit.Properties.Caption = ""
        Me.dos_afficheAllergeneCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.dos_afficheAllergeneCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_afficheAllergeneCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_afficheAllergeneCheckEdit.TabIndex = 47
        '
        'dos_afficheParTypeCheckEdit
        '
        Me.dos_afficheParTypeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_afficheParType", True))
        Me.dos_afficheParTypeCheckEdit.Location = New System.Drawing.Point(413, 362)
        Me.dos_afficheParTypeCheckEdit.Name = "dos_afficheParTypeCheckEdit"
        Me.dos_afficheParTypeCheckEdit.Properties.Caption = ""
        Me.dos_afficheParTypeCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.dos_afficheParTypeCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_afficheParTypeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_afficheParTypeCheckEdit.TabIndex = 48
        '
        'soc_nbreDecimalTextEdit
        '
        Me.soc_nbreDecimalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_nbreDecimal", True))
        Me.soc_nbreDecimalTextEdit.Location = New System.Drawing.Point(213, 428)
        Me.soc_nbreDecimalTextEdit.Name = "soc_nbreDecimalTextEdit"
        Me.soc_nbreDecimalTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_nbreDecimalTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_nbreDecimalTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_nbreDecimalTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_nbreDecimalTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_nbreDecimalTextEdit.Size = New System.Drawing.Size(50, 20)
        Me.soc_nbreDecimalTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_nbreDecimalTextEdit.TabIndex = 49
        '
        'dos_poidsCalculeMontantCheckEdit
        '
        Me.dos_poidsCalculeMontantCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_poidsCalculeMontant", True))
        Me.dos_poidsCalculeMontantCheckEdit.Location = New System.Drawing.Point(213, 362)
        Me.dos_poidsCalculeMontantCheckEdit.Name = "dos_poidsCalculeMontantCheckEdit"
        Me.dos_poidsCalculeMontantCheckEdit.Properties.Caption = ""
        Me.dos_poidsCalculeMontantCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.dos_poidsCalculeMontantCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_poidsCalculeMontantCheckEdit.TabIndex = 50
        '
        'soc_optBarquettageCheckEdit
        '
        Me.soc_optBarquettageCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optBarquettage", True))
        Me.soc_optBarquettageCheckEdit.Location = New System.Drawing.Point(213, 406)
        Me.soc_optBarquettageCheckEdit.Name = "soc_optBarquettageCheckEdit"
        Me.soc_optBarquettageCheckEdit.Properties.Caption = ""
        Me.soc_optBarquettageCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optBarquettageCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_optBarquettageCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optBarquettageCheckEdit.TabIndex = 51
        '
        'soc_masquerComposeCheckEdit
        '
        Me.soc_masquerComposeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_masquerCompose", True))
        Me.soc_masquerComposeCheckEdit.Location = New System.Drawing.Point(213, 428)
        Me.soc_masquerComposeCheckEdit.Name = "soc_masquerComposeCheckEdit"
        Me.soc_masquerComposeCheckEdit.Properties.Caption = ""
        Me.soc_masquerComposeCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_masquerComposeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_masquerComposeCheckEdit.TabIndex = 52
        '
        'soc_afficheStatutCheckEdit
        '
        Me.soc_afficheStatutCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_afficheStatut", True))
        Me.soc_afficheStatutCheckEdit.Location = New System.Drawing.Point(413, 318)
        Me.soc_afficheStatutCheckEdit.Name = "soc_afficheStatutCheckEdit"
        Me.soc_afficheStatutCheckEdit.Properties.Caption = ""
        Me.soc_afficheStatutCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_afficheStatutCheckEdit.Size = New System.Drawing.Size(19, 18)
        Me.soc_afficheStatutCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_afficheStatutCheckEdit.TabIndex = 53
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(912, 606)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AllowDrawBackground = False
        Me.LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlGroup7, Me.LayoutControlGroup4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(892, 586)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_raisonsociale, Me.ItemForsoc_adresse, Me.ItemForsoc_cpville, Me.ItemForsoc_tel, Me.ItemForsoc_fax, Me.LayoutControlCheminImage, Me.ItemForsoc_type, Me.ItemFordos_Activite, Me.ItemForsoc_siteinternet})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(535, 237)
        Me.LayoutControlGroup5.Text = "Société"
        '
        'ItemForsoc_raisonsociale
        '
        Me.ItemForsoc_raisonsociale.Control = Me.soc_raisonsocialeTextEdit
        Me.ItemForsoc_raisonsociale.CustomizationFormText = "soc_raisonsociale"
        Me.ItemForsoc_raisonsociale.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_raisonsociale.Name = "ItemForsoc_raisonsociale"
        Me.ItemForsoc_raisonsociale.Size = New System.Drawing.Size(511, 24)
        Me.ItemForsoc_raisonsociale.Text = "soc_raisonsociale"
        Me.ItemForsoc_raisonsociale.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_adresse
        '
        Me.ItemForsoc_adresse.Control = Me.soc_adresseTextEdit
        Me.ItemForsoc_adresse.CustomizationFormText = "soc_adresse"
        Me.ItemForsoc_adresse.Location = New System.Drawing.Point(0, 24)
        Me.ItemForsoc_adresse.Name = "ItemForsoc_adresse"
        Me.ItemForsoc_adresse.Size = New System.Drawing.Size(511, 24)
        Me.ItemForsoc_adresse.Text = "soc_adresse"
        Me.ItemForsoc_adresse.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_cpville
        '
        Me.ItemForsoc_cpville.Control = Me.soc_cpvilleTextEdit
        Me.ItemForsoc_cpville.CustomizationFormText = "soc_cpville"
        Me.ItemForsoc_cpville.Location = New System.Drawing.Point(0, 48)
        Me.ItemForsoc_cpville.Name = "ItemForsoc_cpville"
        Me.ItemForsoc_cpville.Size = New System.Drawing.Size(511, 24)
        Me.ItemForsoc_cpville.Text = "soc_cpville"
        Me.ItemForsoc_cpville.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_tel
        '
        Me.ItemForsoc_tel.Control = Me.soc_telTextEdit
        Me.ItemForsoc_tel.CustomizationFormText = "soc_tel"
        Me.ItemForsoc_tel.Location = New System.Drawing.Point(0, 72)
        Me.ItemForsoc_tel.Name = "ItemForsoc_tel"
        Me.ItemForsoc_tel.Size = New System.Drawing.Size(275, 24)
        Me.ItemForsoc_tel.Text = "soc_tel"
        Me.ItemForsoc_tel.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_fax
        '
        Me.ItemForsoc_fax.Control = Me.soc_faxTextEdit
        Me.ItemForsoc_fax.CustomizationFormText = "soc_fax"
        Me.ItemForsoc_fax.Location = New System.Drawing.Point(275, 72)
        Me.ItemForsoc_fax.Name = "ItemForsoc_fax"
        Me.ItemForsoc_fax.Size = New System.Drawing.Size(236, 24)
        Me.ItemForsoc_fax.Text = "soc_fax"
        Me.ItemForsoc_fax.TextSize = New System.Drawing.Size(174, 13)
        '
        'LayoutControlCheminImage
        '
        Me.LayoutControlCheminImage.Control = Me.TxtCheminImage
        Me.LayoutControlCheminImage.CustomizationFormText = "CheminImage"
        Me.LayoutControlCheminImage.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlCheminImage.Name = "LayoutControlCheminImage"
        Me.LayoutControlCheminImage.Size = New System.Drawing.Size(511, 24)
        Me.LayoutControlCheminImage.Text = "CheminImage"
        Me.LayoutControlCheminImage.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_type
        '
        Me.ItemForsoc_type.Control = Me.soc_typeTextEdit
        Me.ItemForsoc_type.Location = New System.Drawing.Point(0, 144)
        Me.ItemForsoc_type.Name = "ItemForsoc_type"
        Me.ItemForsoc_type.Size = New System.Drawing.Size(511, 24)
        Me.ItemForsoc_type.Text = "soc_type"
        Me.ItemForsoc_type.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemFordos_Activite
        '
        Me.ItemFordos_Activite.Control = Me.dos_ActiviteTextEdit
        Me.ItemFordos_Activite.Location = New System.Drawing.Point(0, 168)
        Me.ItemFordos_Activite.Name = "ItemFordos_Activite"
        Me.ItemFordos_Activite.Size = New System.Drawing.Size(511, 24)
        Me.ItemFordos_Activite.Text = "dos_Activite"
        Me.ItemFordos_Activite.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_siteinternet
        '
        Me.ItemForsoc_siteinternet.Control = Me.soc_siteinternetTextEdit
        Me.ItemForsoc_siteinternet.CustomizationFormText = "soc_siteinternet"
        Me.ItemForsoc_siteinternet.Location = New System.Drawing.Point(0, 96)
        Me.ItemForsoc_siteinternet.Name = "ItemForsoc_siteinternet"
        Me.ItemForsoc_siteinternet.Size = New System.Drawing.Size(511, 24)
        Me.ItemForsoc_siteinternet.Text = "soc_siteinternet"
        Me.ItemForsoc_siteinternet.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(857, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(35, 512)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 512)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(892, 74)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_capital, Me.ItemForsoc_dombancaire, Me.ItemForsoc_siret, Me.ItemForsoc_rcs, Me.ItemForsoc_ident})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(535, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(322, 237)
        Me.LayoutControlGroup7.Text = "INFORMATIONS"
        '
        'ItemForsoc_capital
        '
        Me.ItemForsoc_capital.Control = Me.soc_capitalTextEdit
        Me.ItemForsoc_capital.CustomizationFormText = "soc_capital"
        Me.ItemForsoc_capital.Location = New System.Drawing.Point(0, 24)
        Me.ItemForsoc_capital.Name = "ItemForsoc_capital"
        Me.ItemForsoc_capital.Size = New System.Drawing.Size(298, 24)
        Me.ItemForsoc_capital.Text = "soc_capital"
        Me.ItemForsoc_capital.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_dombancaire
        '
        Me.ItemForsoc_dombancaire.Control = Me.soc_dombancaireTextEdit
        Me.ItemForsoc_dombancaire.CustomizationFormText = "soc_dombancaire"
        Me.ItemForsoc_dombancaire.Location = New System.Drawing.Point(0, 48)
        Me.ItemForsoc_dombancaire.Name = "ItemForsoc_dombancaire"
        Me.ItemForsoc_dombancaire.Size = New System.Drawing.Size(298, 24)
        Me.ItemForsoc_dombancaire.Text = "soc_dombancaire"
        Me.ItemForsoc_dombancaire.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_siret
        '
        Me.ItemForsoc_siret.Control = Me.soc_siretTextEdit
        Me.ItemForsoc_siret.CustomizationFormText = "soc_siret"
        Me.ItemForsoc_siret.Location = New System.Drawing.Point(0, 72)
        Me.ItemForsoc_siret.Name = "ItemForsoc_siret"
        Me.ItemForsoc_siret.Size = New System.Drawing.Size(298, 24)
        Me.ItemForsoc_siret.Text = "soc_siret"
        Me.ItemForsoc_siret.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_rcs
        '
        Me.ItemForsoc_rcs.Control = Me.soc_rcsTextEdit
        Me.ItemForsoc_rcs.CustomizationFormText = "soc_rcs"
        Me.ItemForsoc_rcs.Location = New System.Drawing.Point(0, 96)
        Me.ItemForsoc_rcs.Name = "ItemForsoc_rcs"
        Me.ItemForsoc_rcs.Size = New System.Drawing.Size(298, 96)
        Me.ItemForsoc_rcs.Text = "soc_rcs"
        Me.ItemForsoc_rcs.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_ident
        '
        Me.ItemForsoc_ident.Control = Me.soc_identTextEdit
        Me.ItemForsoc_ident.CustomizationFormText = "soc_ident"
        Me.ItemForsoc_ident.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_ident.Name = "ItemForsoc_ident"
        Me.ItemForsoc_ident.Size = New System.Drawing.Size(298, 24)
        Me.ItemForsoc_ident.Text = "soc_ident"
        Me.ItemForsoc_ident.TextSize = New System.Drawing.Size(174, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabAnalyse})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(857, 275)
        Me.LayoutControlGroup4.Text = "Paramètres logiciel"
        '
        'TabAnalyse
        '
        Me.TabAnalyse.Location = New System.Drawing.Point(0, 0)
        Me.TabAnalyse.Name = "TabAnalyse"
        Me.TabAnalyse.SelectedTabPage = Me.TabEcran
        Me.TabAnalyse.Size = New System.Drawing.Size(833, 230)
        Me.TabAnalyse.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabEcran, Me.TabEditions, Me.LayoutControlGroup1, Me.TabMail, Me.TabSMS})
        Me.TabAnalyse.Text = "Paramètres d'analyse"
        '
        'TabEcran
        '
        Me.TabEcran.CaptionImageOptions.Image = CType(resources.GetObject("TabEcran.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.TabEcran.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_tactilVente, Me.ItemForsoc_tactilAchat, Me.EmptySpaceItem1, Me.ItemFordos_poidsCalculeMontant})
        Me.TabEcran.Location = New System.Drawing.Point(0, 0)
        Me.TabEcran.Name = "TabEcran"
        Me.TabEcran.Size = New System.Drawing.Size(809, 182)
        Me.TabEcran.Text = "Style des écrans"
        '
        'ItemForsoc_tactilVente
        '
        Me.ItemForsoc_tactilVente.Control = Me.soc_tactilVenteCheckEdit
        Me.ItemForsoc_tactilVente.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_tactilVente.Name = "ItemForsoc_tactilVente"
        Me.ItemForsoc_tactilVente.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_tactilVente.Text = "soc_tactil Vente"
        Me.ItemForsoc_tactilVente.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_tactilAchat
        '
        Me.ItemForsoc_tactilAchat.Control = Me.soc_tactilAchatCheckEdit
        Me.ItemForsoc_tactilAchat.Location = New System.Drawing.Point(0, 22)
        Me.ItemForsoc_tactilAchat.Name = "ItemForsoc_tactilAchat"
        Me.ItemForsoc_tactilAchat.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_tactilAchat.Text = "soc_tactil Achat"
        Me.ItemForsoc_tactilAchat.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(200, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(609, 182)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordos_poidsCalculeMontant
        '
        Me.ItemFordos_poidsCalculeMontant.Control = Me.dos_poidsCalculeMontantCheckEdit
        Me.ItemFordos_poidsCalculeMontant.Location = New System.Drawing.Point(0, 44)
        Me.ItemFordos_poidsCalculeMontant.Name = "ItemFordos_poidsCalculeMontant"
        Me.ItemFordos_poidsCalculeMontant.Size = New System.Drawing.Size(200, 138)
        Me.ItemFordos_poidsCalculeMontant.Text = "dos_poids Calcule Montant"
        Me.ItemFordos_poidsCalculeMontant.TextSize = New System.Drawing.Size(174, 13)
        '
        'TabEditions
        '
        Me.TabEditions.CaptionImageOptions.Image = CType(resources.GetObject("TabEditions.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.TabEditions.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_imprCodeBarre, Me.ItemFordos_editionRepx, Me.LayoutControlRepertSauv, Me.soc_etiquette, Me.EmptySpaceItem5, Me.ItemFordos_afficheAccessoire, Me.ItemForsoc_affichePageInfo, Me.ItemFordos_logoRepx, Me.ItemFordos_afficheAllergene, Me.ItemFordos_afficheParType, Me.ItemFordos_gestionPoids, Me.ItemFordos_gestionCartouchePied, Me.EmptySpaceItem4, Me.EmptySpaceItem14, Me.EmptySpaceItem15, Me.ItemForsoc_nbreDecimal, Me.EmptySpaceItem16, Me.EmptySpaceItem17})
        Me.TabEditions.Location = New System.Drawing.Point(0, 0)
        Me.TabEditions.Name = "TabEditions"
        Me.TabEditions.Size = New System.Drawing.Size(809, 182)
        Me.TabEditions.Text = "Paramètres des éditions"
        '
        'ItemForsoc_imprCodeBarre
        '
        Me.ItemForsoc_imprCodeBarre.Control = Me.soc_imprCodeBarreCheckEdit
        Me.ItemForsoc_imprCodeBarre.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_imprCodeBarre.Name = "ItemForsoc_imprCodeBarre"
        Me.ItemForsoc_imprCodeBarre.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_imprCodeBarre.Text = "soc_impr Code Barre"
        Me.ItemForsoc_imprCodeBarre.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemFordos_editionRepx
        '
        Me.ItemFordos_editionRepx.Control = Me.dos_editionRepxCheckEdit
        Me.ItemFordos_editionRepx.Location = New System.Drawing.Point(0, 88)
        Me.ItemFordos_editionRepx.Name = "ItemFordos_editionRepx"
        Me.ItemFordos_editionRepx.Size = New System.Drawing.Size(200, 22)
        Me.ItemFordos_editionRepx.Text = "dos_edition Repx"
        Me.ItemFordos_editionRepx.TextSize = New System.Drawing.Size(174, 13)
        '
        'LayoutControlRepertSauv
        '
        Me.LayoutControlRepertSauv.Control = Me.TxtRepertoireSauv
        Me.LayoutControlRepertSauv.Location = New System.Drawing.Point(0, 134)
        Me.LayoutControlRepertSauv.Name = "LayoutControlRepertSauv"
        Me.LayoutControlRepertSauv.Size = New System.Drawing.Size(384, 24)
        Me.LayoutControlRepertSauv.Text = "Répertoire de sauvegarde"
        Me.LayoutControlRepertSauv.TextSize = New System.Drawing.Size(174, 13)
        '
        'soc_etiquette
        '
        Me.soc_etiquette.Control = Me.TextCheminEtiquette
        Me.soc_etiquette.Location = New System.Drawing.Point(0, 158)
        Me.soc_etiquette.Name = "soc_etiquette"
        Me.soc_etiquette.Size = New System.Drawing.Size(384, 24)
        Me.soc_etiquette.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(384, 134)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(425, 48)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemFordos_afficheAccessoire
        '
        Me.ItemFordos_afficheAccessoire.Control = Me.dos_afficheAccessoireCheckEdit
        Me.ItemFordos_afficheAccessoire.Location = New System.Drawing.Point(0, 22)
        Me.ItemFordos_afficheAccessoire.Name = "ItemFordos_afficheAccessoire"
        Me.ItemFordos_afficheAccessoire.Size = New System.Drawing.Size(200, 22)
        Me.ItemFordos_afficheAccessoire.Text = "dos_affiche Accessoire"
        Me.ItemFordos_afficheAccessoire.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_affichePageInfo
        '
        Me.ItemForsoc_affichePageInfo.Control = Me.soc_affichePageInfoCheckEdit
        Me.ItemForsoc_affichePageInfo.Location = New System.Drawing.Point(0, 44)
        Me.ItemForsoc_affichePageInfo.Name = "ItemForsoc_affichePageInfo"
        Me.ItemForsoc_affichePageInfo.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_affichePageInfo.Text = "soc_affiche Page Info"
        Me.ItemForsoc_affichePageInfo.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemFordos_logoRepx
        '
        Me.ItemFordos_logoRepx.Control = Me.dos_logoRepxCheckEdit
        Me.ItemFordos_logoRepx.Location = New System.Drawing.Point(200, 88)
        Me.ItemFordos_logoRepx.Name = "ItemFordos_logoRepx"
        Me.ItemFordos_logoRepx.Size = New System.Drawing.Size(200, 22)
        Me.ItemFordos_logoRepx.Text = "dos_logo Repx"
        Me.ItemFordos_logoRepx.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemFordos_afficheAllergene
        '
        Me.ItemFordos_afficheAllergene.Control = Me.dos_afficheAllergeneCheckEdit
        Me.ItemFordos_afficheAllergene.Location = New System.Drawing.Point(200, 22)
        Me.ItemFordos_afficheAllergene.Name = "ItemFordos_afficheAllergene"
        Me.ItemFordos_afficheAllergene.Size = New System.Drawing.Size(200, 22)
        Me.ItemFordos_afficheAllergene.Text = "dos_affiche Allergene"
        Me.ItemFordos_afficheAllergene.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemFordos_afficheParType
        '
        Me.ItemFordos_afficheParType.Control = Me.dos_afficheParTypeCheckEdit
        Me.ItemFordos_afficheParType.Location = New System.Drawing.Point(200, 44)
        Me.ItemFordos_afficheParType.Name = "ItemFordos_afficheParType"
        Me.ItemFordos_afficheParType.Size = New System.Drawing.Size(200, 22)
        Me.ItemFordos_afficheParType.Text = "dos_affiche Par Type"
        Me.ItemFordos_afficheParType.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemFordos_gestionPoids
        '
        Me.ItemFordos_gestionPoids.Control = Me.dos_gestionPoidsCheckEdit
        Me.ItemFordos_gestionPoids.Location = New System.Drawing.Point(200, 0)
        Me.ItemFordos_gestionPoids.Name = "ItemFordos_gestionPoids"
        Me.ItemFordos_gestionPoids.Size = New System.Drawing.Size(200, 22)
        Me.ItemFordos_gestionPoids.Text = "dos_gestion Poids"
        Me.ItemFordos_gestionPoids.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemFordos_gestionCartouchePied
        '
        Me.ItemFordos_gestionCartouchePied.Control = Me.dos_gestionCartouchePiedCheckEdit
        Me.ItemFordos_gestionCartouchePied.Location = New System.Drawing.Point(0, 66)
        Me.ItemFordos_gestionCartouchePied.Name = "ItemFordos_gestionCartouchePied"
        Me.ItemFordos_gestionCartouchePied.Size = New System.Drawing.Size(200, 22)
        Me.ItemFordos_gestionCartouchePied.Text = "dos_gestion Cartouche Pied"
        Me.ItemFordos_gestionCartouchePied.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(604, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(205, 66)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(200, 66)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(609, 22)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(400, 88)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(409, 22)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForsoc_nbreDecimal
        '
        Me.ItemForsoc_nbreDecimal.Control = Me.soc_nbreDecimalTextEdit
        Me.ItemForsoc_nbreDecimal.Location = New System.Drawing.Point(0, 110)
        Me.ItemForsoc_nbreDecimal.Name = "ItemForsoc_nbreDecimal"
        Me.ItemForsoc_nbreDecimal.Size = New System.Drawing.Size(231, 24)
        Me.ItemForsoc_nbreDecimal.Text = "soc_nbre Decimal"
        Me.ItemForsoc_nbreDecimal.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(231, 110)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(578, 24)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(204, 66)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_stockContinue, Me.ItemForsoc_affichageMtt, Me.ItemForsoc_affichageQteComposantDispo, Me.ItemForsoc_numerotationAutoPerso, Me.ItemForsoc_optBarquettage, Me.ItemForsoc_masquerCompose, Me.ItemForsoc_afficheStatut, Me.EmptySpaceItem6, Me.ItemForsoc_afficheSite})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(809, 182)
        Me.LayoutControlGroup1.Text = "Paramètres analyse"
        '
        'ItemForsoc_stockContinue
        '
        Me.ItemForsoc_stockContinue.Control = Me.soc_stockContinueCheckEdit
        Me.ItemForsoc_stockContinue.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_stockContinue.Name = "ItemForsoc_stockContinue"
        Me.ItemForsoc_stockContinue.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_stockContinue.Text = "soc_stock Continue"
        Me.ItemForsoc_stockContinue.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_affichageMtt
        '
        Me.ItemForsoc_affichageMtt.Control = Me.soc_affichageMttCheckEdit
        Me.ItemForsoc_affichageMtt.Location = New System.Drawing.Point(0, 22)
        Me.ItemForsoc_affichageMtt.Name = "ItemForsoc_affichageMtt"
        Me.ItemForsoc_affichageMtt.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_affichageMtt.Text = "soc_affichage Mtt"
        Me.ItemForsoc_affichageMtt.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_affichageQteComposantDispo
        '
        Me.ItemForsoc_affichageQteComposantDispo.Control = Me.soc_affichageQteComposantDispoCheckEdit
        Me.ItemForsoc_affichageQteComposantDispo.Location = New System.Drawing.Point(0, 44)
        Me.ItemForsoc_affichageQteComposantDispo.Name = "ItemForsoc_affichageQteComposantDispo"
        Me.ItemForsoc_affichageQteComposantDispo.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_affichageQteComposantDispo.Text = "soc_affichage Qte Composant Dispo"
        Me.ItemForsoc_affichageQteComposantDispo.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_numerotationAutoPerso
        '
        Me.ItemForsoc_numerotationAutoPerso.Control = Me.soc_numerotationAutoPersoCheckEdit
        Me.ItemForsoc_numerotationAutoPerso.Location = New System.Drawing.Point(0, 66)
        Me.ItemForsoc_numerotationAutoPerso.Name = "ItemForsoc_numerotationAutoPerso"
        Me.ItemForsoc_numerotationAutoPerso.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_numerotationAutoPerso.Text = "soc_numerotation Auto Perso"
        Me.ItemForsoc_numerotationAutoPerso.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_optBarquettage
        '
        Me.ItemForsoc_optBarquettage.Control = Me.soc_optBarquettageCheckEdit
        Me.ItemForsoc_optBarquettage.Location = New System.Drawing.Point(0, 88)
        Me.ItemForsoc_optBarquettage.Name = "ItemForsoc_optBarquettage"
        Me.ItemForsoc_optBarquettage.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_optBarquettage.Text = "soc_opt Barquettage"
        Me.ItemForsoc_optBarquettage.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_masquerCompose
        '
        Me.ItemForsoc_masquerCompose.Control = Me.soc_masquerComposeCheckEdit
        Me.ItemForsoc_masquerCompose.Location = New System.Drawing.Point(0, 110)
        Me.ItemForsoc_masquerCompose.Name = "ItemForsoc_masquerCompose"
        Me.ItemForsoc_masquerCompose.Size = New System.Drawing.Size(200, 72)
        Me.ItemForsoc_masquerCompose.Text = "soc_masquer Compose"
        Me.ItemForsoc_masquerCompose.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_afficheStatut
        '
        Me.ItemForsoc_afficheStatut.Control = Me.soc_afficheStatutCheckEdit
        Me.ItemForsoc_afficheStatut.Location = New System.Drawing.Point(200, 0)
        Me.ItemForsoc_afficheStatut.Name = "ItemForsoc_afficheStatut"
        Me.ItemForsoc_afficheStatut.Size = New System.Drawing.Size(200, 22)
        Me.ItemForsoc_afficheStatut.Text = "soc_affiche Statut"
        Me.ItemForsoc_afficheStatut.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(409, 182)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForsoc_afficheSite
        '
        Me.ItemForsoc_afficheSite.Control = Me.soc_afficheSiteCheckEdit
        Me.ItemForsoc_afficheSite.Location = New System.Drawing.Point(200, 22)
        Me.ItemForsoc_afficheSite.Name = "ItemForsoc_afficheSite"
        Me.ItemForsoc_afficheSite.Size = New System.Drawing.Size(200, 160)
        Me.ItemForsoc_afficheSite.Text = "soc_affiche Site"
        Me.ItemForsoc_afficheSite.TextSize = New System.Drawing.Size(174, 13)
        '
        'TabMail
        '
        Me.TabMail.CaptionImageOptions.Image = CType(resources.GetObject("TabMail.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.TabMail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_mail, Me.ItemForsoc_hote, Me.ItemForsoc_port, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.ItemForsoc_smptUser, Me.ItemForsoc_smptMdp, Me.ItemForsoc_authentification, Me.ItemForsoc_envoiSecurise, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13})
        Me.TabMail.Location = New System.Drawing.Point(0, 0)
        Me.TabMail.Name = "TabMail"
        Me.TabMail.Size = New System.Drawing.Size(809, 182)
        Me.TabMail.Text = "Paramètres Email"
        '
        'ItemForsoc_mail
        '
        Me.ItemForsoc_mail.Control = Me.soc_mailTextEdit
        Me.ItemForsoc_mail.CustomizationFormText = "soc_mail"
        Me.ItemForsoc_mail.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_mail.Name = "ItemForsoc_mail"
        Me.ItemForsoc_mail.Size = New System.Drawing.Size(396, 24)
        Me.ItemForsoc_mail.Text = "soc_mail"
        Me.ItemForsoc_mail.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_hote
        '
        Me.ItemForsoc_hote.Control = Me.soc_hoteTextEdit
        Me.ItemForsoc_hote.Location = New System.Drawing.Point(0, 24)
        Me.ItemForsoc_hote.Name = "ItemForsoc_hote"
        Me.ItemForsoc_hote.Size = New System.Drawing.Size(396, 24)
        Me.ItemForsoc_hote.Text = "soc_hote"
        Me.ItemForsoc_hote.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_port
        '
        Me.ItemForsoc_port.Control = Me.soc_portTextEdit
        Me.ItemForsoc_port.Location = New System.Drawing.Point(0, 48)
        Me.ItemForsoc_port.Name = "ItemForsoc_port"
        Me.ItemForsoc_port.Size = New System.Drawing.Size(236, 24)
        Me.ItemForsoc_port.Text = "soc_port"
        Me.ItemForsoc_port.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(396, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(413, 48)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(236, 48)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(573, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForsoc_smptUser
        '
        Me.ItemForsoc_smptUser.Control = Me.soc_smptUserTextEdit
        Me.ItemForsoc_smptUser.Location = New System.Drawing.Point(0, 72)
        Me.ItemForsoc_smptUser.Name = "ItemForsoc_smptUser"
        Me.ItemForsoc_smptUser.Size = New System.Drawing.Size(396, 24)
        Me.ItemForsoc_smptUser.Text = "soc_smpt User"
        Me.ItemForsoc_smptUser.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_smptMdp
        '
        Me.ItemForsoc_smptMdp.Control = Me.soc_smptMdpTextEdit
        Me.ItemForsoc_smptMdp.Location = New System.Drawing.Point(0, 96)
        Me.ItemForsoc_smptMdp.Name = "ItemForsoc_smptMdp"
        Me.ItemForsoc_smptMdp.Size = New System.Drawing.Size(396, 24)
        Me.ItemForsoc_smptMdp.Text = "soc_smpt Mdp"
        Me.ItemForsoc_smptMdp.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_authentification
        '
        Me.ItemForsoc_authentification.Control = Me.soc_authentificationCheckEdit
        Me.ItemForsoc_authentification.Location = New System.Drawing.Point(0, 120)
        Me.ItemForsoc_authentification.Name = "ItemForsoc_authentification"
        Me.ItemForsoc_authentification.Size = New System.Drawing.Size(204, 22)
        Me.ItemForsoc_authentification.Text = "soc_authentification"
        Me.ItemForsoc_authentification.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_envoiSecurise
        '
        Me.ItemForsoc_envoiSecurise.Control = Me.soc_envoiSecuriseCheckEdit
        Me.ItemForsoc_envoiSecurise.Location = New System.Drawing.Point(0, 142)
        Me.ItemForsoc_envoiSecurise.Name = "ItemForsoc_envoiSecurise"
        Me.ItemForsoc_envoiSecurise.Size = New System.Drawing.Size(204, 40)
        Me.ItemForsoc_envoiSecurise.Text = "soc_envoi Securise"
        Me.ItemForsoc_envoiSecurise.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(396, 72)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(413, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(204, 120)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(605, 22)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(204, 142)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(605, 40)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(396, 96)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(413, 24)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabSMS
        '
        Me.TabSMS.CaptionImageOptions.Image = CType(resources.GetObject("TabSMS.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.TabSMS.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_nomSMS, Me.ItemForsoc_identifiantSMS, Me.ItemForsoc_loginSMS, Me.ItemForsoc_mdpSMS, Me.EmptySpaceItem9})
        Me.TabSMS.Location = New System.Drawing.Point(0, 0)
        Me.TabSMS.Name = "TabSMS"
        Me.TabSMS.Size = New System.Drawing.Size(809, 182)
        Me.TabSMS.Text = "Parmètres SMS"
        '
        'ItemForsoc_nomSMS
        '
        Me.ItemForsoc_nomSMS.Control = Me.soc_nomSMSTextEdit
        Me.ItemForsoc_nomSMS.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_nomSMS.Name = "ItemForsoc_nomSMS"
        Me.ItemForsoc_nomSMS.Size = New System.Drawing.Size(385, 24)
        Me.ItemForsoc_nomSMS.Text = "soc_nom SMS"
        Me.ItemForsoc_nomSMS.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_identifiantSMS
        '
        Me.ItemForsoc_identifiantSMS.Control = Me.soc_identifiantSMSTextEdit
        Me.ItemForsoc_identifiantSMS.Location = New System.Drawing.Point(0, 24)
        Me.ItemForsoc_identifiantSMS.Name = "ItemForsoc_identifiantSMS"
        Me.ItemForsoc_identifiantSMS.Size = New System.Drawing.Size(385, 24)
        Me.ItemForsoc_identifiantSMS.Text = "soc_identifiant SMS"
        Me.ItemForsoc_identifiantSMS.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_loginSMS
        '
        Me.ItemForsoc_loginSMS.Control = Me.soc_loginSMSTextEdit
        Me.ItemForsoc_loginSMS.Location = New System.Drawing.Point(0, 48)
        Me.ItemForsoc_loginSMS.Name = "ItemForsoc_loginSMS"
        Me.ItemForsoc_loginSMS.Size = New System.Drawing.Size(385, 24)
        Me.ItemForsoc_loginSMS.Text = "soc_login SMS"
        Me.ItemForsoc_loginSMS.TextSize = New System.Drawing.Size(174, 13)
        '
        'ItemForsoc_mdpSMS
        '
        Me.ItemForsoc_mdpSMS.Control = Me.soc_mdpSMSTextEdit
        Me.ItemForsoc_mdpSMS.Location = New System.Drawing.Point(0, 72)
        Me.ItemForsoc_mdpSMS.Name = "ItemForsoc_mdpSMS"
        Me.ItemForsoc_mdpSMS.Size = New System.Drawing.Size(385, 110)
        Me.ItemForsoc_mdpSMS.Text = "soc_mdp SMS"
        Me.ItemForsoc_mdpSMS.TextSize = New System.Drawing.Size(174, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(385, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(424, 182)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'XpCollDossier
        '
        Me.XpCollDossier.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone
        Me.XpCollDossier.CriteriaString = "[dos_code] = -1"
        Me.XpCollDossier.ObjectType = GetType(ZenvaLin.ORDER.DOSSIER)
        Me.XpCollDossier.Session = Me.UnitOfWork1
        '
        'Xdossier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1087, 676)
        Me.Controls.Add(Me.DataLayoutControl2)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "Xdossier"
        Me.Text = "Dossier"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DataLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl2.ResumeLayout(False)
        CType(Me.TxtRepertoireSauv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCheminEtiquette.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_raisonsocialeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_adresseTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_cpvilleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_telTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_capitalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_dombancaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_rcsTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_siretTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_identTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_siteinternetTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_mailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCheminImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_stockContinueCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_typeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_tactilVenteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_tactilAchatCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_imprCodeBarreCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_nomSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_identifiantSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_loginSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_mdpSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_ActiviteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_gestionPoidsCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_gestionCartouchePiedCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_editionRepxCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_logoRepxCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_hoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_portTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_affichageMttCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_affichageQteComposantDispoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_numerotationAutoPersoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_smptUserTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_smptMdpTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_authentificationCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_envoiSecuriseCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_afficheSiteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_afficheAccessoireCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_affichePageInfoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_afficheAllergeneCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_afficheParTypeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_nbreDecimalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dos_poidsCalculeMontantCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_optBarquettageCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_masquerComposeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_afficheStatutCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_raisonsociale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_adresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_cpville, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_tel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlCheminImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_Activite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_siteinternet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_capital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_dombancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_siret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_rcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_ident, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabAnalyse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabEcran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_tactilVente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_tactilAchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_poidsCalculeMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabEditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_imprCodeBarre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_editionRepx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlRepertSauv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soc_etiquette, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_afficheAccessoire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_affichePageInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_logoRepx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_afficheAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_afficheParType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_gestionPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordos_gestionCartouchePied, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_nbreDecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_stockContinue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_affichageMtt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_affichageQteComposantDispo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_numerotationAutoPerso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_optBarquettage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_masquerCompose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_afficheStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_afficheSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_mail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_hote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_smptUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_smptMdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_authentification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_envoiSecurise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_nomSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_identifiantSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_loginSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsoc_mdpSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDossier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
