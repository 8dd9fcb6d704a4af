Partial Class XRUdossier
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur d'écrans Windows Form
    'Elle peut être modifiée à l'aide du Concepteur d'écrans Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUdossier))
        CType(Me.ItemForsoc_optArtFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optArtCoeffPerte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optArtSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optArtActiveImprime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optExportCdeFourn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_activeTypeNomenclature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_methodeCalculMarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optRechercheVille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_ForcerMajusculeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_MasqueTelephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_MajCommInterneDetailLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_modifPrixVente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_filtreparCodeArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_afficheStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_poidsCalculeMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabEcran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlGrpTuile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_ActiveCouleurTuile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_AfficheTuile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_couleurTuileArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_nbColonneTuile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_largeurTuile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_hauteurTuile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlGrpOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_tactilVente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_tactilAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_tactilViaProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabEditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_imprCodeBarre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_afficheAccessoire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_affichePageInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_gestionCartouchePied, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_gestionPoids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_afficheAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_afficheParType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_nbreDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_nbEtiquette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_etiquette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_editionRepx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_logoRepx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_editionPrepaRecette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_sauvegarderCde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_sauvegarderPrepaCde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_delestageRepertoirePrepaCde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlRepertSauv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_repertoirePrepaCde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_stockContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_affichageQteComposantDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_masquerCompose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optAnalyseNiveauDefaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_affichageMtt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optionAlerteStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_dateDebStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_dateFinStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_qteMiniStock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_mail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_hote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_smptUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_smptMdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_authentification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_envoiSecurise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_mailAvecSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_clientId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_cleSecret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optOauth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_imgSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlBtnSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_sansOptSecurite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optMemoEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_optMemoSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_nomSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_identifiantSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_loginSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_mdpSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPrefixe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_prefixeArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_prefixeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_prefixeFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_bloqueCodeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_prefixComptable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFacture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_janvier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_fevrier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_mars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_avril, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_mai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_juin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_juillet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_aout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_septembre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_octobre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_novembre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_decembre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_repertoireEcriture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_zoneFacture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_echeanceParDefaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_NbreCaractCompteComptable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_modeCalculHt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlParamJour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_facturationUnSiteUneSouche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_raisonsociale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordos_Activite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        CType(Me.RibbonControl1.ExpandCollapseItem, DevExpress.XtraBars.BarItem).Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnAnnuler, Me.BarBtnFermer, Me.BarBtnMajLibelle, Me.BarBtnTypeClient, Me.BarBtnNiveau, Me.BarBtnRecalculLigne, Me.BarButtonItem1, Me.BarButAffectationPRixLib, Me.BarBtnMajArtSite, Me.BarBtnListeImp, Me.BarBtnMajComInterneLabo})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 358
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1240, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        CType(Me.BarBtnValider, DevExpress.XtraBars.BarItem).Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnValider, DevExpress.XtraBars.BarItem).Name = "BarBtnValider"
        '
        'BarBtnAnnuler
        '
        Me.BarBtnAnnuler.Caption = "Annuler"
        CType(Me.BarBtnAnnuler, DevExpress.XtraBars.BarItem).Id = 2
        Me.BarBtnAnnuler.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAnnuler.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnAnnuler, DevExpress.XtraBars.BarItem).Name = "BarBtnAnnuler"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        CType(Me.BarBtnFermer, DevExpress.XtraBars.BarItem).Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnFermer, DevExpress.XtraBars.BarItem).Name = "BarBtnFermer"
        '
        'BarBtnMajLibelle
        '
        Me.BarBtnMajLibelle.Caption = "Maj Libellé"
        CType(Me.BarBtnMajLibelle, DevExpress.XtraBars.BarItem).Id = 4
        Me.BarBtnMajLibelle.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnMajLibelle.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnMajLibelle, DevExpress.XtraBars.BarItem).Name = "BarBtnMajLibelle"
        CType(Me.BarBtnMajLibelle, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnTypeClient
        '
        Me.BarBtnTypeClient.Caption = "Maj type client"
        CType(Me.BarBtnTypeClient, DevExpress.XtraBars.BarItem).Id = 5
        Me.BarBtnTypeClient.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnTypeClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnTypeClient, DevExpress.XtraBars.BarItem).Name = "BarBtnTypeClient"
        CType(Me.BarBtnTypeClient, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnNiveau
        '
        Me.BarBtnNiveau.Caption = "Maj niveau"
        CType(Me.BarBtnNiveau, DevExpress.XtraBars.BarItem).Id = 6
        Me.BarBtnNiveau.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnNiveau.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnNiveau, DevExpress.XtraBars.BarItem).Name = "BarBtnNiveau"
        CType(Me.BarBtnNiveau, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarBtnRecalculLigne
        '
        Me.BarBtnRecalculLigne.Caption = "Recalculer les lignes"
        CType(Me.BarBtnRecalculLigne, DevExpress.XtraBars.BarItem).Id = 7
        Me.BarBtnRecalculLigne.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnRecalculLigne.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnRecalculLigne, DevExpress.XtraBars.BarItem).Name = "BarBtnRecalculLigne"
        CType(Me.BarBtnRecalculLigne, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Recalcul des articles"
        CType(Me.BarButtonItem1, DevExpress.XtraBars.BarItem).Id = 9
        CType(Me.BarButtonItem1, DevExpress.XtraBars.BarItem).Name = "BarButtonItem1"
        '
        'BarButAffectationPRixLib
        '
        Me.BarButAffectationPRixLib.Caption = "Affectation Article Prix et Lib"
        CType(Me.BarButAffectationPRixLib, DevExpress.XtraBars.BarItem).Id = 352
        Me.BarButAffectationPRixLib.ImageOptions.SvgImage = My.Resources.Resources.automaticupdates
        Me.BarButAffectationPRixLib.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        CType(Me.BarButAffectationPRixLib, DevExpress.XtraBars.BarItem).Name = "BarButAffectationPRixLib"
        '
        'BarBtnMajArtSite
        '
        Me.BarBtnMajArtSite.Caption = "Maj article site"
        CType(Me.BarBtnMajArtSite, DevExpress.XtraBars.BarItem).Id = 354
        Me.BarBtnMajArtSite.ImageOptions.SvgImage = My.Resources.Resources.automaticupdates
        CType(Me.BarBtnMajArtSite, DevExpress.XtraBars.BarItem).Name = "BarBtnMajArtSite"
        '
        'BarBtnListeImp
        '
        Me.BarBtnListeImp.Caption = "Liste Imp"
        CType(Me.BarBtnListeImp, DevExpress.XtraBars.BarItem).Id = 355
        Me.BarBtnListeImp.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnListeImp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.BarBtnListeImp, DevExpress.XtraBars.BarItem).Name = "BarBtnListeImp"
        '
        'BarBtnMajComInterneLabo
        '
        Me.BarBtnMajComInterneLabo.Caption = "Maj commande"
        CType(Me.BarBtnMajComInterneLabo, DevExpress.XtraBars.BarItem).Id = 357
        Me.BarBtnMajComInterneLabo.ImageOptions.SvgImage = My.Resources.Resources.automaticupdates
        CType(Me.BarBtnMajComInterneLabo, DevExpress.XtraBars.BarItem).Name = "BarBtnMajComInterneLabo"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonGroupTraitement, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAnnuler)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonGroupTraitement
        '
        Me.RibbonGroupTraitement.AllowTextClipping = False
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarBtnMajLibelle)
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarBtnTypeClient)
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarBtnNiveau)
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarBtnRecalculLigne)
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarButAffectationPRixLib)
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarBtnMajArtSite)
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarBtnListeImp)
        Me.RibbonGroupTraitement.ItemLinks.Add(Me.BarBtnMajComInterneLabo)
        Me.RibbonGroupTraitement.Name = "RibbonGroupTraitement"
        Me.RibbonGroupTraitement.Text = "Traitements"
        Me.RibbonGroupTraitement.Visible = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'XpCollDossier
        '
        Me.XpCollDossier.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone
        Me.XpCollDossier.CriteriaString = "[dos_code] = -1"
        Me.XpCollDossier.ObjectType = GetType(ZenvaLin.ORDER.DOSSIER)
        Me.XpCollDossier.Session = Me.UnitOfWork1
        '
        'XpCollCondition
        '
        Me.XpCollCondition.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_MODELE)
        Me.XpCollCondition.Session = Me.UnitOfWork1
        '
        'soc_optDemoCheckEdit
        '
        Me.soc_optDemoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optDemo", True))
        Me.soc_optDemoCheckEdit.Location = New System.Drawing.Point(769, 315)
        Me.soc_optDemoCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optDemoCheckEdit.Name = "soc_optDemoCheckEdit"
        Me.soc_optDemoCheckEdit.Properties.Caption = ""
        Me.soc_optDemoCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optDemoCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optDemoCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_optDemoCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optDemoCheckEdit.TabIndex = 127
        '
        'DataLayoutControl2
        '
        Me.DataLayoutControl2.Controls.Add(Me.CheckFinMois)
        Me.DataLayoutControl2.Controls.Add(Me.MemoEdit1)
        Me.DataLayoutControl2.Controls.Add(Me.LabelControl1)
        Me.DataLayoutControl2.Controls.Add(Me.SplSignature)
        Me.DataLayoutControl2.Controls.Add(Me.TextMailDestinataire)
        Me.DataLayoutControl2.Controls.Add(Me.SplTestMail)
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
        Me.DataLayoutControl2.Controls.Add(Me.soc_repertoireGrilleButtonEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_repertoirePhotoButtonEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_afficheApproParSiteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_prefixeArticleTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_prefixeClientTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_prefixeFournisseurTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_sauvegarderPrepaCdeCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_repertoirePrepaCdeButtonEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_delestageRepertoirePrepaCdeTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_sauvegarderCdeCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_droitsParSiteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_activeCalculMargeCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_nbEtiquetteTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_bloqueCodeClientCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optFacturationCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optSimulationPrixCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_ChoixVenteParDefautCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_janvierTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_fevrierTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_marsTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_avrilTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_maiTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_juinTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_juilletTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_aoutTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_septembreTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_octobreTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_novembreTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_decembreTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_zoneFactureMemoExEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_ActiveCouleurTuileCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_AfficheTuileCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_couleurTuileArticleColorPickEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_nbColonneTuileTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_modifPrixVenteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_repertoireEcritureButtonEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optionLaboCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_activePrestashopCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_URLPrestashopTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_comptePrestashopTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_motDePassePrestashopTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_dateDernSynchroPrestashopDateEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_dateDernRecupPrestashopDateEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optImprimeWebCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_imprimanteWebTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_delaiTimerMilliSecTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_mailAvecSignatureCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_temporequeteTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_filtreparCodeArtCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_prefixComptableTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_echeanceParDefautLookUpEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_NbreCaractCompteComptableTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.cheminPhotomanquantWebTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_repertoirePhotoWebTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_tactilViaProfilCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optTarifTheoFicheArtCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_libelleWebCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_allergeneWebCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_forcerPrixAttributCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optAnalyseNiveauDefautTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_afficheHistoCdeCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optGestionDeclinaisonCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optDemoCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optRechercheVilleCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optAttributFauxParDefautCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optMemoSMSTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_largeurTuileTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_hauteurTuileTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_ForcerMajusculeClientCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_MasqueTelephoneTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_MajCommInterneDetailLaboCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_separeCommentaireWebTranspEtPayementCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optMemoEmailMemoEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_modeCalculHtImgBox)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optionAlerteStockCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_dateDebStockDateEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_dateFinStockDateEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_qteMiniStockTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_PrixRevientDecimaleTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optArtFournisseurCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optArtSiteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optArtCoeffPerteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optArtActiveImprimeCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optExportCdeFournCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_clientIdTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_cleSecretTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_optOauth2CheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_imgSignatureTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_activeTypeNomenclatureCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_tailleImageMaxiOctetTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_facturationUnSiteUneSoucheCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_MotCleWebMessagePaiementTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_editionPrepaRecetteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_sansOptSecuriteCheckEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_methodeCalculMargeTextEdit)
        Me.DataLayoutControl2.Controls.Add(Me.soc_MotCleWebErreurPaiementTextEdit)
        Me.DataLayoutControl2.DataSource = Me.XpCollDossier
        Me.DataLayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl2.Location = New System.Drawing.Point(0, 96)
        Me.DataLayoutControl2.Name = "DataLayoutControl2"
        Me.DataLayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(381, 224, 957, 768)
        Me.DataLayoutControl2.Root = Me.LayoutControlGroup2
        Me.DataLayoutControl2.Size = New System.Drawing.Size(1240, 783)
        Me.DataLayoutControl2.TabIndex = 3
        Me.DataLayoutControl2.Text = "DataLayoutControl2"
        '
        'CheckFinMois
        '
        Me.CheckFinMois.Location = New System.Drawing.Point(432, 570)
        Me.CheckFinMois.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckFinMois.MenuManager = Me.RibbonControl1
        Me.CheckFinMois.Name = "CheckFinMois"
        Me.CheckFinMois.Properties.Caption = ""
        Me.CheckFinMois.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.CheckFinMois.Size = New System.Drawing.Size(37, 22)
        Me.CheckFinMois.StyleController = Me.DataLayoutControl2
        Me.CheckFinMois.TabIndex = 156
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(444, 667)
        Me.MemoEdit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MemoEdit1.MenuManager = Me.RibbonControl1
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(586, 23)
        Me.MemoEdit1.StyleController = Me.DataLayoutControl2
        Me.MemoEdit1.TabIndex = 155
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(476, 457)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(267, 13)
        Me.LabelControl1.StyleController = Me.DataLayoutControl2
        Me.LabelControl1.TabIndex = 153
        Me.LabelControl1.Text = "A activer en auth simple (n'utilise pas la fonction MailKit)"
        '
        'SplSignature
        '
        Me.SplSignature.ImageOptions.SvgImage = CType(resources.GetObject("SplSignature.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplSignature.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplSignature.Location = New System.Drawing.Point(773, 483)
        Me.SplSignature.Name = "SplSignature"
        Me.SplSignature.Size = New System.Drawing.Size(135, 22)
        Me.SplSignature.StyleController = Me.DataLayoutControl2
        Me.SplSignature.TabIndex = 73
        Me.SplSignature.Text = "Signature"
        '
        'TextMailDestinataire
        '
        Me.TextMailDestinataire.Location = New System.Drawing.Point(444, 431)
        Me.TextMailDestinataire.MenuManager = Me.RibbonControl1
        Me.TextMailDestinataire.Name = "TextMailDestinataire"
        Me.TextMailDestinataire.Size = New System.Drawing.Size(327, 20)
        Me.TextMailDestinataire.StyleController = Me.DataLayoutControl2
        Me.TextMailDestinataire.TabIndex = 69
        '
        'SplTestMail
        '
        Me.SplTestMail.ImageOptions.SvgImage = CType(resources.GetObject("SplTestMail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplTestMail.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplTestMail.Location = New System.Drawing.Point(775, 431)
        Me.SplTestMail.Name = "SplTestMail"
        Me.SplTestMail.Size = New System.Drawing.Size(133, 22)
        Me.SplTestMail.StyleController = Me.DataLayoutControl2
        Me.SplTestMail.TabIndex = 68
        Me.SplTestMail.Text = "Tester l'envoi de mail"
        '
        'TxtRepertoireSauv
        '
        Me.TxtRepertoireSauv.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_repertoireSauvEdition", True))
        Me.TxtRepertoireSauv.Location = New System.Drawing.Point(444, 436)
        Me.TxtRepertoireSauv.Name = "TxtRepertoireSauv"
        Me.TxtRepertoireSauv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtRepertoireSauv.Size = New System.Drawing.Size(742, 20)
        Me.TxtRepertoireSauv.StyleController = Me.DataLayoutControl2
        Me.TxtRepertoireSauv.TabIndex = 32
        '
        'TextCheminEtiquette
        '
        Me.TextCheminEtiquette.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_cheminEtiquette", True))
        Me.TextCheminEtiquette.Location = New System.Drawing.Point(1039, 209)
        Me.TextCheminEtiquette.Name = "TextCheminEtiquette"
        Me.TextCheminEtiquette.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TextCheminEtiquette.Size = New System.Drawing.Size(147, 20)
        Me.TextCheminEtiquette.StyleController = Me.DataLayoutControl2
        Me.TextCheminEtiquette.TabIndex = 28
        '
        'soc_raisonsocialeTextEdit
        '
        Me.soc_raisonsocialeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_raisonsociale", True))
        Me.soc_raisonsocialeTextEdit.Location = New System.Drawing.Point(273, 45)
        Me.soc_raisonsocialeTextEdit.Name = "soc_raisonsocialeTextEdit"
        Me.soc_raisonsocialeTextEdit.Size = New System.Drawing.Size(365, 20)
        Me.soc_raisonsocialeTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_raisonsocialeTextEdit.TabIndex = 5
        '
        'soc_adresseTextEdit
        '
        Me.soc_adresseTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_adresse", True))
        Me.soc_adresseTextEdit.Location = New System.Drawing.Point(444, 159)
        Me.soc_adresseTextEdit.Name = "soc_adresseTextEdit"
        Me.soc_adresseTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_adresseTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_adresseTextEdit.TabIndex = 6
        '
        'soc_cpvilleTextEdit
        '
        Me.soc_cpvilleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_cpville", True))
        Me.soc_cpvilleTextEdit.Location = New System.Drawing.Point(444, 183)
        Me.soc_cpvilleTextEdit.Name = "soc_cpvilleTextEdit"
        Me.soc_cpvilleTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_cpvilleTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_cpvilleTextEdit.TabIndex = 7
        '
        'soc_telTextEdit
        '
        Me.soc_telTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tel", True))
        Me.soc_telTextEdit.Location = New System.Drawing.Point(444, 207)
        Me.soc_telTextEdit.Name = "soc_telTextEdit"
        Me.soc_telTextEdit.Size = New System.Drawing.Size(186, 20)
        Me.soc_telTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_telTextEdit.TabIndex = 8
        '
        'soc_faxTextEdit
        '
        Me.soc_faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_fax", True))
        Me.soc_faxTextEdit.Location = New System.Drawing.Point(883, 207)
        Me.soc_faxTextEdit.Name = "soc_faxTextEdit"
        Me.soc_faxTextEdit.Size = New System.Drawing.Size(123, 20)
        Me.soc_faxTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_faxTextEdit.TabIndex = 9
        '
        'soc_capitalTextEdit
        '
        Me.soc_capitalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_capital", True))
        Me.soc_capitalTextEdit.Location = New System.Drawing.Point(444, 372)
        Me.soc_capitalTextEdit.Name = "soc_capitalTextEdit"
        Me.soc_capitalTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_capitalTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_capitalTextEdit.TabIndex = 10
        '
        'soc_dombancaireTextEdit
        '
        Me.soc_dombancaireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_dombancaire", True))
    End Sub

End Class
