' Maps one persisted accounting category record for DevExpress XPO. It holds scalar columns for a
' label, several account strings, two flags and an ordering number, plus references to a
' TYPE_CATEGORIE_COMPTABLE and a TVA record. Every setter goes through SetPropertyValue so that
' XPO tracks changes and writes them on commit. Three read-only collections expose the many side
' of one-to-many links from CATEGORIE_COMPTABLE_VISU, DOCENTETE and CLIENT, each paired with its
' reference property by association name. Audit fields are filled in two steps: creation date and
' user when a new object is built, then user and modification date again on every save.
Imports DevExpress.Xpo

Namespace ORDER

    Public Class CATEGORIE_COMPTABLE
        Inherits XPBaseObject

        Private fcco_code As Int32
        ''' <summary>
        ''' Key(True) lets XPO generate this integer key when the record is inserted, so it should
        ''' not be assigned for new objects, and it carries no stored identity until the first save.
        ''' </summary>
        <Key(True)>
        Public Property cco_code() As Int32
            Get
                Return fcco_code
            End Get
            Set(ByVal value As Int32)
                ' SetPropertyValue compares the old and new values, updates the backing field by
                ' reference and raises the change notification that XPO uses to mark the object
                ' modified. Writing the field directly would skip that notification, and the
                ' change might not be saved.
                SetPropertyValue("cco_code", fcco_code, value)
            End Set
        End Property

        Private fcco_libelle As String
        Public Property cco_libelle() As String
            Get
                Return fcco_libelle
            End Get
            Set(ByVal value As String)
                SetPropertyValue("cco_libelle", fcco_libelle, value)
            End Set
        End Property

        Private ftyc_code As TYPE_CATEGORIE_COMPTABLE
        ''' <summary>
        ''' XPO pairs this reference with a collection declared under the same association name, so
        ''' renaming the string on one side only breaks the link.
        ''' </summary>
        <Association("CATEGORIE_COMPTABLEReferencesTYPE_CATEGORIE_COMPTABLE")>
        Public Property tyc_code() As TYPE_CATEGORIE_COMPTABLE
            Get
                Return ftyc_code
            End Get
            Set(ByVal value As TYPE_CATEGORIE_COMPTABLE)
                SetPropertyValue(Of TYPE_CATEGORIE_COMPTABLE)("tyc_code", ftyc_code, value)
            End Set
        End Property

        Private ftva_code As TVA
        <Association("CATEGORIE_COMPTABLEReferencesTVA")>
        Public Property tva_code() As TVA
            Get
                Return ftva_code
            End Get
            Set(ByVal value As TVA)
                SetPropertyValue(Of TVA)("tva_code", ftva_code, value)
            End Set
        End Property

        Private fcco_comptePort As String
        Public Property cco_comptePort() As String
            Get
                Return fcco_comptePort
            End Get
            Set(ByVal value As String)
                SetPropertyValue("cco_comptePort", fcco_comptePort, value)
            End Set
        End Property

        Private fcco_compteRemise As String
        Public Property cco_compteRemise() As String
            Get
                Return fcco_compteRemise
            End Get
            Set(ByVal value As String)
                SetPropertyValue("cco_compteRemise", fcco_compteRemise, value)
            End Set
        End Property

        Private fcco_compteParDefaut As String
        Public Property cco_compteParDefaut() As String
            Get
                Return fcco_compteParDefaut
            End Get
            Set(ByVal value As String)
                SetPropertyValue("cco_compteParDefaut", fcco_compteParDefaut, value)
            End Set
        End Property

        Private fcco_compteEscompte As String
        Public Property cco_compteEscompte() As String
            Get
                Return fcco_compteEscompte
            End Get
            Set(ByVal value As String)
                SetPropertyValue("cco_compteEscompte", fcco_compteEscompte, value)
            End Set
        End Property

        Private fcco_franchise As Boolean
        Public Property cco_franchise() As Boolean
            Get
                Return fcco_franchise
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("cco_franchise", fcco_franchise, value)
            End Set
        End Property

        Private fcco_ordre As Int32
        Public Property cco_ordre() As Int32
            Get
                Return fcco_ordre
            End Get
            Set(ByVal value As Int32)
                SetPropertyValue("cco_ordre", fcco_ordre, value)
            End Set
        End Property

        Private fcco_webDefaut As Boolean
        Public Property cco_webDefaut() As Boolean
            Get
                Return fcco_webDefaut
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("cco_webDefaut", fcco_webDefaut, value)
            End Set
        End Property

        Private fcco_user As String
        Public Property cco_user() As String
            Get
                Return fcco_user
            End Get
            Set(ByVal value As String)
                SetPropertyValue("cco_user", fcco_user, value)
            End Set
        End Property

        Private fcco_dateCreation As Date
        Public Property cco_dateCreation() As Date
            Get
                Return fcco_dateCreation
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("cco_dateCreation", fcco_dateCreation, value)
            End Set
        End Property

        Private fcco_dateModif As Date
        Public Property cco_dateModif() As Date
            Get
                Return fcco_dateModif
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("cco_dateModif", fcco_dateModif, value)
            End Set
        End Property

        ''' <summary>
        ''' Collection side of the link whose reference is cco_code in CATEGORIE_COMPTABLE_VISU. XPO
        ''' loads the related rows through GetCollection, and the string passed to it must equal the
        ''' property name.
        ''' </summary>
        <Association("CATEGORIE_COMPTABLE_VISUReferencesCATEGORIE_COMPTABLE", GetType(CATEGORIE_COMPTABLE_VISU))>
        Public ReadOnly Property CATEGORIE_COMPTABLE_VISUs() As XPCollection(Of CATEGORIE_COMPTABLE_VISU)
            Get
                Return GetCollection(Of CATEGORIE_COMPTABLE_VISU)("CATEGORIE_COMPTABLE_VISUs")
            End Get
        End Property
        ''' <summary>
        ''' DOCENTETE and CLIENT follow the same pattern. Adding or removing an item through these
        ''' collections sets or clears that item's reference to this category.
        ''' </summary>
        <Association("DOCENTETEReferencesCATEGORIE_COMPTABLE", GetType(DOCENTETE))>
        Public ReadOnly Property DOCENTETEs() As XPCollection(Of DOCENTETE)
            Get
                Return GetCollection(Of DOCENTETE)("DOCENTETEs")
            End Get
        End Property

        <Association("CLIENTReferencesCATEGORIE_COMPTABLE", GetType(CLIENT))>
        Public ReadOnly Property CLIENTs() As XPCollection(Of CLIENT)
            Get
                Return GetCollection(Of CLIENT)("CLIENTs")
            End Get
        End Property

        ''' <summary>
        ''' The session passed in owns the object, and the object is loaded and saved through it.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here or place it only when the IsLoading property is false,
            ' or as an alternative, move your initialization code into the AfterConstruction method.
        End Sub
        ''' <summary>
        ''' Runs only for objects created in code, not for ones loaded from storage, so the creation
        ''' stamp is set once. Now is local time, and Environment.UserName is the operating-system
        ''' account running the process.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' Place here your initialization code.

            cco_dateCreation = Now
            cco_user = Environment.UserName

        End Sub

        ''' <summary>
        ''' Runs before each save, including the first insert, so cco_dateModif is filled even on a
        ''' record that was never edited. cco_user ends up as the last account to save, not the
        ''' creator.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            ' Place here your code executed just before save.

            cco_user = Environment.UserName
            cco_dateModif = Now

        End Sub

    End Class

End Namespace
