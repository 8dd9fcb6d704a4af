' Persists a unit of measure for articles, with a type string, a label and a packing coefficient,
' and exposes the articles that use it. It derives from XPLiteObject, XPO's lightweight persistent
' base, and still tracks changes through SetPropertyValue.
Imports DevExpress.Xpo
Namespace ORDER

    Public Class ARTICLE_UNITE
        Inherits XPLiteObject
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private faru_code As Integer
        <Key(True)>
        Public Property aru_code() As Integer
            Get
                Return faru_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("aru_code", faru_code, value)
            End Set
        End Property

        Private fart_type As String
        ''' <summary>
        ''' Size(50) caps both text columns at 50 characters.
        ''' </summary>
        <Size(50)>
        Public Property art_type() As String
            Get
                Return fart_type
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("art_type", fart_type, value)
            End Set
        End Property

        Private faru_libelle As String
        <Size(50)>
        Public Property aru_libelle() As String
            Get
                Return faru_libelle
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("aru_libelle", faru_libelle, value)
            End Set
        End Property

        Private faru_coeffBarquettage As Decimal
        Public Property aru_coeffBarquettage() As Decimal
            Get
                Return faru_coeffBarquettage
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("aru_coeffBarquettage", faru_coeffBarquettage, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the one-to-many side of the link. ARTICLE must declare a reference property with
        ''' the same association name, and GetCollection loads the articles whose reference points
        ''' at this unit.
        ''' </summary>
        <Association("ARTICLE_ReferencesARTICLE_UNITE", GetType(ARTICLE))>
        Public ReadOnly Property ARTICLEs() As XPCollection(Of ARTICLE)
            Get
                Return GetCollection(Of ARTICLE)("ARTICLEs")
            End Get
        End Property
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class
End Namespace
