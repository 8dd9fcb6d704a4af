Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Class Xdossier
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents dos_gestionPoidsCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_gestionPoids As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFordos_Activite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dos_gestionCartouchePiedCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_gestionCartouchePied As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TxtRepertoireSauv As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlRepertSauv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dos_editionRepxCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_editionRepx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dos_logoRepxCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_logoRepx As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_hoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents soc_portTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForsoc_hote As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsoc_port As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabAnalyse As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents TabEcran As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForsoc_tactilVente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabEditions As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabMail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabSMS As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents soc_affichageMttCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents soc_affichageQteComposantDispoCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_affichageMtt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsoc_affichageQteComposantDispo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_numerotationAutoPersoCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_numerotationAutoPerso As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_smptUserTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents soc_smptMdpTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents soc_authentificationCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents soc_envoiSecuriseCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_smptUser As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsoc_smptMdp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsoc_authentification As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsoc_envoiSecurise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents soc_afficheSiteCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_afficheSite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dos_afficheAccessoireCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_afficheAccessoire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_affichePageInfoCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_affichePageInfo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dos_afficheAllergeneCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_afficheAllergene As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dos_afficheParTypeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_afficheParType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents soc_nbreDecimalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForsoc_nbreDecimal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dos_poidsCalculeMontantCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemFordos_poidsCalculeMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_optBarquettageCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForsoc_optBarquettage As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents soc_masquerComposeCheckEdit As DevExpress.XtraEditors.CheckEdit
End Class
