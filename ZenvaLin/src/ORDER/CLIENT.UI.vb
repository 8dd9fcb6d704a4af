' Declares the stored columns and relations of the CLIENT business object for DevExpress XPO;
' CLIENT.vb holds the rest of the class, including the base type XPBaseObject and the behaviour
' that reads these members. Every setter goes through SetPropertyValue, which stores the value in
' the backing field and raises the change notification XPO uses to mark the object as modified, so
' writing a backing field directly would skip that tracking. Scalar properties map to columns
' whose length comes from Size, reference properties hold the single end of an association, and
' the read-only XPCollection properties expose the many ends through GetCollection.
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER
Namespace ORDER
Partial Public Class CLIENT

    ''' <summary>
    ''' The primary key is supplied by the application, not the database, because Key has no
    ''' auto-generate flag, so a new client needs it set before its first save. initCodeClient does
    ''' this with a prefix followed by six digits: prefix AR with a highest existing number of 41
    ''' gives AR000042. Size 30 covers the whole code, prefix included.
    ''' </summary>
    Dim fcli_code As String
    <Key()>
    <Size(30)>
    Public Property cli_code() As String
        Get
            Return fcli_code
        End Get
        Set(ByVal value As String)
            ' The name passed must match the property name exactly, because XPO uses it to
            ' identify the changed member; every setter below follows the same pattern.
            SetPropertyValue("cli_code", fcli_code, value)
        End Set
    End Property

    ''' <summary>
    ''' The fac fields hold the billing block: title, three address lines, postal code and city.
    ''' RgpdDroitALOubli blanks all of them except the title, which it rewrites to RGPD - followed
    ''' by cli_code so the record stays recognisable.
    ''' </summary>
    Dim fcli_facintitule As String
    <Size(50)>
    Public Property cli_facintitule() As String
        Get
            Return fcli_facintitule
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_facintitule", fcli_facintitule, value)
        End Set
    End Property

    Dim fcli_facadresse1 As String
    <Size(50)>
    Public Property cli_facadresse1() As String
        Get
            Return fcli_facadresse1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_facadresse1", fcli_facadresse1, value)
        End Set
    End Property

    Dim fcli_facadresse2 As String
    <Size(50)>
    Public Property cli_facadresse2() As String
        Get
            Return fcli_facadresse2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_facadresse2", fcli_facadresse2, value)
        End Set
    End Property

    Dim fcli_facadresse3 As String
    <Size(50)>
    Public Property cli_facadresse3() As String
        Get
            Return fcli_facadresse3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_facadresse3", fcli_facadresse3, value)
        End Set
    End Property

    Dim fcli_faccodepostal As String
    ''' <summary>
    ''' The billing postal code is capped at 10 characters, whereas cli_livcodepostal allows 50, so
    ''' copying a delivery code here can exceed this column.
    ''' </summary>
    <Size(10)>
    Public Property cli_faccodepostal() As String
        Get
            Return fcli_faccodepostal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_faccodepostal", fcli_faccodepostal, value)
        End Set
    End Property

    Dim fcli_facville As String
    <Size(50)>
    Public Property cli_facville() As String
        Get
            Return fcli_facville
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_facville", fcli_facville, value)
        End Set
    End Property

    Dim fcli_codeEDI As String
    ''' <summary>
    ''' The EDI code column is capped at 13 characters; the EDI_ properties further down have no
    ''' Size and get XPO's default string length.
    ''' </summary>
    <Size(13)>
    Public Property cli_codeEDI() As String
        Get
            Return fcli_codeEDI
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_codeEDI", fcli_codeEDI, value)
        End Set
    End Property

    ''' <summary>
    ''' The liv fields hold a single delivery address stored on the client itself. Separate delivery
    ''' address rows live in CLIENT_LIVRAISONs, and LivraisonPrincipale picks the one flagged
    ''' clv_principal.
    ''' </summary>
    Dim fcli_livintitule As String
    <Size(50)>
    Public Property cli_livintitule() As String
        Get
            Return fcli_livintitule
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_livintitule", fcli_livintitule, value)
        End Set
    End Property

    Dim fcli_livadresse1 As String
    <Size(50)>
    Public Property cli_livadresse1() As String
        Get
            Return fcli_livadresse1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_livadresse1", fcli_livadresse1, value)
        End Set
    End Property

    Dim fcli_livadresse2 As String
    <Size(50)>
    Public Property cli_livadresse2() As String
        Get
            Return fcli_livadresse2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_livadresse2", fcli_livadresse2, value)
        End Set
    End Property

    Dim fcli_livadresse3 As String
    <Size(50)>
    Public Property cli_livadresse3() As String
        Get
            Return fcli_livadresse3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_livadresse3", fcli_livadresse3, value)
        End Set
    End Property

    Dim fcli_livcodepostal As String
    <Size(50)>
    Public Property cli_livcodepostal() As String
        Get
            Return fcli_livcodepostal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_livcodepostal", fcli_livcodepostal, value)
        End Set
    End Property

    Dim fcli_livville As String
    <Size(50)>
    Public Property cli_livville() As String
        Get
            Return fcli_livville
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_livville", fcli_livville, value)
        End Set
    End Property


    ''' <summary>
    ''' There is no Size attribute here, so this column takes XPO's default string length rather
    ''' than 50 like its neighbours.
    ''' </summary>
    Dim fcli_interlocuteur As String
    Public Property cli_interlocuteur() As String
        Get
            Return fcli_interlocuteur
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_interlocuteur", fcli_interlocuteur, value)
        End Set
    End Property

    Dim fcli_telephone As String
    ''' <summary>
    ''' telSMS reads cli_portable first and falls back to cli_telephone, accepting only trimmed
    ''' values that start with 06 or 07.
    ''' </summary>
    <Size(20)>
    Public Property cli_telephone() As String
        Get
            Return fcli_telephone
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_telephone", fcli_telephone, value)
        End Set
    End Property

    Dim fcli_portable As String
    <Size(20)>
    Public Property cli_portable() As String
        Get
            Return fcli_portable
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_portable", fcli_portable, value)
        End Set
    End Property

    Dim fcli_fax As String
    <Size(20)>
    Public Property cli_fax() As String
        Get
            Return fcli_fax
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_fax", fcli_fax, value)
        End Set
    End Property


    ''' <summary>
    ''' This is stored as a plain Integer, not an association, so XPO enforces no link to another
    ''' table; an unset value reads as 0.
    ''' </summary>
    Dim fcli_representant As Integer
    Public Property cli_representant() As Integer
        Get
            Return fcli_representant
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cli_representant", fcli_representant, value)
        End Set
    End Property

    Dim fcli_libreglement As String
    <Size(50)>
    Public Property cli_libreglement() As String
        Get
            Return fcli_libreglement
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_libreglement", fcli_libreglement, value)
        End Set
    End Property

    Dim fcli_email As String
    Public Property cli_email() As String
        Get
            Return fcli_email
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_email", fcli_email, value)
        End Set
    End Property

    ''' <summary>
    ''' getCodeClient filters on cli_type when it searches for the highest existing number, so
    ''' clients of different types are numbered independently even under the same prefix.
    ''' </summary>
    Dim fcli_type As String
    Public Property cli_type() As String
        Get
            Return fcli_type
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_type", fcli_type, value)
        End Set
    End Property


    ''' <summary>
    ''' RgpdDroitALOubli forces this flag to True when it erases a client; telSMS does not read it.
    ''' </summary>
    Dim fcli_refusSMS As Boolean
    Public Property cli_refusSMS() As Boolean
        Get
            Return fcli_refusSMS
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("cli_refusSMS", fcli_refusSMS, value)
        End Set
    End Property

    Dim fcli_commentaire As String
    ''' <summary>
    ''' Size(-1) maps to an unlimited-length text column, so comments are not cut at a fixed length.
    ''' </summary>
    <Size(-1)>
    Public Property cli_commentaire() As String
        Get
            Return fcli_commentaire
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_commentaire", fcli_commentaire, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so assigning Nothing, as RgpdDroitALOubli does, stores Date.MinValue
    ''' rather than a null.
    ''' </summary>
    Dim fcli_dateNaissance As Date
    Public Property cli_dateNaissance() As Date
        Get
            Return fcli_dateNaissance
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("cli_dateNaissance", fcli_dateNaissance, value)
        End Set
    End Property

    ''' <summary>
    ''' This is an Integer column, not an association, and a new client starts at 0.
    ''' </summary>
    Dim fcmd_code As Integer
    Public Property cmd_code() As Integer
        Get
            Return fcmd_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cmd_code", fcmd_code, value)
        End Set
    End Property

    Dim fcompteComptable As String
    Public Property compteComptable() As String
        Get
            Return fcompteComptable
        End Get
        Set(ByVal value As String)
            SetPropertyValue("compteComptable", fcompteComptable, value)
        End Set
    End Property
    Dim fclientWeb As Boolean
    Public Property clientWeb() As Boolean
        Get
            Return fclientWeb
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("clientWeb", fclientWeb, value)
        End Set
    End Property
    Dim fidClientWeb As Int64
    Public Property idClientWeb() As Int64
        Get
            Return fidClientWeb
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue("idClientWeb", fidClientWeb, value)
        End Set
    End Property

    ''' <summary>
    ''' The EDI_ strings from here on are unsized, so each column gets XPO's default string length.
    ''' </summary>
    Dim fEDI_CommandePar As String
    Public Property EDI_CommandePar() As String
        Get
            Return fEDI_CommandePar
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EDI_CommandePar", fEDI_CommandePar, value)
        End Set
    End Property
    Dim fEDI_LivrePar As String
    Public Property EDI_LivrePar() As String
        Get
            Return fEDI_LivrePar
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EDI_LivrePar", fEDI_LivrePar, value)
        End Set
    End Property
    Dim fEDI_GLNFournisseur As String
    Public Property EDI_GLNFournisseur() As String
        Get
            Return fEDI_GLNFournisseur
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EDI_GLNFournisseur", fEDI_GLNFournisseur, value)
        End Set
    End Property
    Dim fEDI_GLNClient As String
    Public Property EDI_GLNClient() As String
        Get
            Return fEDI_GLNClient
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EDI_GLNClient", fEDI_GLNClient, value)
        End Set
    End Property
    Dim fEDI_factureA As String
    Public Property EDI_factureA() As String
        Get
            Return fEDI_factureA
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EDI_factureA", fEDI_factureA, value)
        End Set
    End Property
    Dim fEDI_codeCadencier As String
    Public Property EDI_codeCadencier() As String
        Get
            Return fEDI_codeCadencier
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EDI_codeCadencier", fEDI_codeCadencier, value)
        End Set
    End Property

    Dim fclit_code As CLIENT_TYPE
    ''' <summary>
    ''' This is the single end of the CLIENTReferencesCLIENT_TYPE association. XPO pairs it by that
    ''' name with the collection on CLIENT_TYPE, so the two association names must stay identical.
    ''' </summary>
    <Association("CLIENTReferencesCLIENT_TYPE")>
    Public Property clit_code() As CLIENT_TYPE
        Get
            Return fclit_code
        End Get
        Set(ByVal value As CLIENT_TYPE)
            SetPropertyValue("clit_code", fclit_code, value)
        End Set
    End Property
    Dim fcco_code As CATEGORIE_COMPTABLE
    <Association("CLIENTReferencesCATEGORIE_COMPTABLE")>
    Public Property cco_code() As CATEGORIE_COMPTABLE
        Get
            Return fcco_code
        End Get
        Set(ByVal value As CATEGORIE_COMPTABLE)
            SetPropertyValue("cco_code", fcco_code, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the many end of the link from DOCENTETE rows. GetCollection creates the collection
    ''' on first read and returns that same instance afterwards, and its string argument must match
    ''' the property name.
    ''' </summary>
    <Association("DOCENTETEReferencesCLIENT", GetType(DOCENTETE))>
    Public ReadOnly Property DOCENTETEs() As XPCollection(Of DOCENTETE)
        Get
            Return GetCollection(Of DOCENTETE)("DOCENTETEs")
        End Get
    End Property
    <Association("OFABReferencesCLIENT", GetType(OFAB))>
    Public ReadOnly Property OFABs() As XPCollection(Of OFAB)
        Get
            Return GetCollection(Of OFAB)("OFABs")
        End Get
    End Property
    <Association("PRODUCTIONReferencesCLIENT", GetType(PRODUCTION))>
    Public ReadOnly Property PRODUCTIONs() As XPCollection(Of PRODUCTION)
        Get
            Return GetCollection(Of PRODUCTION)("PRODUCTIONs")
        End Get
    End Property
    <Association("SMSLIGNEReferencesCLIENT", GetType(SMSLIGNE))>
    Public ReadOnly Property SMSLIGNEs() As XPCollection(Of SMSLIGNE)
        Get
            Return GetCollection(Of SMSLIGNE)("SMSLIGNEs")
        End Get
    End Property

    ''' <summary>
    ''' RgpdDroitALOubli does not use this collection; it builds its own XPCollection in the unit of
    ''' work it receives, filtered by cli_code.
    ''' </summary>
    <Association("CLIENT_LIVRAISONReferencesCLIENT", GetType(CLIENT_LIVRAISON))>
    Public ReadOnly Property CLIENT_LIVRAISONs() As XPCollection(Of CLIENT_LIVRAISON)
        Get
            Return GetCollection(Of CLIENT_LIVRAISON)("CLIENT_LIVRAISONs")
        End Get
    End Property
    ''' <summary>
    ''' GetCollection returns the same instance on every read for a given object.
    ''' verifDateLivFournisseur filters it for one week and puts the previous Criteria back after.
    ''' </summary>
    <Association("CLIENT_JOUR_LIVRAISONReferencesCLIENT", GetType(CLIENT_JOUR_LIVRAISON))>
    Public ReadOnly Property CLIENT_JOUR_LIVRAISONs() As XPCollection(Of CLIENT_JOUR_LIVRAISON)
        Get
            Return GetCollection(Of CLIENT_JOUR_LIVRAISON)("CLIENT_JOUR_LIVRAISONs")
        End Get
    End Property

    <Association("SITECLIENT", GetType(SITE))>
    Public ReadOnly Property SITEs() As XPCollection(Of SITE)
        Get
            Return GetCollection(Of SITE)("SITEs")
        End Get
    End Property
    <Association("CLIENT_MODELE_REGLEMENTReferencesCLIENT", GetType(CLIENT_MODELE_REGLEMENT))>
    Public ReadOnly Property CLIENT_MODELE_REGLEMENTs() As XPCollection(Of CLIENT_MODELE_REGLEMENT)
        Get
            Return GetCollection(Of CLIENT_MODELE_REGLEMENT)("CLIENT_MODELE_REGLEMENTs")
        End Get
    End Property

    ''' <summary>
    ''' OnDeleting unlinks these history rows by setting their cli_code to Nothing rather than
    ''' deleting them, so they outlive the client.
    ''' </summary>
    <Association("HISTO_COMMANDE_LIGNECLIENT", GetType(HISTO_COMMANDE_LIGNE))>
    Public ReadOnly Property HISTO_COMMANDE_LIGNEs() As XPCollection(Of HISTO_COMMANDE_LIGNE)
        Get
            Return GetCollection(Of HISTO_COMMANDE_LIGNE)("HISTO_COMMANDE_LIGNEs")
        End Get
    End Property

    ''' <summary>
    ''' OnDeleting treats these rows the same way as HISTO_COMMANDE_LIGNEs: they are detached, not
    ''' removed.
    ''' </summary>
    <Association("ZTMP_HISTO_COMPARECLIENT", GetType(ZTMP_HISTO_COMPARE))>
    Public ReadOnly Property ZTMP_HISTO_COMPAREs() As XPCollection(Of ZTMP_HISTO_COMPARE)
        Get
            Return GetCollection(Of ZTMP_HISTO_COMPARE)("ZTMP_HISTO_COMPAREs")
        End Get
    End Property


End Class

End Namespace
