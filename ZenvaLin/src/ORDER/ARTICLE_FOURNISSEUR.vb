' Persists one link between an ARTICLE and a supplier: the supplier's own code, name and price for
' the article, a principal flag, EDI and packaging values, and audit stamps. Each setter goes
' through SetPropertyValue, which updates the backing field and raises the change notification
' that XPO uses to track modified objects in the session passed to the constructor. Creation
' stamps are written once when a new instance is built in code. Modification stamps are rewritten
' by the save hook, so neither pair needs to be set by the caller.
Imports DevExpress.Xpo
Namespace ORDER
    Public Class ARTICLE_FOURNISSEUR
        Inherits XPBaseObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private fcode As Integer
        ''' <summary>
        ''' Key(True) makes the database generate this value on first save, so a new instance reads
        ''' 0 until it is committed.
        ''' </summary>
        <Key(True)>
        Public Property code() As Integer
            Get
                Return fcode
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("code", fcode, value)
            End Set
        End Property

        Private fart_codeFournisseur As String
        Public Property art_codeFournisseur() As String
            Get
                Return fart_codeFournisseur
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("art_codeFournisseur", fart_codeFournisseur, value)
            End Set
        End Property

        Private fart_nomFournisseur As String
        Public Property art_nomFournisseur() As String
            Get
                Return fart_nomFournisseur
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("art_nomFournisseur", fart_nomFournisseur, value)
            End Set
        End Property

        Private fart_prixFournisseur As Decimal
        Public Property art_prixFournisseur() As Decimal
            Get
                Return fart_prixFournisseur
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("art_prixFournisseur", fart_prixFournisseur, value)
            End Set
        End Property

        Private fprincipal As Boolean
        Public Property principal() As Boolean
            Get
                Return fprincipal
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue(Of Boolean)("principal", fprincipal, value)
            End Set
        End Property
        Private fart_code As ARTICLE
        ''' <summary>
        ''' XPO pairs this reference with the collection on ARTICLE that carries the same
        ''' association name, so the name must stay identical on both sides.
        ''' </summary>
        <Size(30), Association("ARTICLE_FOURNISSEURReferencesARTICLE")>
        Public Property art_code() As ARTICLE
            Get
                Return fart_code
            End Get
            Set(ByVal value As ARTICLE)
                SetPropertyValue(Of ARTICLE)("art_code", fart_code, value)
            End Set
        End Property


        ''' <summary>
        ''' This is stored as a plain string, not an object reference, so no association ties it to
        ''' a supplier object.
        ''' </summary>
        Private fcodeFournisseur As String
        Public Property codeFournisseur() As String
            Get
                Return fcodeFournisseur
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("codeFournisseur", fcodeFournisseur, value)
            End Set
        End Property

        Private fdateCreation As DateTime
        Public Property dateCreation() As DateTime
            Get
                Return fdateCreation
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue(Of DateTime)("dateCreation", fdateCreation, value)
            End Set
        End Property


        Private fdateModif As DateTime
        Public Property dateModif() As DateTime
            Get
                Return fdateModif
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue(Of DateTime)("dateModif", fdateModif, value)
            End Set
        End Property

        Private fuserModif As String
        Public Property userModif() As String
            Get
                Return fuserModif
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("userModif", fuserModif, value)
            End Set
        End Property

        Private fuserCreation As String
        Public Property userCreation() As String
            Get
                Return fuserCreation
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("userCreation", fuserCreation, value)
            End Set
        End Property

        ''' <summary>
        ''' String properties without a Size attribute, such as these, get XPO's default column
        ''' length of 100 characters.
        ''' </summary>
        Private fEan13 As String
        Public Property Ean13() As String
            Get
                Return fEan13
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("Ean13", fEan13, value)
            End Set
        End Property

        Private fPcb As String
        Public Property Pcb() As String
            Get
                Return fPcb
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("Pcb", fPcb, value)
            End Set
        End Property

        Private fEDI_CommandePar As String
        Public Property EDI_CommandePar() As String
            Get
                Return fEDI_CommandePar
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("EDI_CommandePar", fEDI_CommandePar, value)
            End Set
        End Property

        Private fEDI_LivrePar As String
        Public Property EDI_LivrePar() As String
            Get
                Return fEDI_LivrePar
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("EDI_LivrePar", fEDI_LivrePar, value)
            End Set
        End Property

        Private fDuan14 As String
        Public Property Duan14() As String
            Get
                Return fDuan14
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("Duan14", fDuan14, value)
            End Set
        End Property


        ''' <summary>
        ''' AfterConstruction runs only for objects created in code, not for ones loaded from the
        ''' database. The creation stamps are therefore set once, and loaded rows keep their stored
        ''' values.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            dateCreation = Now()
            userCreation = Environment.UserName
        End Sub
        ''' <summary>
        ''' This runs before each save, including the first, so a newly created row also gets
        ''' modification stamps at or just after its creation time. Environment.UserName is the
        ''' login of the account running the process, not an application user.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            dateModif = Now()
            userModif = Environment.UserName
        End Sub

    End Class
End Namespace
