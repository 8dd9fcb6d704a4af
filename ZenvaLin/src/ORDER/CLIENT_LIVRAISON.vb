' Persistent XPO entity for one address and contact record. It belongs to a CLIENT through
' cli_code and can be referenced by many DOCENTETE documents through the DOCENTETEs collection.
' Each field goes through SetPropertyValue, so the session tracks every change. Unlike several
' sibling entities, it stamps no user or dates on creation or save.
Imports DevExpress.Xpo

Namespace ORDER
''' <summary>
''' XPBaseObject brings no key of its own, so the class declares one, clv_code. XPO maps the class
''' to a table of the same name.
''' </summary>
Public Class CLIENT_LIVRAISON
    Inherits XPBaseObject

    ''' <summary>
    ''' The session passed in, whether a Session or a UnitOfWork, owns the instance, and all loading
    ''' and saving go through it.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' AfterConstruction runs only when a new instance is created in code, not when a row is
    ''' loaded, so any defaults added here apply to new records only.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
    End Sub

    Private fclv_code As Integer
    ''' <summary>
    ''' KeyAttribute(True) makes XPO generate the integer key on the first save, so new records
    ''' leave clv_code at 0 until they are committed.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute(True)>
    Public Property clv_code() As Integer
        Get
            Return fclv_code
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue stores the value and raises change notification only when the new
            ' value differs from the current field value.
            SetPropertyValue("clv_code", fclv_code, value)
        End Set
    End Property
    '/////////////////
    Private fcli_code As CLIENT
    ''' <summary>
    ''' The association name must match the one on the collection side in CLIENT. Together the two
    ''' ends form a one-to-many link that XPO keeps in step in memory.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("CLIENT_LIVRAISONReferencesCLIENT")>
    Public Property cli_code() As CLIENT
        Get
            Return fcli_code
        End Get
        Set(ByVal value As CLIENT)
            SetPropertyValue("cli_code", fcli_code, value)
        End Set
    End Property
    '/////////////////
    Private fclv_raisonSociale As String
    ''' <summary>
    ''' SizeAttribute(50) sets the width of the column XPO creates or expects for this field.
    ''' </summary>
    <SizeAttribute(50)>
    Public Property clv_raisonSociale() As String
        Get
            Return fclv_raisonSociale
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_raisonSociale", fclv_raisonSociale, value)
        End Set
    End Property
    '/////////////////
    Private fclv_adresse1 As String
    <SizeAttribute(50)>
    Public Property clv_adresse1() As String
        Get
            Return fclv_adresse1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_adresse1", fclv_adresse1, value)
        End Set
    End Property
    '/////////////////
    Private fclv_adresse2 As String
    <SizeAttribute(50)>
    Public Property clv_adresse2() As String
        Get
            Return fclv_adresse2
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_adresse2", fclv_adresse2, value)
        End Set
    End Property
    '/////////////////
    Private fclv_adresse3 As String
    <SizeAttribute(50)>
    Public Property clv_adresse3() As String
        Get
            Return fclv_adresse3
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_adresse3", fclv_adresse3, value)
        End Set
    End Property
    '/////////////////
    Private fclv_codepostal As String
    ''' <summary>
    ''' The value is kept as text rather than a number, so leading zeros survive, and the column is
    ''' 10 characters wide.
    ''' </summary>
    <SizeAttribute(10)>
    Public Property clv_codepostal() As String
        Get
            Return fclv_codepostal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_codepostal", fclv_codepostal, value)
        End Set
    End Property
    '/////////////////
    Private fclv_ville As String
    <SizeAttribute(50)>
    Public Property clv_ville() As String
        Get
            Return fclv_ville
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_ville", fclv_ville, value)
        End Set
    End Property
    '/////////////////
    Private fclv_interlocuteur As String
    ''' <summary>
    ''' With no SizeAttribute, this column falls back to XPO's default string size rather than an
    ''' explicit width, unlike the address fields around it.
    ''' </summary>
    Public Property clv_interlocuteur() As String
        Get
            Return fclv_interlocuteur
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_interlocuteur", fclv_interlocuteur, value)
        End Set
    End Property
    '/////////////////
    Private fclv_telephone As String
    ''' <summary>
    ''' This is a 20-character text column, so formatting characters such as spaces or a leading
    ''' plus sign are stored as typed.
    ''' </summary>
    <SizeAttribute(20)>
    Public Property clv_telephone() As String
        Get
            Return fclv_telephone
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_telephone", fclv_telephone, value)
        End Set
    End Property
    '/////////////////
    Private fclv_portable As String
    <SizeAttribute(20)>
    Public Property clv_portable() As String
        Get
            Return fclv_portable
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_portable", fclv_portable, value)
        End Set
    End Property
    '/////////////////
    Private fclv_fax As String
    <SizeAttribute(20)>
    Public Property clv_fax() As String
        Get
            Return fclv_fax
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_fax", fclv_fax, value)
        End Set
    End Property
    '/////////////////
    Private fclv_email As String
    Public Property clv_email() As String
        Get
            Return fclv_email
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_email", fclv_email, value)
        End Set
    End Property
    '/////////////////
    Private fclv_commentaire As String
    ''' <summary>
    ''' SizeAttribute.Unlimited maps to an unbounded text column, so the database sets no length
    ''' limit on this field.
    ''' </summary>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property clv_commentaire() As String
        Get
            Return fclv_commentaire
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clv_commentaire", fclv_commentaire, value)
        End Set
    End Property
    '/////////////////
    Private fclv_principal As Boolean
    ''' <summary>
    ''' This is a plain Boolean with no rule in this class tying it to other records of the same
    ''' CLIENT.
    ''' </summary>
    Public Property clv_principal() As Boolean
        Get
            Return fclv_principal
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("clv_principal", fclv_principal, value)
        End Set
    End Property
    '/////////////////
    Private fclv_idWeb As Int64
    ''' <summary>
    ''' Int64 lets this field hold values beyond the Int32 range used by clv_code.
    ''' </summary>
    Public Property clv_idWeb() As Int64
        Get
            Return fclv_idWeb
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue("clv_idWeb", fclv_idWeb, value)
        End Set
    End Property
    '/////////////////
    <DevExpress.Xpo.Association("DOCENTETE-CLIENT_LIVRAISON", GetType(DOCENTETE))>
    Public ReadOnly Property DOCENTETEs() As DevExpress.Xpo.XPCollection(Of DOCENTETE)
        Get
            ' This is the collection end of the "DOCENTETE-CLIENT_LIVRAISON" association.
            ' GetCollection loads the related documents lazily on first access. Adding a DOCENTETE
            ' here sets that document's reference to this record.
            Return GetCollection(Of DOCENTETE)("DOCENTETEs")
        End Get
    End Property
    '/////////////////
End Class
End Namespace
