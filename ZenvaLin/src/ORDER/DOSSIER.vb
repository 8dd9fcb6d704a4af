' Maps a persistent XPO settings object, keyed by dos_code, and runs maintenance jobs that read
' those settings through a UnitOfWork the caller supplies. Every property setter goes through
' SetPropertyValue, so the owning session tracks changes, and OnLoaded normalizes the label count
' after each fetch. Two methods recompute production times and commit once. One exports
' preparation PDFs, per site or overall, and then prunes old files. One seeds empty billing
' reference tables under a wait form, and one chooses between profile flags and object flags for a
' named screen. The image, export, seeding and screen paths log their exceptions through
' Messaging.LogMsg and do not rethrow them.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports ZenvaLin.Ralnono.Core

Namespace ORDER
''' <summary>
''' Derives from XPBaseObject instead of XPObject, so XPO adds no automatic Oid column. The
''' persistent identity is dos_code alone, and the code that creates an instance must assign that
''' key before it commits.
''' </summary>
Public Class DOSSIER
    Inherits XPBaseObject

    ''' <summary>
    ''' XPO calls this session constructor both when code creates an instance and when it
    ''' materializes one from the database. The session passed in decides which unit of work tracks
    ''' the object's changes and which CommitChanges call writes them.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Runs only for instances created in code, not for fetched ones. A brand-new object therefore
    ''' keeps every field at its type default here, and soc_nbEtiquette stays at 0 until the object
    ''' is saved and loaded again, because only OnLoaded raises it.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' Runs after XPO has filled the fields from a fetched row. Raising any stored value of 0 or
    ''' less to 1 means code reading soc_nbEtiquette on a loaded object never sees a count below 1.
    ''' For example, a stored 0 reads as 1 and a stored -3 also reads as 1, while a stored 4 is left
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        If soc_nbEtiquette <= 0 Then soc_nbEtiquette = 1
    End Sub

    ''' <summary>
    ''' Backing field of the key. Assign it only through dos_code, so that SetPropertyValue records
    ''' the change and the session knows the object is modified.
    ''' </summary>
    Private fdos_code As Int32
    ''' <summary>
    ''' Key(False) marks dos_code as the primary key without database auto-generation. The creator
    ''' must set a unique value before committing; otherwise the Int32 default of 0 is written as
    ''' the key.
    ''' </summary>
    <Key(False)>
    Public Property dos_code() As Int32
        Get
            Return fdos_code
        End Get
        Set(ByVal value As Int32)
            ' SetPropertyValue compares the old and new values, writes the backing field passed by
            ' reference, and raises the change notification that marks the object dirty in its
            ' session. Every setter in this class follows this pattern, and the string must match
            ' the property name for bindings and change tracking to line up.
            SetPropertyValue("dos_code", fdos_code, value)
        End Set
    End Property

    Private fdos_titre As String
    ''' <summary>
    ''' String properties here without a Size attribute get XPO's default column length of 100
    ''' characters. A longer value can be rejected by the database when the unit of work commits,
    ''' not when the setter runs.
    ''' </summary>
    Public Property dos_titre() As String
        Get
            Return fdos_titre
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dos_titre", fdos_titre, value)
        End Set
    End Property

    Private fsoc_raisonsociale As String
    Public Property soc_raisonsociale() As String
        Get
            Return fsoc_raisonsociale
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_raisonsociale", fsoc_raisonsociale, value)
        End Set
    End Property

    Private fsoc_adresse As String
    Public Property soc_adresse() As String
        Get
            Return fsoc_adresse
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_adresse", fsoc_adresse, value)
        End Set
    End Property

    Private fsoc_cpville As String
    Public Property soc_cpville() As String
        Get
            Return fsoc_cpville
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_cpville", fsoc_cpville, value)
        End Set
    End Property

    Private fsoc_tel As String
    Public Property soc_tel() As String
        Get
            Return fsoc_tel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_tel", fsoc_tel, value)
        End Set
    End Property

    Private fsoc_fax As String
    Public Property soc_fax() As String
        Get
            Return fsoc_fax
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_fax", fsoc_fax, value)
        End Set
    End Property

    Private fsoc_capital As String
    Public Property soc_capital() As String
        Get
            Return fsoc_capital
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_capital", fsoc_capital, value)
        End Set
    End Property

    Private fsoc_dombancaire As String
    Public Property soc_dombancaire() As String
        Get
            Return fsoc_dombancaire
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_dombancaire", fsoc_dombancaire, value)
        End Set
    End Property

    Private fsoc_rcs As String
    Public Property soc_rcs() As String
        Get
            Return fsoc_rcs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_rcs", fsoc_rcs, value)
        End Set
    End Property

    Private fsoc_siret As String
    Public Property soc_siret() As String
        Get
            Return fsoc_siret
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_siret", fsoc_siret, value)
        End Set
    End Property

    Private fsoc_ident As String
    Public Property soc_ident() As String
        Get
            Return fsoc_ident
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_ident", fsoc_ident, value)
        End Set
    End Property

    Private fsoc_siteinternet As String
    Public Property soc_siteinternet() As String
        Get
            Return fsoc_siteinternet
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_siteinternet", fsoc_siteinternet, value)
        End Set
    End Property

    Private fdos_Activite As String
    Public Property dos_Activite() As String
        Get
            Return fdos_Activite
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dos_Activite", fdos_Activite, value)
        End Set
    End Property

    Private fsoc_mail As String
    Public Property soc_mail() As String
        Get
            Return fsoc_mail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_mail", fsoc_mail, value)
        End Set
    End Property

    Private fsoc_lieupaiement As String
    Public Property soc_lieupaiement() As String
        Get
            Return fsoc_lieupaiement
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_lieupaiement", fsoc_lieupaiement, value)
        End Set
    End Property

    Private fsoc_piedcommande As String
    ''' <summary>
    ''' SizeAttribute(-1) maps this member to an unlimited-length text column, so long multi-line
    ''' text is not held to the 100-character default that the unsized strings above use.
    ''' </summary>
    <SizeAttribute(-1)>
    Public Property soc_piedcommande() As String
        Get
            Return fsoc_piedcommande
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_piedcommande", fsoc_piedcommande, value)
        End Set
    End Property

    Private fsoc_CheminImage As String
    Public Property soc_CheminImage() As String
        Get
            Return fsoc_CheminImage
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_CheminImage", fsoc_CheminImage, value)
        End Set
    End Property

    Private fsoc_type As String
    Public Property soc_type() As String
        Get
            Return fsoc_type
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_type", fsoc_type, value)
        End Set
    End Property


    ''' <summary>
    ''' Boolean options such as this one start as False on a newly constructed object, because
    ''' AfterConstruction sets no defaults. An option is off until someone sets it explicitly and
    ''' commits.
    ''' </summary>
    Private fsoc_typeAppliquer As Boolean
    Public Property soc_typeAppliquer() As Boolean
        Get
            Return fsoc_typeAppliquer
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_typeAppliquer", fsoc_typeAppliquer, value)
        End Set
    End Property

    ''' <summary>
    ''' Chooses the data that ecranTactil consults. When True, the current user's profile decides,
    ''' through its tactilVente and tactilAchat flags. When False, soc_tactilVente and
    ''' soc_tactilAchat on this object decide, and the profile is never read.
    ''' </summary>
    Private fsoc_tactilViaProfil As Boolean
    Public Property soc_tactilViaProfil() As Boolean
        Get
            Return fsoc_tactilViaProfil
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_tactilViaProfil", fsoc_tactilViaProfil, value)
        End Set
    End Property

    ''' <summary>
    ''' Read by ecranTactil only for the screen name "Vente", and only while soc_tactilViaProfil is
    ''' False. While profile mode is on, this value has no effect.
    ''' </summary>
    Private fsoc_tactilVente As Boolean
    Public Property soc_tactilVente() As Boolean
        Get
            Return fsoc_tactilVente
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_tactilVente", fsoc_tactilVente, value)
        End Set
    End Property

    ''' <summary>
    ''' The "Achat" counterpart of soc_tactilVente, with the same rule: ecranTactil reads it only
    ''' when soc_tactilViaProfil is False.
    ''' </summary>
    Private fsoc_tactilAchat As Boolean
    Public Property soc_tactilAchat() As Boolean
        Get
            Return fsoc_tactilAchat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_tactilAchat", fsoc_tactilAchat, value)
        End Set
    End Property

    Private fsoc_nomSMS As String
    ''' <summary>
    ''' Size(11) limits the stored column to 11 characters. A longer value can be set on the object
    ''' but can fail when it is committed to that column.
    ''' </summary>
    <Size(11)>
    Public Property soc_nomSMS() As String
        Get
            Return fsoc_nomSMS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_nomSMS", fsoc_nomSMS, value)
        End Set
    End Property

    Private fsoc_identifiantSMS As String
    Public Property soc_identifiantSMS() As String
        Get
            Return fsoc_identifiantSMS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_identifiantSMS", fsoc_identifiantSMS, value)
        End Set
    End Property

    Private fsoc_loginSMS As String
    Public Property soc_loginSMS() As String
        Get
            Return fsoc_loginSMS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_loginSMS", fsoc_loginSMS, value)
        End Set
    End Property

    Private fsoc_mdpSMS As String
    Public Property soc_mdpSMS() As String
        Get
            Return fsoc_mdpSMS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_mdpSMS", fsoc_mdpSMS, value)
        End Set
    End Property

    ''' <summary>
    ''' Chooses which preparation report sauvergarderPrepaCde builds. True uses
    ''' XrptPreparationParCommande, inside a Using block, with the logo taken from the first DOSSIER
    ''' found. False uses XrptPreparationParCommande_sansPoid, with the logo taken from this
    ''' object's soc_CheminImage. Both branches receive the same criteria, decimal parameter and
    ''' price-visibility settings.
    ''' </summary>
    Private fdos_gestionPoids As Boolean
    Public Property dos_gestionPoids() As Boolean
        Get
            Return fdos_gestionPoids
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_gestionPoids", fdos_gestionPoids, value)
        End Set
    End Property

    Private fdos_gestionCartouchePied As Boolean
    Public Property dos_gestionCartouchePied() As Boolean
        Get
            Return fdos_gestionCartouchePied
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_gestionCartouchePied", fdos_gestionCartouchePied, value)
        End Set
    End Property

    Private fdos_afficheAccessoire As Boolean
    Public Property dos_afficheAccessoire() As Boolean
        Get
            Return fdos_afficheAccessoire
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_afficheAccessoire", fdos_afficheAccessoire, value)
        End Set
    End Property

    Private fdos_afficheAllergene As Boolean
    Public Property dos_afficheAllergene() As Boolean
        Get
            Return fdos_afficheAllergene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_afficheAllergene", fdos_afficheAllergene, value)
        End Set
    End Property

    Private fdos_afficheParType As Boolean
    Public Property dos_afficheParType() As Boolean
        Get
            Return fdos_afficheParType
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_afficheParType", fdos_afficheParType, value)
        End Set
    End Property

    Private fdos_poidsCalculeMontant As Boolean
    Public Property dos_poidsCalculeMontant() As Boolean
        Get
            Return fdos_poidsCalculeMontant
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_poidsCalculeMontant", fdos_poidsCalculeMontant, value)
        End Set
    End Property

    Private fdos_editionRepx As Boolean
    Public Property dos_editionRepx() As Boolean
        Get
            Return fdos_editionRepx
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_editionRepx", fdos_editionRepx, value)
        End Set
    End Property

    Private fdos_logoRepx As Boolean
    Public Property dos_logoRepx() As Boolean
        Get
            Return fdos_logoRepx
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dos_logoRepx", fdos_logoRepx, value)
        End Set
    End Property

    Private fsoc_imprCodeBarre As Boolean
    Public Property soc_imprCodeBarre() As Boolean
        Get
            Return fsoc_imprCodeBarre
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_imprCodeBarre", fsoc_imprCodeBarre, value)
        End Set
    End Property

    Private fsoc_cheminEtiquette As String
    ''' <summary>
    ''' Size(255) widens this path column beyond the 100-character default. A path longer than 255
    ''' characters still does not fit when committed.
    ''' </summary>
    <Size(255)>
    Public Property soc_cheminEtiquette() As String
        Get
            Return fsoc_cheminEtiquette
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_cheminEtiquette", fsoc_cheminEtiquette, value)
        End Set
    End Property

    Private fsoc_repertoireSauvEdition As String
    <Size(255)>
    Public Property soc_repertoireSauvEdition() As String
        Get
            Return fsoc_repertoireSauvEdition
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_repertoireSauvEdition", fsoc_repertoireSauvEdition, value)
        End Set
    End Property

    Private fsoc_repertoireEdition As String
    <Size(255)>
    Public Property soc_repertoireEdition() As String
        Get
            Return fsoc_repertoireEdition
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_repertoireEdition", fsoc_repertoireEdition, value)
        End Set
    End Property

    Private fsoc_affichePageInfo As Boolean
    Public Property soc_affichePageInfo() As Boolean
        Get
            Return fsoc_affichePageInfo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_affichePageInfo", fsoc_affichePageInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' Copied into each preparation report's paramNbrDecimal parameter, and only when that report
    ''' exposes such a parameter. Left at its default, the report receives 0.
    ''' </summary>
    Private fsoc_nbreDecimal As Int32
    Public Property soc_nbreDecimal() As Int32
        Get
            Return fsoc_nbreDecimal
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("soc_nbreDecimal", fsoc_nbreDecimal, value)
        End Set
    End Property

    ''' <summary>
    ''' Gate checked at the top of sauvergarderPrepaCde. While it is False, that method returns
    ''' before building any criteria or file path, so no PDF is written. The public
    ''' sauvegarderPrepaCde still calls purgerSauvegardePrepaCde afterwards.
    ''' </summary>
    Private fsoc_sauvegarderPrepaCde As Boolean
    Public Property soc_sauvegarderPrepaCde() As Boolean
        Get
            Return fsoc_sauvegarderPrepaCde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_sauvegarderPrepaCde", fsoc_sauvegarderPrepaCde, value)
        End Set
    End Property

    Private fsoc_repertoirePrepaCde As String
    ''' <summary>
    ''' Serves both as the raw prefix of each exported PDF path and as the directory that
    ''' purgerSauvegardePrepaCde scans. The file name is appended by plain string concatenation, so
    ''' the value needs a trailing directory separator for the PDFs to land inside the directory
    ''' instead of beside it under a merged name.
    ''' </summary>
    <Size(255)>
    Public Property soc_repertoirePrepaCde() As String
        Get
            Return fsoc_repertoirePrepaCde
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_repertoirePrepaCde", fsoc_repertoirePrepaCde, value)
        End Set
    End Property

    ''' <summary>
    ''' Retention in days used by purgerSauvegardePrepaCde. Zero or a negative value turns deletion
    ''' off entirely. With 5, the cutoff is midnight five days before today, so any file created
    ''' before that moment is deleted and later files are kept.
    ''' </summary>
    Private fsoc_delestageRepertoirePrepaCde As Int32
    Public Property soc_delestageRepertoirePrepaCde() As Int32
        Get
            Return fsoc_delestageRepertoirePrepaCde
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("soc_delestageRepertoirePrepaCde", fsoc_delestageRepertoirePrepaCde, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored like the other Boolean options. Only soc_sauvegarderPrepaCde, not this flag, gates
    ''' the preparation PDF export in this class.
    ''' </summary>
    Private fsoc_sauvegarderCde As Boolean
    Public Property soc_sauvegarderCde() As Boolean
        Get
            Return fsoc_sauvegarderCde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_sauvegarderCde", fsoc_sauvegarderCde, value)
        End Set
    End Property

    Private fsoc_hote As String
    Public Property soc_hote() As String
        Get
            Return fsoc_hote
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_hote", fsoc_hote, value)
        End Set
    End Property

    Private fsoc_port As Int32
    Public Property soc_port() As Int32
        Get
            Return fsoc_port
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("soc_port", fsoc_port, value)
        End Set
    End Property

    Private fsoc_smptUser As String
    Public Property soc_smptUser() As String
        Get
            Return fsoc_smptUser
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_smptUser", fsoc_smptUser, value)
        End Set
    End Property

    Private fsoc_smptMdp As String
    Public Property soc_smptMdp() As String
        Get
            Return fsoc_smptMdp
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_smptMdp", fsoc_smptMdp, value)
        End Set
    End Property

    Private fsoc_authentification As Boolean
    Public Property soc_authentification() As Boolean
        Get
            Return fsoc_authentification
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_authentification", fsoc_authentification, value)
        End Set
    End Property

    Private fsoc_envoiSecurise As Boolean
    Public Property soc_envoiSecurise() As Boolean
        Get
            Return fsoc_envoiSecurise
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_envoiSecurise", fsoc_envoiSecurise, value)
        End Set
    End Property

    Private fsoc_sansOptSecurite As Boolean
    Public Property soc_sansOptSecurite() As Boolean
        Get
            Return fsoc_sansOptSecurite
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_sansOptSecurite", fsoc_sansOptSecurite, value)
        End Set
    End Property

    Private fsoc_signature As String
    ''' <summary>
    ''' SizeAttribute(-1) again gives an unlimited text column, so the stored text can span many
    ''' lines without hitting a column limit.
    ''' </summary>
    <SizeAttribute(-1)>
    Public Property soc_signature() As String
        Get
            Return fsoc_signature
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_signature", fsoc_signature, value)
        End Set
    End Property

    ''' <summary>
    ''' When False, both preparation report variants hide four controls: the price and amount labels
    ''' and the price and amount values. When True, the report layouts stay as designed.
    ''' </summary>
    Private fsoc_affichageMtt As Boolean
    Public Property soc_affichageMtt() As Boolean
        Get
            Return fsoc_affichageMtt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_affichageMtt", fsoc_affichageMtt, value)
        End Set
    End Property

    Private fsoc_affichageQteComposantDispo As Boolean
    Public Property soc_affichageQteComposantDispo() As Boolean
        Get
            Return fsoc_affichageQteComposantDispo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_affichageQteComposantDispo", fsoc_affichageQteComposantDispo, value)
        End Set
    End Property

    Private fsoc_numerotationAutoPerso As Boolean
    Public Property soc_numerotationAutoPerso() As Boolean
        Get
            Return fsoc_numerotationAutoPerso
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_numerotationAutoPerso", fsoc_numerotationAutoPerso, value)
        End Set
    End Property

    ''' <summary>
    ''' When False, sauvegarderPrepaCde produces one report across all sites even if SITE rows
    ''' exist. When True and at least one SITE exists, it produces one report per site, each
    ''' filtered on that site's sit_code and named after its sit_libelle.
    ''' </summary>
    Private fsoc_afficheSite As Boolean
    Public Property soc_afficheSite() As Boolean
        Get
            Return fsoc_afficheSite
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_afficheSite", fsoc_afficheSite, value)
        End Set
    End Property

    Private fsoc_afficheApproParSite As Boolean
    Public Property soc_afficheApproParSite() As Boolean
        Get
            Return fsoc_afficheApproParSite
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_afficheApproParSite", fsoc_afficheApproParSite, value)
        End Set
    End Property

    Private fsoc_afficheStatut As Boolean
    Public Property soc_afficheStatut() As Boolean
        Get
            Return fsoc_afficheStatut
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_afficheStatut", fsoc_afficheStatut, value)
        End Set
    End Property

    Private fsoc_stockContinue As Boolean
    Public Property soc_stockContinue() As Boolean
        Get
            Return fsoc_stockContinue
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_stockContinue", fsoc_stockContinue, value)
        End Set
    End Property

    Private fsoc_numVersionLogiciel As String
    Public Property soc_numVersionLogiciel() As String
        Get
            Return fsoc_numVersionLogiciel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_numVersionLogiciel", fsoc_numVersionLogiciel, value)
        End Set
    End Property

    Private fsoc_versionMaj As String
    Public Property soc_versionMaj() As String
        Get
            Return fsoc_versionMaj
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_versionMaj", fsoc_versionMaj, value)
        End Set
    End Property

    ' Options logicielles
    Private fsoc_optBarquettage As Boolean
    Public Property soc_optBarquettage() As Boolean
        Get
            Return fsoc_optBarquettage
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optBarquettage", fsoc_optBarquettage, value)
        End Set
    End Property

    Private fsoc_masquerCompose As Boolean
    Public Property soc_masquerCompose() As Boolean
        Get
            Return fsoc_masquerCompose
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_masquerCompose", fsoc_masquerCompose, value)
        End Set
    End Property

    Private fsoc_repertoireGrille As String
    Public Property soc_repertoireGrille() As String
        Get
            Return fsoc_repertoireGrille
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_repertoireGrille", fsoc_repertoireGrille, value)
        End Set
    End Property

    Private fsoc_repertoirePhoto As String
    Public Property soc_repertoirePhoto() As String
        Get
            Return fsoc_repertoirePhoto
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_repertoirePhoto", fsoc_repertoirePhoto, value)
        End Set
    End Property

    Private fsoc_prefixeArticle As String
    ''' <summary>
    ''' Size(5) limits this column to five characters. The same limit applies to soc_prefixeClient
    ''' and soc_prefixeFournisseur below.
    ''' </summary>
    <Size(5)>
    Public Property soc_prefixeArticle() As String
        Get
            Return fsoc_prefixeArticle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_prefixeArticle", fsoc_prefixeArticle, value)
        End Set
    End Property

    Private fsoc_prefixeClient As String
    <Size(5)>
    Public Property soc_prefixeClient() As String
        Get
            Return fsoc_prefixeClient
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_prefixeClient", fsoc_prefixeClient, value)
        End Set
    End Property

    Private fsoc_prefixeFournisseur As String
    <Size(5)>
    Public Property soc_prefixeFournisseur() As String
        Get
            Return fsoc_prefixeFournisseur
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_prefixeFournisseur", fsoc_prefixeFournisseur, value)
        End Set
    End Property

    Private fsoc_droitsParSite As Boolean
    Public Property soc_droitsParSite() As Boolean
        Get
            Return fsoc_droitsParSite
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_droitsParSite", fsoc_droitsParSite, value)
        End Set
    End Property


    Private fsoc_activeCalculMarge As Boolean
    Public Property soc_activeCalculMarge() As Boolean
        Get
            Return fsoc_activeCalculMarge
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_activeCalculMarge", fsoc_activeCalculMarge, value)
        End Set
    End Property

    ''' <summary>
    ''' Label count that OnLoaded normalizes: after a fetch, any value of 0 or below becomes 1. A
    ''' value assigned on an object that has not been reloaded is kept exactly as assigned,
    ''' including 0.
    ''' </summary>
    Private fsoc_nbEtiquette As Integer
    Public Property soc_nbEtiquette() As Integer
        Get
            Return fsoc_nbEtiquette
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_nbEtiquette", fsoc_nbEtiquette, value)
        End Set
    End Property

    Private fsoc_bloqueCodeClient As Boolean
    Public Property soc_bloqueCodeClient() As Boolean
        Get
            Return fsoc_bloqueCodeClient
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_bloqueCodeClient", fsoc_bloqueCodeClient, value)
        End Set
    End Property


    Private fsoc_optFacturation As Boolean
    Public Property soc_optFacturation() As Boolean
        Get
            Return fsoc_optFacturation
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optFacturation", fsoc_optFacturation, value)
        End Set
    End Property


    Private fsoc_optSimulationPrix As Boolean
    Public Property soc_optSimulationPrix() As Boolean
        Get
            Return fsoc_optSimulationPrix
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optSimulationPrix", fsoc_optSimulationPrix, value)
        End Set
    End Property

    Private fsoc_ChoixVenteParDefaut As Boolean
    Public Property soc_ChoixVenteParDefaut() As Boolean
        Get
            Return fsoc_ChoixVenteParDefaut
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_ChoixVenteParDefaut", fsoc_ChoixVenteParDefaut, value)
        End Set
    End Property

    Private fsoc_modifPrixVente As Boolean
    Public Property soc_modifPrixVente() As Boolean
        Get
            Return fsoc_modifPrixVente
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_modifPrixVente", fsoc_modifPrixVente, value)
        End Set
    End Property

    Private fsoc_afficheHistoCde As Boolean
    Public Property soc_afficheHistoCde() As Boolean
        Get
            Return fsoc_afficheHistoCde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_afficheHistoCde", fsoc_afficheHistoCde, value)
        End Set
    End Property

    ''' <summary>
    ''' The twelve Integer properties from soc_janvier through soc_decembre are plain stored numbers
    ''' that default to 0. Their setters apply no range check, so any Int32 value, including a
    ''' negative one, is persisted as given.
    ''' </summary>
    Private fsoc_janvier As Integer
    Public Property soc_janvier() As Integer
        Get
            Return fsoc_janvier
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_janvier", fsoc_janvier, value)
        End Set
    End Property

    Private fsoc_fevrier As Integer
    Public Property soc_fevrier() As Integer
        Get
            Return fsoc_fevrier
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_fevrier", fsoc_fevrier, value)
        End Set
    End Property

    Private fsoc_mars As Integer
    Public Property soc_mars() As Integer
        Get
            Return fsoc_mars
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_mars", fsoc_mars, value)
        End Set
    End Property

    Private fsoc_avril As Integer
    Public Property soc_avril() As Integer
        Get
            Return fsoc_avril
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_avril", fsoc_avril, value)
        End Set
    End Property

    Private fsoc_mai As Integer
    Public Property soc_mai() As Integer
        Get
            Return fsoc_mai
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_mai", fsoc_mai, value)
        End Set
    End Property

    Private fsoc_juin As Integer
    Public Property soc_juin() As Integer
        Get
            Return fsoc_juin
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_juin", fsoc_juin, value)
        End Set
    End Property

    Private fsoc_juillet As Integer
    Public Property soc_juillet() As Integer
        Get
            Return fsoc_juillet
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_juillet", fsoc_juillet, value)
        End Set
    End Property

    Private fsoc_aout As Integer
    Public Property soc_aout() As Integer
        Get
            Return fsoc_aout
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_aout", fsoc_aout, value)
        End Set
    End Property

    Private fsoc_septembre As Integer
    Public Property soc_septembre() As Integer
        Get
            Return fsoc_septembre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_septembre", fsoc_septembre, value)
        End Set
    End Property

    Private fsoc_octobre As Integer
    Public Property soc_octobre() As Integer
        Get
            Return fsoc_octobre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_octobre", fsoc_octobre, value)
        End Set
    End Property

    Private fsoc_novembre As Integer
    Public Property soc_novembre() As Integer
        Get
            Return fsoc_novembre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_novembre", fsoc_novembre, value)
        End Set
    End Property

    Private fsoc_decembre As Integer
    Public Property soc_decembre() As Integer
        Get
            Return fsoc_decembre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_decembre", fsoc_decembre, value)
        End Set
    End Property


    Private fsoc_zoneFacture As String
    ''' <summary>
    ''' Unlimited-length text column, like soc_piedcommande, so its content is not held to the
    ''' 100-character default.
    ''' </summary>
    <SizeAttribute(-1)>
    Public Property soc_zoneFacture() As String
        Get
            Return fsoc_zoneFacture
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_zoneFacture", fsoc_zoneFacture, value)
        End Set
    End Property

    Private fsoc_repertoireEcriture As String
    <SizeAttribute(-1)>
    Public Property soc_repertoireEcriture() As String
        Get
            Return fsoc_repertoireEcriture
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_repertoireEcriture", fsoc_repertoireEcriture, value)
        End Set
    End Property

    Private fsoc_ActiveCouleurTuile As Boolean
    Public Property soc_ActiveCouleurTuile() As Boolean
        Get
            Return fsoc_ActiveCouleurTuile
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_ActiveCouleurTuile", fsoc_ActiveCouleurTuile, value)
        End Set
    End Property

    Private fsoc_AfficheTuile As Boolean
    Public Property soc_AfficheTuile() As Boolean
        Get
            Return fsoc_AfficheTuile
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_AfficheTuile", fsoc_AfficheTuile, value)
        End Set
    End Property

    Private fsoc_couleurTuileArticle As Integer
    Public Property soc_couleurTuileArticle() As Integer
        Get
            Return fsoc_couleurTuileArticle
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_couleurTuileArticle", fsoc_couleurTuileArticle, value)
        End Set
    End Property

    Private fsoc_nbColonneTuile As Integer
    Public Property soc_nbColonneTuile() As Integer
        Get
            Return fsoc_nbColonneTuile
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_nbColonneTuile", fsoc_nbColonneTuile, value)
        End Set
    End Property

    Private fsoc_optionLabo As Boolean
    Public Property soc_optionLabo() As Boolean
        Get
            Return fsoc_optionLabo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optionLabo", fsoc_optionLabo, value)
        End Set
    End Property


    Private fsoc_optionAlerteStock As Boolean
    Public Property soc_optionAlerteStock() As Boolean
        Get
            Return fsoc_optionAlerteStock
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optionAlerteStock", fsoc_optionAlerteStock, value)
        End Set
    End Property

    ''' <summary>
    ''' Date properties default to Date.MinValue on a new object until they are set. The setters do
    ''' not compare soc_dateDebStock with soc_dateFinStock, so any pair of values is stored as
    ''' given.
    ''' </summary>
    Private fsoc_dateDebStock As Date
    Public Property soc_dateDebStock() As Date
        Get
            Return fsoc_dateDebStock
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("soc_dateDebStock", fsoc_dateDebStock, value)
        End Set
    End Property
    Private fsoc_dateFinStock As Date
    Public Property soc_dateFinStock() As Date
        Get
            Return fsoc_dateFinStock
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("soc_dateFinStock", fsoc_dateFinStock, value)
        End Set
    End Property

    Private fsoc_qteMiniStock As Integer
    Public Property soc_qteMiniStock() As Integer
        Get
            Return fsoc_qteMiniStock
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_qteMiniStock", fsoc_qteMiniStock, value)
        End Set
    End Property

    Private fsoc_activePrestashop As Boolean
    Public Property soc_activePrestashop() As Boolean
        Get
            Return fsoc_activePrestashop
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_activePrestashop", fsoc_activePrestashop, value)
        End Set
    End Property

    Private fsoc_URLPrestashop As String
    Public Property soc_URLPrestashop() As String
        Get
            Return fsoc_URLPrestashop
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_URLPrestashop", fsoc_URLPrestashop, value)
        End Set
    End Property

    Private fsoc_comptePrestashop As String
    Public Property soc_comptePrestashop() As String
        Get
            Return fsoc_comptePrestashop
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_comptePrestashop", fsoc_comptePrestashop, value)
        End Set
    End Property

    Private fsoc_motDePassePrestashop As String
    Public Property soc_motDePassePrestashop() As String
        Get
            Return fsoc_motDePassePrestashop
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_motDePassePrestashop", fsoc_motDePassePrestashop, value)
        End Set
    End Property

    Private fsoc_dateDernSynchroPrestashop As Date
    Public Property soc_dateDernSynchroPrestashop() As Date
        Get
            Return fsoc_dateDernSynchroPrestashop
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("soc_dateDernSynchroPrestashop", fsoc_dateDernSynchroPrestashop, value)
        End Set
    End Property
    Private fsoc_dateDernRecupPrestashop As Date
    Public Property soc_dateDernRecupPrestashop() As Date
        Get
            Return fsoc_dateDernRecupPrestashop
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("soc_dateDernRecupPrestashop", fsoc_dateDernRecupPrestashop, value)
        End Set
    End Property

    Private fsoc_optImprimeWeb As Boolean
    Public Property soc_optImprimeWeb() As Boolean
        Get
            Return fsoc_optImprimeWeb
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optImprimeWeb", fsoc_optImprimeWeb, value)
        End Set
    End Property

    Private fsoc_imprimanteWeb As String
    Public Property soc_imprimanteWeb() As String
        Get
            Return fsoc_imprimanteWeb
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_imprimanteWeb", fsoc_imprimanteWeb, value)
        End Set
    End Property

    Private fsoc_delaiTimerMilliSec As Integer
    Public Property soc_delaiTimerMilliSec() As Integer
        Get
            Return fsoc_delaiTimerMilliSec
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_delaiTimerMilliSec", fsoc_delaiTimerMilliSec, value)
        End Set
    End Property
    Private fsoc_repertoirePhotoWeb As String
    Public Property soc_repertoirePhotoWeb() As String
        Get
            Return fsoc_repertoirePhotoWeb
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_repertoirePhotoWeb", fsoc_repertoirePhotoWeb, value)
        End Set
    End Property
    Private fsoc_cheminPhotomanquantWeb As String
    ''' <summary>
    ''' Persisted and notified under the name cheminPhotomanquantWeb, without the soc_ prefix that
    ''' its backing field carries. Criteria, bindings and SetPropertyValue must all use that exact
    ''' member name.
    ''' </summary>
    Public Property cheminPhotomanquantWeb() As String
        Get
            Return fsoc_cheminPhotomanquantWeb
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cheminPhotomanquantWeb", fsoc_cheminPhotomanquantWeb, value)
        End Set
    End Property

    Private fsoc_temporequete As Integer
    Public Property soc_temporequete() As Integer
        Get
            Return fsoc_temporequete
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_temporequete", fsoc_temporequete, value)
        End Set
    End Property

    Private fsoc_libelleWeb As Boolean
    Public Property soc_libelleWeb() As Boolean
        Get
            Return fsoc_libelleWeb
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_libelleWeb", fsoc_libelleWeb, value)
        End Set
    End Property

    Private fsoc_allergeneWeb As Boolean
    Public Property soc_allergeneWeb() As Boolean
        Get
            Return fsoc_allergeneWeb
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_allergeneWeb", fsoc_allergeneWeb, value)
        End Set
    End Property

    Private fsoc_separeCommentaireWebTranspEtPayement As Boolean
    Public Property soc_separeCommentaireWebTranspEtPayement() As Boolean
        Get
            Return fsoc_separeCommentaireWebTranspEtPayement
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_separeCommentaireWebTranspEtPayement", fsoc_separeCommentaireWebTranspEtPayement, value)
        End Set
    End Property

    Private fsoc_forcerPrixAttribut As Boolean
    Public Property soc_forcerPrixAttribut() As Boolean
        Get
            Return fsoc_forcerPrixAttribut
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_forcerPrixAttribut", fsoc_forcerPrixAttribut, value)
        End Set
    End Property

    Private fsoc_mailAvecSignature As Boolean
    Public Property soc_mailAvecSignature() As Boolean
        Get
            Return fsoc_mailAvecSignature
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_mailAvecSignature", fsoc_mailAvecSignature, value)
        End Set
    End Property

    Private fsoc_filtreparCodeArt As Boolean
    Public Property soc_filtreparCodeArt() As Boolean
        Get
            Return fsoc_filtreparCodeArt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_filtreparCodeArt", fsoc_filtreparCodeArt, value)
        End Set
    End Property


    ''' <summary>
    ''' VerifConfigFacturation sets this to "411" when it is Nothing or empty. Any non-empty value
    ''' already stored is left untouched by that method.
    ''' </summary>
    Private fsoc_prefixComptable As String
    Public Property soc_prefixComptable() As String
        Get
            Return fsoc_prefixComptable
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_prefixComptable", fsoc_prefixComptable, value)
        End Set
    End Property

    ''' <summary>
    ''' VerifConfigFacturation replaces 0 here with 15. Every other value, negative ones included,
    ''' is kept as stored.
    ''' </summary>
    Private fsoc_NbreCaractCompteComptable As Integer
    Public Property soc_NbreCaractCompteComptable() As Integer
        Get
            Return fsoc_NbreCaractCompteComptable
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_NbreCaractCompteComptable", fsoc_NbreCaractCompteComptable, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the cmd_code of a CONDITION_MODELE rather than an object reference.
    ''' VerifConfigFacturation fills it with the code of the model labelled "Paiement comptant: Par:
    ''' Carte bancaire", but only while it is still 0 and only if that model exists.
    ''' </summary>
    Private fsoc_echeanceParDefaut As Int32
    Public Property soc_echeanceParDefaut() As Int32
        Get
            Return fsoc_echeanceParDefaut
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("soc_echeanceParDefaut", fsoc_echeanceParDefaut, value)
        End Set
    End Property

    Private fsoc_optTarifTheoFicheArt As Boolean
    Public Property soc_optTarifTheoFicheArt() As Boolean
        Get
            Return fsoc_optTarifTheoFicheArt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optTarifTheoFicheArt", fsoc_optTarifTheoFicheArt, value)
        End Set
    End Property


    Private fsoc_optGestionDeclinaison As Boolean
    Public Property soc_optGestionDeclinaison() As Boolean
        Get
            Return fsoc_optGestionDeclinaison
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optGestionDeclinaison", fsoc_optGestionDeclinaison, value)
        End Set
    End Property

    Private fsoc_optAnalyseNiveauDefaut As Integer
    Public Property soc_optAnalyseNiveauDefaut() As Integer
        Get
            Return fsoc_optAnalyseNiveauDefaut
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_optAnalyseNiveauDefaut", fsoc_optAnalyseNiveauDefaut, value)
        End Set
    End Property

    Private fsoc_repxDateDernModif As Date
    Public Property soc_repxDateDernModif() As Date
        Get
            Return fsoc_repxDateDernModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("soc_repxDateDernModif", fsoc_repxDateDernModif, value)
        End Set
    End Property

    Private fsoc_optDemo As Boolean
    Public Property soc_optDemo() As Boolean
        Get
            Return fsoc_optDemo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optDemo", fsoc_optDemo, value)
        End Set
    End Property

    Private fsoc_optRechercheVille As Boolean
    Public Property soc_optRechercheVille() As Boolean
        Get
            Return fsoc_optRechercheVille
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optRechercheVille", fsoc_optRechercheVille, value)
        End Set
    End Property

    Private fsoc_optAttributFauxParDefaut As Boolean
    Public Property soc_optAttributFauxParDefaut() As Boolean
        Get
            Return fsoc_optAttributFauxParDefaut
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optAttributFauxParDefaut", fsoc_optAttributFauxParDefaut, value)
        End Set
    End Property

    Private fsoc_optMemoSMS As String
    ''' <summary>
    ''' Unlimited-length text column, so a long message body fits without truncation by the column.
    ''' </summary>
    <SizeAttribute(-1)>
    Public Property soc_optMemoSMS() As String
        Get
            Return fsoc_optMemoSMS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_optMemoSMS", fsoc_optMemoSMS, value)
        End Set
    End Property

    Private fsoc_largeurTuile As Integer
    Public Property soc_largeurTuile() As Integer
        Get
            Return fsoc_largeurTuile
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_largeurTuile", fsoc_largeurTuile, value)
        End Set
    End Property

    Private fsoc_hauteurTuile As Integer
    Public Property soc_hauteurTuile() As Integer
        Get
            Return fsoc_hauteurTuile
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_hauteurTuile", fsoc_hauteurTuile, value)
        End Set
    End Property

    Private fsoc_ForcerMajusculeClient As Boolean
    Public Property soc_ForcerMajusculeClient() As Boolean
        Get
            Return fsoc_ForcerMajusculeClient
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_ForcerMajusculeClient", fsoc_ForcerMajusculeClient, value)
        End Set
    End Property

    Private fsoc_MasqueTelephone As String
    Public Property soc_MasqueTelephone() As String
        Get
            Return fsoc_MasqueTelephone
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_MasqueTelephone", fsoc_MasqueTelephone, value)
        End Set
    End Property

    Private fsoc_MajCommInterneDetailLabo As Boolean
    Public Property soc_MajCommInterneDetailLabo() As Boolean
        Get
            Return fsoc_MajCommInterneDetailLabo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_MajCommInterneDetailLabo", fsoc_MajCommInterneDetailLabo, value)
        End Set
    End Property

    Private fsoc_MotCleWebMessagePaiement As String
    Public Property soc_MotCleWebMessagePaiement() As String
        Get
            Return fsoc_MotCleWebMessagePaiement
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_MotCleWebMessagePaiement", fsoc_MotCleWebMessagePaiement, value)
        End Set
    End Property

    Private fsoc_optMemoEmail As String
    ''' <summary>
    ''' Unlimited-length text column, as with soc_optMemoSMS above.
    ''' </summary>
    <SizeAttribute(-1)>
    Public Property soc_optMemoEmail() As String
        Get
            Return fsoc_optMemoEmail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_optMemoEmail", fsoc_optMemoEmail, value)
        End Set
    End Property

    Private fsoc_modeCalculHt As Integer
    Public Property soc_modeCalculHt() As Integer
        Get
            Return fsoc_modeCalculHt
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_modeCalculHt", fsoc_modeCalculHt, value)
        End Set
    End Property

    Private fsoc_PrixRevientDecimale As Integer
    Public Property soc_PrixRevientDecimale() As Integer
        Get
            Return fsoc_PrixRevientDecimale
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_PrixRevientDecimale", fsoc_PrixRevientDecimale, value)
        End Set
    End Property

    Private fsoc_optArtFournisseur As Boolean
    Public Property soc_optArtFournisseur() As Boolean
        Get
            Return fsoc_optArtFournisseur
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optArtFournisseur", fsoc_optArtFournisseur, value)
        End Set
    End Property

    Private fsoc_optArtSite As Boolean
    Public Property soc_optArtSite() As Boolean
        Get
            Return fsoc_optArtSite
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optArtSite", fsoc_optArtSite, value)
        End Set
    End Property

    Private fsoc_optArtCoeffPerte As Boolean
    Public Property soc_optArtCoeffPerte() As Boolean
        Get
            Return fsoc_optArtCoeffPerte
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optArtCoeffPerte", fsoc_optArtCoeffPerte, value)
        End Set
    End Property

    Private fsoc_optArtActiveImprime As Boolean
    Public Property soc_optArtActiveImprime() As Boolean
        Get
            Return fsoc_optArtActiveImprime
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optArtActiveImprime", fsoc_optArtActiveImprime, value)
        End Set
    End Property

    Private fsoc_optExportCdeFourn As Boolean
    Public Property soc_optExportCdeFourn() As Boolean
        Get
            Return fsoc_optExportCdeFourn
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optExportCdeFourn", fsoc_optExportCdeFourn, value)
        End Set
    End Property

    Private fsoc_clientId As String
    ''' <summary>
    ''' SizeAttribute(-1) lets this string exceed the default column length. The same applies to
    ''' soc_cleSecret and soc_imgSignature.
    ''' </summary>
    <SizeAttribute(-1)>
    Public Property soc_clientId() As String
        Get
            Return fsoc_clientId
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_clientId", fsoc_clientId, value)
        End Set
    End Property

    Private fsoc_cleSecret As String
    <SizeAttribute(-1)>
    Public Property soc_cleSecret() As String
        Get
            Return fsoc_cleSecret
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_cleSecret", fsoc_cleSecret, value)
        End Set
    End Property
    Private fsoc_optOauth2 As Boolean
    Public Property soc_optOauth2() As Boolean
        Get
            Return fsoc_optOauth2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_optOauth2", fsoc_optOauth2, value)
        End Set
    End Property

    Private fsoc_imgSignature As String
    <SizeAttribute(-1)>
    Public Property soc_imgSignature() As String
        Get
            Return fsoc_imgSignature
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_imgSignature", fsoc_imgSignature, value)
        End Set
    End Property
    Private fsoc_activeTypeNomenclature As Boolean
    Public Property soc_activeTypeNomenclature() As Boolean
        Get
            Return fsoc_activeTypeNomenclature
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_activeTypeNomenclature", fsoc_activeTypeNomenclature, value)
        End Set
    End Property

    Private fsoc_centralisationFichier As Boolean
    Public Property soc_centralisationFichier() As Boolean
        Get
            Return fsoc_centralisationFichier
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_centralisationFichier", fsoc_centralisationFichier, value)
        End Set
    End Property

    Private fsoc_gestionEquivalentPoids As Boolean
    Public Property soc_gestionEquivalentPoids() As Boolean
        Get
            Return fsoc_gestionEquivalentPoids
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_gestionEquivalentPoids", fsoc_gestionEquivalentPoids, value)
        End Set
    End Property

    Private fsoc_tailleImageMaxiOctet As Integer
    Public Property soc_tailleImageMaxiOctet() As Integer
        Get
            Return fsoc_tailleImageMaxiOctet
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_tailleImageMaxiOctet", fsoc_tailleImageMaxiOctet, value)
        End Set
    End Property

    Private fsoc_facturationUnSiteUneSouche As Boolean
    Public Property soc_facturationUnSiteUneSouche() As Boolean
        Get
            Return fsoc_facturationUnSiteUneSouche
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_facturationUnSiteUneSouche", fsoc_facturationUnSiteUneSouche, value)
        End Set
    End Property

    Private fsoc_editionPrepaRecette As Boolean
    Public Property soc_editionPrepaRecette() As Boolean
        Get
            Return fsoc_editionPrepaRecette
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soc_editionPrepaRecette", fsoc_editionPrepaRecette, value)
        End Set
    End Property

    Private fsoc_methodeCalculMarge As Integer
    Public Property soc_methodeCalculMarge() As Integer
        Get
            Return fsoc_methodeCalculMarge
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("soc_methodeCalculMarge", fsoc_methodeCalculMarge, value)
        End Set
    End Property

    Private fsoc_MotCleWebErreurPaiement As String
    Public Property soc_MotCleWebErreurPaiement() As String
        Get
            Return fsoc_MotCleWebErreurPaiement
        End Get
        Set(ByVal value As String)
            SetPropertyValue("soc_MotCleWebErreurPaiement", fsoc_MotCleWebErreurPaiement, value)
        End Set
    End Property


    ''' <summary>
    ''' Looks first for the shared in-memory file registered under "LOGO" through
    ''' RalnonoFichierPartage, and falls back to the file at soc_CheminImage. Returns Nothing when
    ''' neither source gives an image. If loading throws, it also returns Nothing, after logging the
    ''' exception.
    ''' </summary>
    Public Function GetSocieteImage() As Image
        Try
            Dim ImageLogo As IO.MemoryStream = RalnonoFichierPartage.GetMemoryStream("LOGO")
            If Not IsNothing(ImageLogo) Then
                ' Image.FromStream needs its stream to stay open for the lifetime of the image,
                ' which is why the MemoryStream is returned undisposed along with the image it
                ' backs.
                Return Image.FromStream(ImageLogo)
            Else
                ' File.Exists returns False for Nothing, empty or unreadable paths instead of
                ' throwing. An unset soc_CheminImage therefore falls through to Return Nothing
                ' with no log entry.
                If File.Exists(soc_CheminImage) Then Return Image.FromFile(soc_CheminImage)
            End If
            Return Nothing
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads every CAPACITE row whose cap_date falls in the inclusive range from DateDebut to
    ''' DateFin. It lets each row recompute its production time inside uow1 and then commits once,
    ''' so all recomputed rows are saved in a single commit.
    ''' </summary>
    Sub ActualiseCapacite(ByVal DateDebut As Date, ByVal DateFin As Date, uow1 As UnitOfWork, ope_code As String)

        Dim cpte As XPCollection(Of CAPACITE)
        cpte = New XPCollection(Of CAPACITE)(uow1)
        ' Both bounds compare the full date and time. If DateFin carries midnight, a cap_date
        ' later on that same day falls outside the range. Passing DateFin with the time of day at
        ' its end keeps that whole day in the range.
        cpte.Criteria = CriteriaOperator.And(New BinaryOperator("cap_date", DateDebut, BinaryOperatorType.GreaterOrEqual),
                                             New BinaryOperator("cap_date", DateFin, BinaryOperatorType.LessOrEqual))
        For Each tItem In cpte
            tItem.MajTempsProd(uow1)
        Next
        ' The only commit in this method comes after the loop. If MajTempsProd throws partway
        ' through, the exception leaves this method before the commit, and the updates made so far
        ' remain pending in uow1.
        uow1.CommitChanges()
    End Sub
    ''' <summary>
    ''' Selects every OFAB whose of_cloture is False, lets each one recompute its production time
    ''' using codeope, and commits uow1 once after the loop.
    ''' </summary>
    Sub ActualiseOFEnCours(uow1 As UnitOfWork, codeope As String)
        Dim cpteOf As XPCollection(Of OFAB)
        cpteOf = New XPCollection(Of OFAB)(uow1)
        ' An And with a single operand reduces to that operand, so the filter is simply of_cloture
        ' = False, and rows flagged as closed are never touched.
        cpteOf.Criteria = CriteriaOperator.And(New BinaryOperator("of_cloture", False))
        For Each ofitem In cpteOf
            ofitem.MajTempsProd(uow1, codeope)
        Next

        uow1.CommitChanges()
    End Sub

    ''' <summary>
    ''' Public entry point for the preparation export. It decides between one unfiltered report and
    ''' one report per site, delegates each report to the private sauvergarderPrepaCde, and then
    ''' prunes old files. The SITE collection is disposed by the Using block before the purge runs.
    ''' </summary>
    Public Sub sauvegarderPrepaCde(ByVal uow As UnitOfWork, ByVal dateDebut As Date, ByVal dateFin As Date)
        Using collSite = New XPCollection(Of SITE)(uow)
            ' With no SITE rows at all, or with soc_afficheSite False, Nothing is passed as the
            ' site, and the private method applies no site filter and uses no site suffix in the
            ' file name.
            If collSite.Count = 0 Or soc_afficheSite = False Then
                sauvergarderPrepaCde(uow, dateDebut, dateFin, Nothing)
            Else
                ' One call per site, and each call has its own Try. A failure while exporting one
                ' site is logged inside that call, and the loop still continues with the next
                ' site.
                For Each oSite In collSite
                    sauvergarderPrepaCde(uow, dateDebut, dateFin, oSite)
                Next
            End If
        End Using
        ' Runs after every export pass, whatever the outcome of the individual reports, and even
        ' when soc_sauvegarderPrepaCde is False and no file was produced.
        purgerSauvegardePrepaCde()
    End Sub
    ''' <summary>
    ''' Builds the criteria and the file path for one site, or for all sites when oSite is Nothing.
    ''' It exits early when exporting is disabled or today's file already exists. Otherwise it fills
    ''' the report variant chosen by dos_gestionPoids and writes it as a PDF. Exceptions are logged
    ''' and swallowed, so the caller's loop keeps going.
    ''' </summary>
    Private Sub sauvergarderPrepaCde(ByVal uow As UnitOfWork, ByVal dateDebut As Date, ByVal dateFin As Date, ByVal oSite As SITE)
        If soc_sauvegarderPrepaCde = False Then Exit Sub
        Dim collDocligne = New XPCollection(Of DOCLIGNE)(uow)

        ' Stays Nothing when there is no site. CriteriaOperator.And drops Nothing operands, so the
        ' combined filter then has no site condition.
        Dim critereSupp As CriteriaOperator = Nothing

        Try
            Dim pathFinal As String
            ' Excludes only lines whose quantity is exactly 0. Negative quantities still pass the
            ' filter and appear in the report.
            Dim critereInitial As CriteriaOperator = New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual)
            Dim critereRgpType As CriteriaOperator
            ' Restricts lines to headers whose delivery date lies within the inclusive window from
            ' dateDebut to dateFin, and to doe_type 20. As in ActualiseCapacite, the comparisons
            ' include the time of day.
            Dim critereDateVendeur As CriteriaOperator = CriteriaOperator.And(New BinaryOperator("doe_code.doe_datelivraison", dateDebut, BinaryOperatorType.GreaterOrEqual),
                                                                              New BinaryOperator("doe_code.doe_datelivraison", dateFin, BinaryOperatorType.LessOrEqual),
                                                                              New BinaryOperator("doe_type", 20))
            ' The text shown in the report's criteria label. It contains both dates in
            ' day/month/year form, and a second line with the site label is added when a site is
            ' given.
            Dim libelleCriteres As String = String.Format("Critères: Période de livraison du {0} au {1}", dateDebut.ToString("dd/MM/yyyy"), dateFin.ToString("dd/MM/yyyy"))

            If IsNothing(oSite) = False Then
                ' Follows the header's site reference down to its sit_code, so only lines whose
                ' document belongs to this site are kept.
                critereSupp = New BinaryOperator("doe_code.doe_site.sit_code", oSite.sit_code)
                libelleCriteres = libelleCriteres & vbNewLine & "Site : " & oSite.sit_libelle
                ' The file name is the directory prefix, then "Preparations de commande ", then
                ' today as a four-digit year, month and day joined by underscores with a trailing
                ' underscore, then the site label, then ".pdf". For a site labelled Nord, the name
                ' ends in "_Nord.pdf". Without a site it ends in "_.pdf", as the next branch
                ' shows.
                pathFinal = soc_repertoirePrepaCde & "Preparations de commande " & Today.ToString("yyyy_MM_dd_") & oSite.sit_libelle & ".pdf"
            Else
                pathFinal = soc_repertoirePrepaCde & "Preparations de commande " & Today.ToString("yyyy_MM_dd_") & ".pdf"
            End If

            ' Makes the export once per day per site. If today's file already exists, the method
            ' returns before querying or rendering anything, so a second run on the same day keeps
            ' the first file rather than overwriting it.
            If File.Exists(pathFinal) Then Exit Sub

            ' Joins the quantity filter, the date and type filter and the optional site filter.
            ' When critereSupp is Nothing, only the first two take part.
            critereRgpType = CriteriaOperator.And(critereInitial, critereDateVendeur, critereSupp)
            If dos_gestionPoids Then


                ' The Using block disposes the report when the block ends, whether the export
                ' succeeds or throws.
                Using rptLigneDocument As New XrptPreparationParCommande
                ' The "1=1" criterion matches any DOSSIER, so FindObject returns the first one the
                ' session finds. In this branch the logo comes from that object's soc_CheminImage,
                ' not from Me.
                Dim oDossier As DOSSIER = uow.FindObject(Of DOSSIER)(CriteriaOperator.Parse("1=1"))

                If IsNothing(oDossier) = False Then
                    If File.Exists(oDossier.soc_CheminImage) Then
                        rptLigneDocument.XrPictureBox1.Image = Image.FromFile(oDossier.soc_CheminImage)
                    End If
                End If

                ' The parameter is set only if the report defines paramNbrDecimal, so a layout
                ' without that parameter still renders.
                If IsNothing(rptLigneDocument.Parameters("paramNbrDecimal")) = False Then
                    rptLigneDocument.Parameters("paramNbrDecimal").Value = soc_nbreDecimal
                End If
                ' Hides the price and amount caption labels together with their value cells, so no
                ' column header is left without values and no values are shown without a header.
                If soc_affichageMtt = False Then
                    rptLigneDocument.XrLabelPrix.Visible = False
                    rptLigneDocument.XrLabelMontant.Visible = False
                    rptLigneDocument.XrPrix.Visible = False
                    rptLigneDocument.XrMontant.Visible = False
                End If

                ' The criteria are applied to the report's own XPCollection before that collection
                ' becomes the data source. Assigning the criteria after CreateDocument would not
                ' change the pages already built.
                rptLigneDocument.XpCollDocLigne.Criteria = critereRgpType
                rptLigneDocument.DataSource = rptLigneDocument.XpCollDocLigne
                rptLigneDocument.XrCriteres.Text = libelleCriteres
                ' ParamRgpType is forced to False for this export in both branches, whatever
                ' default the report layout defines.
                rptLigneDocument.ParamRgpType.Value = False
                ' CreateDocument builds the pages from the bound collection. ExportToPdf then
                ' writes those pages to pathFinal, creating or replacing the file.
                rptLigneDocument.CreateDocument()
                rptLigneDocument.ExportToPdf(pathFinal)
                ' Image.FromFile keeps the image file open until the image is disposed. Disposing
                ' it here releases the logo file before the report itself is disposed.
                If IsNothing(rptLigneDocument.XrPictureBox1.Image) = False Then rptLigneDocument.XrPictureBox1.Image.Dispose()
                End Using
            Else
                ' Same steps as the branch with weights, but using the sansPoid report, created
                ' without a Using block and disposed explicitly at the end. Its logo comes from
                ' Me.soc_CheminImage.
                Dim rptLigneDocument As New XrptPreparationParCommande_sansPoid
                If File.Exists(soc_CheminImage) Then rptLigneDocument.XrPictureBox1.Image = Image.FromFile(soc_CheminImage)
                If IsNothing(rptLigneDocument.Parameters("paramNbrDecimal")) = False Then
                    rptLigneDocument.Parameters("paramNbrDecimal").Value = soc_nbreDecimal
                End If
                If soc_affichageMtt = False Then
                    rptLigneDocument.XrLabelPrix.Visible = False
                    rptLigneDocument.XrLabelMontant.Visible = False
                    rptLigneDocument.XrPrix.Visible = False
                    rptLigneDocument.XrMontant.Visible = False
                End If

                rptLigneDocument.XpCollDocLigne.Criteria = critereRgpType
                rptLigneDocument.DataSource = rptLigneDocument.XpCollDocLigne
                rptLigneDocument.XrCriteres.Text = libelleCriteres
                rptLigneDocument.ParamRgpType.Value = False
                rptLigneDocument.CreateDocument()
                rptLigneDocument.ExportToPdf(pathFinal)
                If IsNothing(rptLigneDocument.XrPictureBox1.Image) = False Then rptLigneDocument.XrPictureBox1.Image.Dispose()
                rptLigneDocument.Dispose()
            End If
        Catch ex As Exception
            ' Logged and not rethrown. The caller's site loop and the purge that follows still run
            ' after a failed export.
            Messaging.LogMsg(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes files in soc_repertoirePrepaCde by creation date. It does nothing when the directory
    ''' does not exist, or when the retention in days is 0 or less.
    ''' </summary>
    Private Sub purgerSauvegardePrepaCde()
        If Directory.Exists(soc_repertoirePrepaCde) = False Then Exit Sub
        If soc_delestageRepertoirePrepaCde > 0 Then
            Dim di As New IO.DirectoryInfo(soc_repertoirePrepaCde)
            ' GetFiles lists only the top level of the directory. Files in subdirectories are
            ' never examined or deleted.
            Dim aryFi As IO.FileInfo() = di.GetFiles()
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                ' The cutoff is midnight of today minus the retention. With a retention of 3, a
                ' file created four days ago is deleted, while one created three days ago at nine
                ' in the morning is kept, because it is later than the cutoff.
                If fi.CreationTime < Today.AddDays(soc_delestageRepertoirePrepaCde * -1) Then
                    File.Delete(fi.FullName)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Seeds the billing reference tables when they are empty, under a DevExpress wait form owned
    ''' by Frm. It covers payment mode types and modes, condition types, condition models and their
    ''' payment links, per-client payment settings, category types, VAT rates and a default
    ''' accounting category. It also fills three numbering defaults on this object. Every step
    ''' commits right away, so a failure in a later step keeps what the earlier steps created. Any
    ''' exception closes the wait form and is logged.
    ''' </summary>
    Public Sub VerifConfigFacturation(uow As UnitOfWork, Frm As Form)
        Dim modeReglement_Type As MODE_REGLEMENT_TYPE
        Dim collModeReglement As XPCollection(Of MODE_REGLEMENT)
        Dim modeReglement As MODE_REGLEMENT = Nothing

        Dim collConditionType As XPCollection(Of CONDITION_TYPE)
        Dim conditionType As CONDITION_TYPE

        Dim collConditionModele As XPCollection(Of CONDITION_MODELE)
        Dim conditionModele As CONDITION_MODELE

        ' The collections built here are not queried until their first Count or enumeration, so
        ' each one reflects the data at the moment its step reads it, after any earlier steps have
        ' committed.
        Dim collConditionModeleReglement As XPCollection(Of CONDITION_MODELE_REGLEMENT) = New XPCollection(Of CONDITION_MODELE_REGLEMENT)(uow)
        Dim conditionModeleReglement As CONDITION_MODELE_REGLEMENT

        Dim collClientModeleReglement As XPCollection(Of CLIENT_MODELE_REGLEMENT) = New XPCollection(Of CLIENT_MODELE_REGLEMENT)(uow)
        Dim clientModeleReglement As CLIENT_MODELE_REGLEMENT

        Dim collClient As XPCollection(Of CLIENT) = New XPCollection(Of CLIENT)(uow)
        ' Progress counter shown in the wait form text. It is reset to 1 before the per-client
        ' step.
        Dim i As Integer = 1

        Dim collTypeCatComptable As XPCollection(Of TYPE_CATEGORIE_COMPTABLE) = New XPCollection(Of TYPE_CATEGORIE_COMPTABLE)(uow)
        Dim typeCatComptable As TYPE_CATEGORIE_COMPTABLE

        Dim collTva As XPCollection(Of TVA) = New XPCollection(Of TVA)(uow)
        Dim TVA As TVA

        Dim collCatComptable As XPCollection(Of CATEGORIE_COMPTABLE) = New XPCollection(Of CATEGORIE_COMPTABLE)(uow)
        Dim CatComptable As CATEGORIE_COMPTABLE

        Dim collCatComptableVisu As XPCollection(Of CATEGORIE_COMPTABLE_VISU) = New XPCollection(Of CATEGORIE_COMPTABLE_VISU)(uow)

        Try
            ' Every exit path closes this wait form: both branches of the final check and the
            ' Catch block. An exception therefore never leaves it on screen.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Frm, GetType(WaitForm1), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Préfixe Compte comptable client")
            ' Only an empty or Nothing prefix is replaced with "411". An existing prefix, even one
            ' with a single character, is kept.
            If String.IsNullOrEmpty(Me.soc_prefixComptable) = True Then Me.soc_prefixComptable = "411"

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Nbre de caractère compte comptable")
            If Me.soc_NbreCaractCompteComptable = 0 Then Me.soc_NbreCaractCompteComptable = 15


            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Type mode règlement")
            ' The type is found by its exact label, and created and committed only if missing.
            ' Calling this method again therefore reuses the same row instead of adding a
            ' duplicate.
            modeReglement_Type = uow.FindObject(Of MODE_REGLEMENT_TYPE)(New BinaryOperator("mrt_libelle", "Hors remise"))
            If IsNothing(modeReglement_Type) Then
                modeReglement_Type = New MODE_REGLEMENT_TYPE(uow)
                modeReglement_Type.mrt_libelle = "Hors remise"
                uow.CommitChanges()
            End If

            'Mode de règlement
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Mode de règlement")
            ' The four payment modes are seeded only when the table is completely empty. If even
            ' one mode exists, none of these four is added, and the later lookups by label can
            ' then return Nothing.
            collModeReglement = New XPCollection(Of MODE_REGLEMENT)(uow)
            If collModeReglement.Count = 0 Then
                modeReglement = New MODE_REGLEMENT(uow)
                modeReglement.mrt_code = modeReglement_Type
                modeReglement.mre_libelle = "Chèque"
                uow.CommitChanges()

                modeReglement = New MODE_REGLEMENT(uow)
                modeReglement.mrt_code = modeReglement_Type
                modeReglement.mre_libelle = "Virement"
                uow.CommitChanges()

                modeReglement = New MODE_REGLEMENT(uow)
                modeReglement.mrt_code = modeReglement_Type
                modeReglement.mre_libelle = "Espèce"
                uow.CommitChanges()


                modeReglement = New MODE_REGLEMENT(uow)
                modeReglement.mrt_code = modeReglement_Type
                modeReglement.mre_libelle = "Carte bancaire"
                uow.CommitChanges()
            End If

            'Type de condition
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Type de condition")
            ' Codes F, L and N are the keys that the condition-model mapping below looks up. F
            ' goes with the 30 days end-of-month models, L with the 30 days end-of-month on the
            ' 15th models, and N with the cash and the 60 days net models.
            collConditionType = New XPCollection(Of CONDITION_TYPE)(uow)
            If collConditionType.Count = 0 Then

                conditionType = New CONDITION_TYPE(uow)
                conditionType.cte_code = "F"
                conditionType.cte_libelle = "Fin de mois"
                uow.CommitChanges()

                conditionType = New CONDITION_TYPE(uow)
                conditionType.cte_code = "L"
                conditionType.cte_libelle = "Fin de mois, le"
                uow.CommitChanges()

                conditionType = New CONDITION_TYPE(uow)
                conditionType.cte_code = "N"
                conditionType.cte_libelle = "Net"
                uow.CommitChanges()
            End If

            'Conditon modèle
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Conditon modèle")
            ' Seeds sixteen condition models: four payment terms times four payment modes. The
            ' labels must stay exactly as written, spacing included (two spaces after some colons,
            ' one after others), because the mapping below compares them with plain equality.
            collConditionModele = New XPCollection(Of CONDITION_MODELE)(uow)
            If collConditionModele.Count = 0 Then

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "Paiement comptant:  Par: Chèque"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "Paiement comptant:  Par: Virement"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "Paiement comptant: Par: Espèce"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "Paiement comptant: Par: Carte bancaire"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 Jours Fin de mois:  Par : Virement"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 Jours Fin de mois:  Par : Chèque"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 Jours Fin de mois:  Par : Espèce"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 Jours Fin de mois:  Par : Carte bancaire"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "60 Jours net:  Par : Chèque"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "60 Jours net:  Par : Virement"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "60 Jours net:  Par : Espèce"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "60 Jours net:  Par : Carte bancaire"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 jours fin de mois: le 15 Par: Chèque"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 jours fin de mois: le 15 Par: Virement"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 jours fin de mois: le 15 Par: Espèce"
                uow.CommitChanges()

                conditionModele = New CONDITION_MODELE(uow)
                conditionModele.cmd_libelle = "30 jours fin de mois: le 15 Par: Carte bancaire"
                uow.CommitChanges()

            End If

            ' Links are created only when no CONDITION_MODELE_REGLEMENT exists at all. The step
            ' runs once, on a fresh database, and never fills gaps for models added later.
            If collConditionModeleReglement.Count = 0 Then
                ' The collection was loaded while it was still empty, before the models were
                ' created. Reload queries again so that the loop sees the sixteen rows just
                ' committed.
                collConditionModele.Reload()
                If collConditionModele.Count > 0 Then
                    For Each condiMod In collConditionModele
                        DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Condition modèle :" & i & "/" & collConditionModele.Count)

                        ' One link is created for each model, before any label is checked. A model
                        ' whose label matches none of the four groups below still gets a link,
                        ' carrying only cmd_code.
                        conditionModeleReglement = New CONDITION_MODELE_REGLEMENT(uow)
                        conditionModeleReglement.cmd_code = condiMod

                        With conditionModeleReglement

                            ' Cash terms: condition type N, 0 days, no set day of the month, solde
                            ' True and repartition 0. For example, "Paiement comptant: Par:
                            ' Espèce" is linked to the Espèce mode with a delay of 0 days.
                            If condiMod.cmd_libelle = "Paiement comptant:  Par: Chèque" Or
                                condiMod.cmd_libelle = "Paiement comptant:  Par: Virement" Or
                                condiMod.cmd_libelle = "Paiement comptant: Par: Espèce" Or
                                condiMod.cmd_libelle = "Paiement comptant: Par: Carte bancaire" Then
                                ' Each label names exactly one payment mode, so exactly one of
                                ' these four Contains tests matches, and modeReglement becomes the
                                ' mode with that label, or Nothing if that mode was never seeded.
                                If (condiMod.cmd_libelle.Contains("Chèque")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Chèque"))
                                If (condiMod.cmd_libelle.Contains("Virement")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Virement"))
                                If (condiMod.cmd_libelle.Contains("Espèce")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Espèce"))
                                If (condiMod.cmd_libelle.Contains("Carte bancaire")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Carte bancaire"))

                                If IsNothing(modeReglement) = False Then
                                    .mre_code = modeReglement
                                    conditionType = uow.FindObject(Of CONDITION_TYPE)(New BinaryOperator("cte_code", "N"))
                                    If IsNothing(conditionType) = False Then .cte_code = conditionType
                                    .cre_nbJour = 0
                                    .cre_leJour = 0
                                    .cre_solde = True
                                    .cre_repartition = 0
                                End If
                            End If

                            ' 30 days end of month: condition type F, 30 days, no set day, solde
                            ' False.
                            If condiMod.cmd_libelle = "30 Jours Fin de mois:  Par : Virement" Or
                                condiMod.cmd_libelle = "30 Jours Fin de mois:  Par : Chèque" Or
                                condiMod.cmd_libelle = "30 Jours Fin de mois:  Par : Espèce" Or
                                condiMod.cmd_libelle = "30 Jours Fin de mois:  Par : Carte bancaire" Then

                                If (condiMod.cmd_libelle.Contains("Chèque")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Chèque"))
                                If (condiMod.cmd_libelle.Contains("Virement")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Virement"))
                                If (condiMod.cmd_libelle.Contains("Espèce")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Espèce"))
                                If (condiMod.cmd_libelle.Contains("Carte bancaire")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Carte bancaire"))

                                If IsNothing(modeReglement) = False Then
                                    .mre_code = modeReglement
                                    conditionType = uow.FindObject(Of CONDITION_TYPE)(New BinaryOperator("cte_code", "F"))
                                    If IsNothing(conditionType) = False Then .cte_code = conditionType
                                    .cre_nbJour = 30
                                    .cre_leJour = 0
                                    .cre_solde = False
                                    .cre_repartition = 0
                                End If

                            End If

                            ' 60 days net: condition type N, 60 days, no set day, solde False.
                            If condiMod.cmd_libelle = "60 Jours net:  Par : Chèque" Or
                                condiMod.cmd_libelle = "60 Jours net:  Par : Virement" Or
                                condiMod.cmd_libelle = "60 Jours net:  Par : Espèce" Or
                                condiMod.cmd_libelle = "60 Jours net:  Par : Carte bancaire" Then

                                If (condiMod.cmd_libelle.Contains("Chèque")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Chèque"))
                                If (condiMod.cmd_libelle.Contains("Virement")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Virement"))
                                If (condiMod.cmd_libelle.Contains("Espèce")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Espèce"))
                                If (condiMod.cmd_libelle.Contains("Carte bancaire")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Carte bancaire"))

                                If IsNothing(modeReglement) = False Then
                                    .mre_code = modeReglement
                                    conditionType = uow.FindObject(Of CONDITION_TYPE)(New BinaryOperator("cte_code", "N"))
                                    If IsNothing(conditionType) = False Then .cte_code = conditionType
                                    .cre_nbJour = 60
                                    .cre_leJour = 0
                                    .cre_solde = False
                                    .cre_repartition = 0
                                End If
                            End If

                            ' 30 days end of month on the 15th: condition type L, 30 days,
                            ' cre_leJour 15, solde False. This is the only group that sets a day
                            ' of the month.
                            If condiMod.cmd_libelle = "30 jours fin de mois: le 15 Par: Chèque" Or
                                condiMod.cmd_libelle = "30 jours fin de mois: le 15 Par: Virement" Or
                                condiMod.cmd_libelle = "30 jours fin de mois: le 15 Par: Espèce" Or
                                condiMod.cmd_libelle = "30 jours fin de mois: le 15 Par: Carte bancaire" Then

                                If (condiMod.cmd_libelle.Contains("Chèque")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Chèque"))
                                If (condiMod.cmd_libelle.Contains("Virement")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Virement"))
                                If (condiMod.cmd_libelle.Contains("Espèce")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Espèce"))
                                If (condiMod.cmd_libelle.Contains("Carte bancaire")) Then modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Carte bancaire"))

                                If IsNothing(modeReglement) = False Then
                                    .mre_code = modeReglement
                                    conditionType = uow.FindObject(Of CONDITION_TYPE)(New BinaryOperator("cte_code", "L"))
                                    If IsNothing(conditionType) = False Then .cte_code = conditionType
                                    .cre_nbJour = 30
                                    .cre_leJour = 15
                                    .cre_solde = False
                                    .cre_repartition = 0
                                End If
                            End If

                        End With
                        ' Each link is committed on its own, so an exception on a later model
                        ' keeps the links already saved.
                        uow.CommitChanges()

                    Next
                End If
            End If

            'Condition modèle par défaut
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Condition modèle par défaut")
            ' Filled only while it is 0, using the cash card-payment model's code. An existing
            ' default is never replaced.
            If Me.soc_echeanceParDefaut = 0 Then
                conditionModele = uow.FindObject(Of CONDITION_MODELE)(New BinaryOperator("cmd_libelle", "Paiement comptant: Par: Carte bancaire"))
                If Not IsNothing(conditionModele) Then Me.soc_echeanceParDefaut = conditionModele.cmd_code
            End If
            uow.CommitChanges()

            i = 1
            ' The per-client step runs only when some client links already exist and there are
            ' fewer links than clients. For example, with 3 links and 5 clients it visits all 5
            ' clients and creates a default for each one that has none. With 0 links it does
            ' nothing.
            If collClientModeleReglement.Count > 0 Then
                If collClient.Count > 0 Then
                    If collClientModeleReglement.Count < collClient.Count Then
                        For Each client In collClient
                            If client.CLIENT_MODELE_REGLEMENTs.Count = 0 Then

                                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Condition modèle par client :" & i & "/" & collClient.Count)

                                ' A second check by client code, before creating anything, so no
                                ' client ends up with two default links if the association
                                ' collection and the table disagree.
                                clientModeleReglement = uow.FindObject(Of CLIENT_MODELE_REGLEMENT)(New BinaryOperator("cli_code", client.cli_code))
                                If IsNothing(clientModeleReglement) Then
                                    clientModeleReglement = New CLIENT_MODELE_REGLEMENT(uow)
                                    ' The default for a client is the card payment mode, condition
                                    ' type N, 0 days, solde True, marked as the default and tied
                                    ' to the cash card-payment model's code. Each of these
                                    ' references is set only if its lookup succeeds.
                                    With clientModeleReglement
                                        .cli_code = client
                                        .ccr_pardefaut = True

                                        modeReglement = uow.FindObject(Of MODE_REGLEMENT)(New BinaryOperator("mre_libelle", "Carte bancaire"))
                                        If IsNothing(modeReglement) = False Then .mre_code = modeReglement

                                        conditionType = uow.FindObject(Of CONDITION_TYPE)(New BinaryOperator("cte_code", "N"))
                                        If IsNothing(conditionType) = False Then .cte_code = conditionType

                                        .ccr_nbJour = 0
                                        .ccr_leJour = 0
                                        .ccr_solde = True

                                        conditionModele = uow.FindObject(Of CONDITION_MODELE)(New BinaryOperator("cmd_libelle", "Paiement comptant: Par: Carte bancaire"))
                                        If IsNothing(conditionModele) = False Then .cmd_code = conditionModele.cmd_code
                                    End With
                                    uow.CommitChanges()
                                End If
                                i = i + 1
                            End If
                        Next
                    End If
                End If
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Type de catégorie comptable")
            ' The two category types, Achat and Vente, are seeded only when the table is empty.
            ' Each is still looked up by label first, so neither is duplicated.
            If collTypeCatComptable.Count = 0 Then
                typeCatComptable = uow.FindObject(Of TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Achat"))
                If IsNothing(typeCatComptable) = True Then
                    typeCatComptable = New TYPE_CATEGORIE_COMPTABLE(uow)
                    typeCatComptable.tyc_libelle = "Achat"
                    uow.CommitChanges()
                End If

                typeCatComptable = uow.FindObject(Of TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Vente"))
                If IsNothing(typeCatComptable) = True Then
                    typeCatComptable = New TYPE_CATEGORIE_COMPTABLE(uow)
                    typeCatComptable.tyc_libelle = "Vente"
                    uow.CommitChanges()
                End If
            End If

            'TVA
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("TVA")
            ' Four VAT rates, 5.5, 20, 10 and 0, each linked to the Vente category type when that
            ' type exists. They are seeded only when no TVA row exists at all.
            If collTva.Count = 0 Then
                TVA = New TVA(uow)
                TVA.tva_libelle = "TVA 5.5%"
                TVA.tva_taux = 5.5D
                typeCatComptable = uow.FindObject(Of TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Vente"))
                If IsNothing(typeCatComptable) = False Then
                    TVA.tyc_code = typeCatComptable
                End If
                uow.CommitChanges()

                TVA = New TVA(uow)
                TVA.tva_libelle = "TVA 20%"
                TVA.tva_taux = 20
                typeCatComptable = uow.FindObject(Of TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Vente"))
                If IsNothing(typeCatComptable) = False Then
                    TVA.tyc_code = typeCatComptable
                End If
                uow.CommitChanges()

                TVA = New TVA(uow)
                TVA.tva_libelle = "TVA 10%"
                TVA.tva_taux = 10
                typeCatComptable = uow.FindObject(Of TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Vente"))
                If IsNothing(typeCatComptable) = False Then
                    TVA.tyc_code = typeCatComptable
                End If
                uow.CommitChanges()

                TVA = New TVA(uow)
                TVA.tva_libelle = "TVA 0%"
                TVA.tva_taux = 0
                typeCatComptable = uow.FindObject(Of TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Vente"))
                If IsNothing(typeCatComptable) = False Then
                    TVA.tyc_code = typeCatComptable
                End If
                uow.CommitChanges()
            End If

            'Catégorie comptable
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Catégorie comptable")
            ' The single default category, FRANCE, gets the Vente type, the 5.5 rate found by its
            ' label, and order 1. It is created only when no category exists.
            If collCatComptable.Count = 0 Then
                CatComptable = New CATEGORIE_COMPTABLE(uow)
                CatComptable.cco_libelle = "FRANCE"

                typeCatComptable = uow.FindObject(Of TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Vente"))
                If IsNothing(typeCatComptable) = False Then
                    CatComptable.tyc_code = typeCatComptable
                End If

                TVA = uow.FindObject(Of TVA)(New BinaryOperator("tva_libelle", "TVA 5.5%"))
                If IsNothing(TVA) = False Then
                    CatComptable.tva_code = TVA
                End If

                CatComptable.cco_ordre = 1
                uow.CommitChanges()

                Dim collCliSsCatComptable = New XPCollection(Of CLIENT)(uow)
                ' "cco_code!Key" tests the stored key of the reference, so this selects clients
                ' whose category reference is null. Those clients are all given the new FRANCE
                ' category in a single commit.
                collCliSsCatComptable.Criteria = New NullOperator("cco_code!Key")
                If collCliSsCatComptable.Count > 0 Then
                    For Each cli In collCliSsCatComptable
                        cli.cco_code = CatComptable
                    Next
                    uow.CommitChanges()
                End If
                collCliSsCatComptable.Dispose()
            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Paramétrage des catégories comptable")
            ' The wait form is closed before the message box is shown, so the box is not covered
            ' by it. An empty CATEGORIE_COMPTABLE_VISU table is the only case that shows this
            ' notice.
            If collCatComptableVisu.Count = 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show("Attention, vous n'avez pas paramétré les TVA et compte comptable. Veuillez vous rendre dans la tuile Famille.", "Facturation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            ' The wait form is closed here too, so an exception raised in any step never leaves it
            ' on screen. The exception is then only logged.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only for the screen names "Vente" and "Achat", and only when the active flag
    ''' for that name is set. In profile mode the flags come from the current user's profile,
    ''' otherwise from this object. Any other name, any missing user or profile, or any exception
    ''' gives False.
    ''' </summary>
    Public Function ecranTactil(uow As UnitOfWork, ecran As String) As Boolean
        Try
            If Me.soc_tactilViaProfil = True Then
                ' The current user is identified by ModMain.GlobCodeUtilisateur. If no UTILISATEUR
                ' matches, or the user has no CodeProfil, the method falls through to Return
                ' False.
                Dim oGlobCodeUtilisateur As UTILISATEUR = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", ModMain.GlobCodeUtilisateur))
                If IsNothing(oGlobCodeUtilisateur) = False Then
                    If IsNothing(oGlobCodeUtilisateur.CodeProfil) = False Then
                        Dim oUTILISATEUR_PROFIL As UTILISATEUR_PROFIL = uow.FindObject(Of UTILISATEUR_PROFIL)(New BinaryOperator("CodeProfil", oGlobCodeUtilisateur.CodeProfil))
                        If IsNothing(oUTILISATEUR_PROFIL) = False Then
                            ' The comparison is exact and case-sensitive, so "vente" or " Vente"
                            ' gives False. For example, with profile mode on and tactilVente set
                            ' on the profile, "Vente" returns True even while soc_tactilVente on
                            ' this object is False.
                            If ecran = "Vente" Then
                                If oUTILISATEUR_PROFIL.tactilVente = True Then
                                    Return True
                                End If
                            End If

                            If ecran = "Achat" Then
                                If oUTILISATEUR_PROFIL.tactilAchat = True Then
                                    Return True
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                ' Used only while profile mode is off. For example, with soc_tactilVente True and
                ' soc_tactilAchat False, "Vente" returns True and "Achat" returns False.
                If ecran = "Vente" Then
                    If Me.soc_tactilVente = True Then
                        Return True
                    End If
                End If

                If ecran = "Achat" Then
                    If Me.soc_tactilAchat = True Then
                        Return True
                    End If
                End If
            End If

            ' Reached whenever no branch returned True, including an unknown screen name or a
            ' profile that was not found.
            Return False

        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return False
        End Try

    End Function

End Class
End Namespace
