Imports ZenvaLin.My.Resources
Imports RestSharp
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports DevExpress.Dashboard.Model
Imports ZenvaLin.bcpDefin
Imports ZenvaLin.DefinCommRalnono
Imports ZenvaLin.DefinSynchro

Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XMdi))
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarAdmin = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarDossier = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarMajDossier = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSiteInternet = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSauvegarde = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarTelemaintenance = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSeparatorItem1 = New DevExpress.XtraNavBar.NavBarSeparatorItem()
        Me.NavBarUtilisateur = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarLexique = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarProfil = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarEdition = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarTypeDoc = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarStatut = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSemaineType = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarVerrou = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSeparatorItem3 = New DevExpress.XtraNavBar.NavBarSeparatorItem()
        Me.NavBarImportFam = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarImportArt = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarImportClient = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarImportArtFourn = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarImportAttributsProduits = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSeparatorAdm4 = New DevExpress.XtraNavBar.NavBarSeparatorItem()
        Me.NavBarParamFTP = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroupStructure = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarFamille = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarArticle = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarClient = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarArtUnite = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarFournisseur = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAllergene = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarValeurNutri = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSite = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAccessoire = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarTypeClient = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarLabo = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarTypeCateg = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarCategorieComptable = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarTva = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarParamCateg = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarArtEtape = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarModeRegl = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarModeleRegl = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAttribut = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroupTrait = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarCommande = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarCommandeAchat = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSaisieDevis = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarCommunication = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarHistoSMS = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAppro = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarFacture = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAvoir = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarLAF = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSynchroWeb = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarHistoCde = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroupAnalyse = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarDashboard = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarDashboardCreator = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAnalyseProd = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAnalyseCommande = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAnalyseDispo = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarGroupProduction = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarOFab = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarCharge = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarPlanningCharge = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarCapacite = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarParamAnnee = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarOperation = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarBareme = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarEmploye = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarPointageManuel = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarPointageSaisie = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarAnalyseTemps = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarCalculMarge = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarSeparatorItem2 = New DevExpress.XtraNavBar.NavBarSeparatorItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarBottom = New DevExpress.XtraBars.Bar()
        Me.BarStaticItemUtilisateur = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItemProfil = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticModeAffichage = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticModeBase = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditListSite = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemImgListSite = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.BarStaticMsg = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticProgress = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImgListSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarAdmin
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarAdmin, Me.NavBarGroupStructure, Me.NavBarGroupTrait, Me.NavBarGroupAnalyse, Me.NavBarGroupProduction})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarDossier, Me.NavBarClient, Me.NavBarArticle, Me.NavBarCommande, Me.NavBarSeparatorItem1, Me.NavBarSeparatorItem2, Me.NavBarProfil, Me.NavBarUtilisateur, Me.NavBarFamille, Me.NavBarArtUnite, Me.NavBarCommandeAchat, Me.NavBarFournisseur, Me.NavBarSaisieDevis, Me.NavBarCommunication, Me.NavBarHistoSMS, Me.NavBarEdition, Me.NavBarAllergene, Me.NavBarValeurNutri, Me.NavBarTypeDoc, Me.NavBarSite, Me.NavBarAccessoire, Me.NavBarMajDossier, Me.NavBarVerrou, Me.NavBarStatut, Me.NavBarTypeClient, Me.NavBarLexique, Me.NavBarAppro, Me.NavBarImportFam, Me.NavBarImportArt, Me.NavBarImportClient, Me.NavBarSeparatorItem3, Me.NavBarDashboardCreator, Me.NavBarDashboard, Me.NavBarTelemaintenance, Me.NavBarLabo, Me.NavBarCategorieComptable, Me.NavBarTva, Me.NavBarTypeCateg, Me.NavBarParamCateg, Me.NavBarFacture, Me.NavBarAvoir, Me.NavBarArtEtape, Me.NavBarModeRegl, Me.NavBarModeleRegl, Me.NavBarAnalyseProd, Me.NavBarAnalyseCommande, Me.NavBarAnalyseDispo, Me.NavBarSauvegarde, Me.NavBarLAF, Me.NavBarSynchroWeb, Me.NavBarAttribut, Me.NavBarSiteInternet, Me.NavBarHistoCde, Me.NavBarCalculMarge, Me.NavBarParamFTP, Me.NavBarSeparatorAdm4, Me.NavBarImportArtFourn, Me.NavBarImportAttributsProduits, Me.NavBarSemaineType, Me.NavBarOFab, Me.NavBarCharge, Me.NavBarPlanningCharge, Me.NavBarCapacite, Me.NavBarParamAnnee, Me.NavBarOperation, Me.NavBarBareme, Me.NavBarEmploye, Me.NavBarPointageManuel, Me.NavBarPointageSaisie, Me.NavBarAnalyseTemps})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 203
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(203, 535)
        Me.NavBarControl1.TabIndex = 0
        Me.NavBarControl1.Text = "NavBarControl1"
        Me.NavBarControl1.Visible = False
        '
        'NavBarAdmin
        '
        Me.NavBarAdmin.Caption = "ADMINISTRATION"
        Me.NavBarAdmin.Expanded = True
        Me.NavBarAdmin.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarDossier), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarMajDossier), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSiteInternet), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSauvegarde), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarTelemaintenance), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSeparatorItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarUtilisateur), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarLexique), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarProfil), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSeparatorItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarEdition), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarTypeDoc), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarStatut), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSemaineType), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarVerrou), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSeparatorItem3), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarImportFam), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarImportArt), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarImportClient), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarImportArtFourn), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarImportAttributsProduits), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSeparatorAdm4), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarParamFTP)})
        Me.NavBarAdmin.Name = "NavBarAdmin"
        Me.NavBarAdmin.TopVisibleLinkIndex = 6
        '
        'NavBarDossier
        '
        Me.NavBarDossier.Caption = "Dossier"
        Me.NavBarDossier.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarDossier.ImageOptions.SvgImage = CType(resources.GetObject("NavBarDossier.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarDossier.Name = "NavBarDossier"
        '
        'NavBarMajDossier
        '
        Me.NavBarMajDossier.Caption = "Mise à jour du dossier"
        Me.NavBarMajDossier.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarMajDossier.ImageOptions.SvgImage = CType(resources.GetObject("NavBarMajDossier.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarMajDossier.Name = "NavBarMajDossier"
        '
        'NavBarSiteInternet
        '
        Me.NavBarSiteInternet.Caption = "Site internet"
        Me.NavBarSiteInternet.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarSiteInternet.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.bo_country_v92
        Me.NavBarSiteInternet.Name = "NavBarSiteInternet"
        '
        'NavBarSauvegarde
        '
        Me.NavBarSauvegarde.Caption = "Sauvegarde Cloud"
        Me.NavBarSauvegarde.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarSauvegarde.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Sauvegarde_xmdi
        Me.NavBarSauvegarde.Name = "NavBarSauvegarde"
        '
        'NavBarTelemaintenance
        '
        Me.NavBarTelemaintenance.Caption = "Télémaintenance"
        Me.NavBarTelemaintenance.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarTelemaintenance.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Telemaintenance_xmdi
        Me.NavBarTelemaintenance.Name = "NavBarTelemaintenance"
        Me.NavBarTelemaintenance.Tag = "Télémaintenance"
        '
        'NavBarSeparatorItem1
        '
        Me.NavBarSeparatorItem1.CanDrag = False
        Me.NavBarSeparatorItem1.Enabled = False
        Me.NavBarSeparatorItem1.Hint = Nothing
        Me.NavBarSeparatorItem1.Name = "NavBarSeparatorItem1"
        '
        'NavBarUtilisateur
        '
        Me.NavBarUtilisateur.Caption = "Utilisateurs"
        Me.NavBarUtilisateur.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarUtilisateur.ImageOptions.SvgImage = CType(resources.GetObject("NavBarUtilisateur.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarUtilisateur.Name = "NavBarUtilisateur"
        '
        'NavBarLexique
        '
        Me.NavBarLexique.Caption = "Lexique"
        Me.NavBarLexique.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarLexique.ImageOptions.SvgImage = CType(resources.GetObject("NavBarLexique.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarLexique.Name = "NavBarLexique"
        '
        'NavBarProfil
        '
        Me.NavBarProfil.Caption = "Profil"
        Me.NavBarProfil.Hint = "Profil"
        Me.NavBarProfil.ImageOptions.SmallImage = CType(resources.GetObject("NavBarProfil.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.NavBarProfil.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarProfil.ImageOptions.SvgImage = CType(resources.GetObject("NavBarProfil.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarProfil.Name = "NavBarProfil"
        '
        'NavBarEdition
        '
        Me.NavBarEdition.Caption = "Editions"
        Me.NavBarEdition.ImageOptions.SmallImage = CType(resources.GetObject("NavBarEdition.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.NavBarEdition.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarEdition.ImageOptions.SvgImage = CType(resources.GetObject("NavBarEdition.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarEdition.Name = "NavBarEdition"
        '
        'NavBarTypeDoc
        '
        Me.NavBarTypeDoc.Caption = "Type de document"
        Me.NavBarTypeDoc.ImageOptions.SmallImage = CType(resources.GetObject("NavBarTypeDoc.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.NavBarTypeDoc.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarTypeDoc.ImageOptions.SvgImage = CType(resources.GetObject("NavBarTypeDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarTypeDoc.Name = "NavBarTypeDoc"
        '
        'NavBarStatut
        '
        Me.NavBarStatut.Caption = "Statut document"
        Me.NavBarStatut.ImageOptions.SmallImage = CType(resources.GetObject("NavBarStatut.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.NavBarStatut.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarStatut.ImageOptions.SvgImage = CType(resources.GetObject("NavBarStatut.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarStatut.Name = "NavBarStatut"
        '
        'NavBarSemaineType
        '
        Me.NavBarSemaineType.Caption = "Semaine type"
        Me.NavBarSemaineType.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarSemaineType.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.bo_note
        Me.NavBarSemaineType.Name = "NavBarSemaineType"
        '
        'NavBarVerrou
        '
        Me.NavBarVerrou.Caption = "Verrou"
        Me.NavBarVerrou.ImageOptions.SmallImage = CType(resources.GetObject("NavBarVerrou.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.NavBarVerrou.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarVerrou.ImageOptions.SvgImage = CType(resources.GetObject("NavBarVerrou.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarVerrou.Name = "NavBarVerrou"
        '
        'NavBarSeparatorItem3
        '
        Me.NavBarSeparatorItem3.CanDrag = False
        Me.NavBarSeparatorItem3.Enabled = False
        Me.NavBarSeparatorItem3.Hint = Nothing
        Me.NavBarSeparatorItem3.Name = "NavBarSeparatorItem3"
        '
        'NavBarImportFam
        '
        Me.NavBarImportFam.Caption = "Import famille/ss famille"
        Me.NavBarImportFam.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarImportFam.ImageOptions.SvgImage = CType(resources.GetObject("NavBarImportFam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarImportFam.Name = "NavBarImportFam"
        '
        'NavBarImportArt
        '
        Me.NavBarImportArt.Caption = "Import article"
        Me.NavBarImportArt.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarImportArt.ImageOptions.SvgImage = CType(resources.GetObject("NavBarImportArt.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarImportArt.Name = "NavBarImportArt"
        '
        'NavBarImportClient
        '
        Me.NavBarImportClient.Caption = "Import Client"
        Me.NavBarImportClient.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarImportClient.ImageOptions.SvgImage = CType(resources.GetObject("NavBarImportClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarImportClient.Name = "NavBarImportClient"
        '
        'NavBarImportArtFourn
        '
        Me.NavBarImportArtFourn.Caption = "Import article founisseur"
        Me.NavBarImportArtFourn.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarImportArtFourn.ImageOptions.SvgImage = CType(resources.GetObject("NavBarImportArtFourn.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarImportArtFourn.Name = "NavBarImportArtFourn"
        '
        'NavBarImportAttributsProduits
        '
        Me.NavBarImportAttributsProduits.Caption = "Import attributs produits"
        Me.NavBarImportAttributsProduits.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarImportAttributsProduits.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.saveas
        Me.NavBarImportAttributsProduits.Name = "NavBarImportAttributsProduits"
        '
        'NavBarSeparatorAdm4
        '
        Me.NavBarSeparatorAdm4.CanDrag = False
        Me.NavBarSeparatorAdm4.Enabled = False
        Me.NavBarSeparatorAdm4.Hint = Nothing
        Me.NavBarSeparatorAdm4.Name = "NavBarSeparatorAdm4"
        '
        'NavBarParamFTP
        '
        Me.NavBarParamFTP.Caption = "Paramètres FTP"
        Me.NavBarParamFTP.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarParamFTP.ImageOptions.SvgImage = CType(resources.GetObject("NavBarParamFTP.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarParamFTP.Name = "NavBarParamFTP"
        '
        'NavBarGroupStructure
        '
        Me.NavBarGroupStructure.Caption = "STRUCTURE"
        Me.NavBarGroupStructure.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarFamille), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarArticle), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarClient), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarArtUnite), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarFournisseur), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAllergene), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarValeurNutri), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSite), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAccessoire), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarTypeClient), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarLabo), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarTypeCateg), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarCategorieComptable), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarTva), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarParamCateg), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarArtEtape), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarModeRegl), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarModeleRegl), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAttribut)})
        Me.NavBarGroupStructure.Name = "NavBarGroupStructure"
        '
        'NavBarFamille
        '
        Me.NavBarFamille.Caption = "Familles Article"
        Me.NavBarFamille.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarFamille.ImageOptions.SvgImage = CType(resources.GetObject("NavBarFamille.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarFamille.Name = "NavBarFamille"
        '
        'NavBarArticle
        '
        Me.NavBarArticle.Caption = "Article"
        Me.NavBarArticle.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarArticle.ImageOptions.SvgImage = CType(resources.GetObject("NavBarArticle.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarArticle.Name = "NavBarArticle"
        '
        'NavBarClient
        '
        Me.NavBarClient.Caption = "Client"
        Me.NavBarClient.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarClient.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Client_xmdi
        Me.NavBarClient.Name = "NavBarClient"
        '
        'NavBarArtUnite
        '
        Me.NavBarArtUnite.Caption = "Unité"
        Me.NavBarArtUnite.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarArtUnite.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Unite_xmdi
        Me.NavBarArtUnite.Name = "NavBarArtUnite"
        '
        'NavBarFournisseur
        '
        Me.NavBarFournisseur.Caption = "Fournisseurs"
        Me.NavBarFournisseur.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarFournisseur.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Fournisseur_xmdi
        Me.NavBarFournisseur.Name = "NavBarFournisseur"
        '
        'NavBarAllergene
        '
        Me.NavBarAllergene.Caption = "Allergènes"
        Me.NavBarAllergene.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAllergene.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Allergene_xmdi
        Me.NavBarAllergene.Name = "NavBarAllergene"
        '
        'NavBarValeurNutri
        '
        Me.NavBarValeurNutri.Caption = "Elément nutritionnel"
        Me.NavBarValeurNutri.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarValeurNutri.ImageOptions.SvgImage = CType(resources.GetObject("NavBarValeurNutri.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarValeurNutri.Name = "NavBarValeurNutri"
        '
        'NavBarSite
        '
        Me.NavBarSite.Caption = "Sites"
        Me.NavBarSite.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarSite.ImageOptions.SvgImage = CType(resources.GetObject("NavBarSite.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarSite.Name = "NavBarSite"
        '
        'NavBarAccessoire
        '
        Me.NavBarAccessoire.Caption = "Accessoires"
        Me.NavBarAccessoire.ImageOptions.SmallImage = CType(resources.GetObject("NavBarAccessoire.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.NavBarAccessoire.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAccessoire.ImageOptions.SvgImage = CType(resources.GetObject("NavBarAccessoire.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarAccessoire.Name = "NavBarAccessoire"
        '
        'NavBarTypeClient
        '
        Me.NavBarTypeClient.Caption = "Types Client"
        Me.NavBarTypeClient.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarTypeClient.ImageOptions.SvgImage = CType(resources.GetObject("NavBarTypeClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarTypeClient.Name = "NavBarTypeClient"
        '
        'NavBarLabo
        '
        Me.NavBarLabo.Caption = "Laboratoires"
        Me.NavBarLabo.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarLabo.ImageOptions.SvgImage = CType(resources.GetObject("NavBarLabo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarLabo.Name = "NavBarLabo"
        '
        'NavBarTypeCateg
        '
        Me.NavBarTypeCateg.Caption = "Type catégorie comptable"
        Me.NavBarTypeCateg.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarTypeCateg.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.bo_contract
        Me.NavBarTypeCateg.Name = "NavBarTypeCateg"
        '
        'NavBarCategorieComptable
        '
        Me.NavBarCategorieComptable.Caption = "Catégorie comptable"
        Me.NavBarCategorieComptable.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarCategorieComptable.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.definename1
        Me.NavBarCategorieComptable.Name = "NavBarCategorieComptable"
        '
        'NavBarTva
        '
        Me.NavBarTva.Caption = "TVA"
        Me.NavBarTva.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarTva.ImageOptions.SvgImage = CType(resources.GetObject("NavBarTva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarTva.Name = "NavBarTva"
        '
        'NavBarParamCateg
        '
        Me.NavBarParamCateg.Caption = "Paramétrage catégorie"
        Me.NavBarParamCateg.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarParamCateg.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.createfromselection
        Me.NavBarParamCateg.Name = "NavBarParamCateg"
        '
        'NavBarArtEtape
        '
        Me.NavBarArtEtape.Caption = "Etape des composants"
        Me.NavBarArtEtape.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarArtEtape.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.listbullets
        Me.NavBarArtEtape.Name = "NavBarArtEtape"
        '
        'NavBarModeRegl
        '
        Me.NavBarModeRegl.Caption = "Mode de réglement"
        Me.NavBarModeRegl.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarModeRegl.ImageOptions.SvgImage = CType(resources.GetObject("NavBarModeRegl.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarModeRegl.Name = "NavBarModeRegl"
        '
        'NavBarModeleRegl
        '
        Me.NavBarModeleRegl.Caption = "Modèle de réglement"
        Me.NavBarModeleRegl.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarModeleRegl.ImageOptions.SvgImage = CType(resources.GetObject("NavBarModeleRegl.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarModeleRegl.Name = "NavBarModeleRegl"
        '
        'NavBarAttribut
        '
        Me.NavBarAttribut.Caption = "Attributs Web"
        Me.NavBarAttribut.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAttribut.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.insertcolumnbreak
        Me.NavBarAttribut.Name = "NavBarAttribut"
        '
        'NavBarGroupTrait
        '
        Me.NavBarGroupTrait.Caption = "TRAITEMENT"
        Me.NavBarGroupTrait.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarCommande), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarCommandeAchat), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSaisieDevis), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarCommunication), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarHistoSMS), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAppro), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarFacture), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAvoir), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarLAF), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarSynchroWeb), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarHistoCde)})
        Me.NavBarGroupTrait.Name = "NavBarGroupTrait"
        '
        'NavBarCommande
        '
        Me.NavBarCommande.Caption = "Commandes"
        Me.NavBarCommande.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarCommande.ImageOptions.SvgImage = CType(resources.GetObject("NavBarCommande.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarCommande.Name = "NavBarCommande"
        '
        'NavBarCommandeAchat
        '
        Me.NavBarCommandeAchat.Caption = "Achats"
        Me.NavBarCommandeAchat.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarCommandeAchat.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Achat_xmdi
        Me.NavBarCommandeAchat.Name = "NavBarCommandeAchat"
        '
        'NavBarSaisieDevis
        '
        Me.NavBarSaisieDevis.Caption = "Devis"
        Me.NavBarSaisieDevis.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarSaisieDevis.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Devis_xmdi
        Me.NavBarSaisieDevis.Name = "NavBarSaisieDevis"
        '
        'NavBarCommunication
        '
        Me.NavBarCommunication.Caption = "SMS"
        Me.NavBarCommunication.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarCommunication.ImageOptions.SvgImage = CType(resources.GetObject("NavBarCommunication.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarCommunication.Name = "NavBarCommunication"
        '
        'NavBarHistoSMS
        '
        Me.NavBarHistoSMS.Caption = "Historique des SMS"
        Me.NavBarHistoSMS.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarHistoSMS.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.HistoSms_xmdi
        Me.NavBarHistoSMS.Name = "NavBarHistoSMS"
        '
        'NavBarAppro
        '
        Me.NavBarAppro.Caption = "Appro"
        Me.NavBarAppro.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAppro.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Appro_xmdi
        Me.NavBarAppro.Name = "NavBarAppro"
        '
        'NavBarFacture
        '
        Me.NavBarFacture.Caption = "Factures"
        Me.NavBarFacture.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarFacture.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Factur_xmdi
        Me.NavBarFacture.Name = "NavBarFacture"
        '
        'NavBarAvoir
        '
        Me.NavBarAvoir.Caption = "Avoirs"
        Me.NavBarAvoir.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAvoir.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.Avoir_xmdi
        Me.NavBarAvoir.Name = "NavBarAvoir"
        '
        'NavBarLAF
        '
        Me.NavBarLAF.Caption = "Validation L.A.F"
        Me.NavBarLAF.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarLAF.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.itemtypechecked1
        Me.NavBarLAF.Name = "NavBarLAF"
        '
        'NavBarSynchroWeb
        '
        Me.NavBarSynchroWeb.Caption = "Synchronisation Web"
        Me.NavBarSynchroWeb.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarSynchroWeb.ImageOptions.SvgImage = CType(resources.GetObject("NavBarSynchroWeb.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarSynchroWeb.Name = "NavBarSynchroWeb"
        '
        'NavBarHistoCde
        '
        Me.NavBarHistoCde.Caption = "Historiques des Commandes"
        Me.NavBarHistoCde.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarHistoCde.ImageOptions.SvgImage = CType(resources.GetObject("NavBarHistoCde.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarHistoCde.Name = "NavBarHistoCde"
        '
        'NavBarGroupProduction
        '
        Me.NavBarGroupProduction.Caption = "PRODUCTION"
        Me.NavBarGroupProduction.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarOFab), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarCharge), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarPlanningCharge), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarCapacite), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarParamAnnee), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarOperation), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarBareme), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarEmploye), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarPointageManuel), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarPointageSaisie), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAnalyseTemps)})
        Me.NavBarGroupProduction.Name = "NavBarGroupProduction"
        '
        'NavBarOFab
        '
        Me.NavBarOFab.Caption = "Ordres de fabrication"
        Me.NavBarOFab.Name = "NavBarOFab"
        '
        'NavBarCharge
        '
        Me.NavBarCharge.Caption = "Plan de charge"
        Me.NavBarCharge.Name = "NavBarCharge"
        '
        'NavBarPlanningCharge
        '
        Me.NavBarPlanningCharge.Caption = "Planning de charge"
        Me.NavBarPlanningCharge.Name = "NavBarPlanningCharge"
        '
        'NavBarCapacite
        '
        Me.NavBarCapacite.Caption = "Capacités"
        Me.NavBarCapacite.Name = "NavBarCapacite"
        '
        'NavBarParamAnnee
        '
        Me.NavBarParamAnnee.Caption = "Semaines de l'année"
        Me.NavBarParamAnnee.Name = "NavBarParamAnnee"
        '
        'NavBarOperation
        '
        Me.NavBarOperation.Caption = "Opérations"
        Me.NavBarOperation.Name = "NavBarOperation"
        '
        'NavBarBareme
        '
        Me.NavBarBareme.Caption = "Barèmes de temps"
        Me.NavBarBareme.Name = "NavBarBareme"
        '
        'NavBarEmploye
        '
        Me.NavBarEmploye.Caption = "Employés"
        Me.NavBarEmploye.Name = "NavBarEmploye"
        '
        'NavBarPointageManuel
        '
        Me.NavBarPointageManuel.Caption = "Pointage manuel"
        Me.NavBarPointageManuel.Name = "NavBarPointageManuel"
        '
        'NavBarPointageSaisie
        '
        Me.NavBarPointageSaisie.Caption = "Saisie des pointages"
        Me.NavBarPointageSaisie.Name = "NavBarPointageSaisie"
        '
        'NavBarAnalyseTemps
        '
        Me.NavBarAnalyseTemps.Caption = "Analyse des temps de production"
        Me.NavBarAnalyseTemps.Name = "NavBarAnalyseTemps"
        '
        'NavBarGroupAnalyse
        '
        Me.NavBarGroupAnalyse.Caption = "ANALYSE"
        Me.NavBarGroupAnalyse.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarDashboard), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarDashboardCreator), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAnalyseProd), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAnalyseCommande), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarAnalyseDispo), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarCalculMarge)})
        Me.NavBarGroupAnalyse.Name = "NavBarGroupAnalyse"
        '
        'NavBarDashboard
        '
        Me.NavBarDashboard.Caption = "Tableau de bord"
        Me.NavBarDashboard.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarDashboard.ImageOptions.SvgImage = CType(resources.GetObject("NavBarDashboard.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarDashboard.Name = "NavBarDashboard"
        Me.NavBarDashboard.Visible = False
        '
        'NavBarDashboardCreator
        '
        Me.NavBarDashboardCreator.Caption = "DashboardCreator"
        Me.NavBarDashboardCreator.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarDashboardCreator.ImageOptions.SvgImage = CType(resources.GetObject("NavBarDashboardCreator.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavBarDashboardCreator.Name = "NavBarDashboardCreator"
        Me.NavBarDashboardCreator.Visible = False
        '
        'NavBarAnalyseProd
        '
        Me.NavBarAnalyseProd.Caption = "Préparation des commandes"
        Me.NavBarAnalyseProd.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAnalyseProd.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.PrepaCde_xmdi
        Me.NavBarAnalyseProd.Name = "NavBarAnalyseProd"
        '
        'NavBarAnalyseCommande
        '
        Me.NavBarAnalyseCommande.Caption = "Analyse des commandes"
        Me.NavBarAnalyseCommande.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAnalyseCommande.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.AnalyseCdes_xmdi
        Me.NavBarAnalyseCommande.Name = "NavBarAnalyseCommande"
        '
        'NavBarAnalyseDispo
        '
        Me.NavBarAnalyseDispo.Caption = "Analyse des disponibilités"
        Me.NavBarAnalyseDispo.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarAnalyseDispo.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.AnalyseDispo_xmdi
        Me.NavBarAnalyseDispo.Name = "NavBarAnalyseDispo"
        '
        'NavBarCalculMarge
        '
        Me.NavBarCalculMarge.Caption = "Calcul des marges"
        Me.NavBarCalculMarge.ImageOptions.SmallImageSize = New System.Drawing.Size(16, 16)
        Me.NavBarCalculMarge.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.AnalyseCdes_xmdi
        Me.NavBarCalculMarge.Name = "NavBarCalculMarge"
        '
        'NavBarSeparatorItem2
        '
        Me.NavBarSeparatorItem2.CanDrag = False
        Me.NavBarSeparatorItem2.Enabled = False
        Me.NavBarSeparatorItem2.Hint = Nothing
        Me.NavBarSeparatorItem2.Name = "NavBarSeparatorItem2"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2019 Colorful"
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InAllTabPagesAndTabControlHeader
        Me.XtraTabbedMdiManager1.MdiParent = Me
        Me.XtraTabbedMdiManager1.UseFormIconAsPageImage = DevExpress.Utils.DefaultBoolean.[False]
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarBottom})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItemUtilisateur, Me.BarStaticItemProfil, Me.BarEditListSite, Me.BarStaticModeBase, Me.BarButtonItem1, Me.BarStaticModeAffichage, Me.BarStaticMsg, Me.BarStaticProgress})
        Me.BarManager1.MaxItemId = 8
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImgListSite})
        Me.BarManager1.StatusBar = Me.BarBottom
        '
        'BarBottom
        '
        Me.BarBottom.BarName = "Status bar"
        Me.BarBottom.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarBottom.DockCol = 0
        Me.BarBottom.DockRow = 0
        Me.BarBottom.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarBottom.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemUtilisateur), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemProfil), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticModeAffichage, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticModeBase), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.BarEditListSite, "", True, True, True, 180, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticMsg)})
        Me.BarBottom.OptionsBar.AllowQuickCustomization = False
        Me.BarBottom.OptionsBar.DrawDragBorder = False
        Me.BarBottom.OptionsBar.UseWholeRow = True
        Me.BarBottom.Text = "Status bar"
        '
        'BarStaticItemUtilisateur
        '
        Me.BarStaticItemUtilisateur.Caption = "CodeUtilisateur"
        Me.BarStaticItemUtilisateur.Id = 0
        Me.BarStaticItemUtilisateur.Name = "BarStaticItemUtilisateur"
        '
        'BarStaticItemProfil
        '
        Me.BarStaticItemProfil.Caption = "Profil"
        Me.BarStaticItemProfil.Id = 1
        Me.BarStaticItemProfil.Name = "BarStaticItemProfil"
        '
        'BarStaticModeAffichage
        '
        Me.BarStaticModeAffichage.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticModeAffichage.Caption = "Mode HighDpi"
        Me.BarStaticModeAffichage.Id = 5
        Me.BarStaticModeAffichage.Name = "BarStaticModeAffichage"
        '
        'BarStaticModeBase
        '
        Me.BarStaticModeBase.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticModeBase.Caption = "Mode connexion"
        Me.BarStaticModeBase.Id = 3
        Me.BarStaticModeBase.Name = "BarStaticModeBase"
        '
        'BarEditListSite
        '
        Me.BarEditListSite.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarEditListSite.Caption = "Droits sites:"
        Me.BarEditListSite.Edit = Me.RepositoryItemImgListSite
        Me.BarEditListSite.Id = 2
        Me.BarEditListSite.Name = "BarEditListSite"
        '
        'RepositoryItemImgListSite
        '
        Me.RepositoryItemImgListSite.AutoHeight = False
        Me.RepositoryItemImgListSite.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImgListSite.LargeImages = Me.SvgImageCollection1
        Me.RepositoryItemImgListSite.Name = "RepositoryItemImgListSite"
        Me.RepositoryItemImgListSite.SmallImages = Me.SvgImageCollection1
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("new", "image://svgimages/actions/new.svg")
        Me.SvgImageCollection1.Add("actions_home", "image://svgimages/icon builder/actions_home.svg")
        '
        'BarStaticMsg
        '
        Me.BarStaticMsg.Id = 6
        Me.BarStaticMsg.Name = "BarStaticMsg"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(841, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 535)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(841, 21)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 535)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(841, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 535)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 4
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarStaticProgress
        '
        Me.BarStaticProgress.Caption = "..."
        Me.BarStaticProgress.Id = 7
        Me.BarStaticProgress.Name = "BarStaticProgress"
        '
        'XMdi
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(841, 556)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IsMdiContainer = True
        Me.Name = "XMdi"
        Me.Text = "Lumis Traiteur"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImgListSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
