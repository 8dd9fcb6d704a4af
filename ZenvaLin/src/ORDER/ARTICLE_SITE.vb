' Persists the assignment of an ARTICLE to a site, with a principal flag. The site is held as a
' bare integer in codeSite rather than an object reference, so no association links it to a site
' object.
Imports DevExpress.Xpo
Namespace ORDER
    Public Class ARTICLE_SITE
        Inherits XPBaseObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private fcode As Integer
        <Key(True)>
        Public Property code() As Integer
            Get
                Return fcode
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("code", fcode, value)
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
        ''' This is paired by association name with the collection on ARTICLE, so renaming either
        ''' side breaks the link.
        ''' </summary>
        <Size(30), Association("ARTICLE_SITEReferencesARTICLE")>
        Public Property art_code() As ARTICLE
            Get
                Return fart_code
            End Get
            Set(ByVal value As ARTICLE)
                SetPropertyValue(Of ARTICLE)("art_code", fart_code, value)
            End Set
        End Property


        Private fcodeSite As Integer
        Public Property codeSite() As Integer
            Get
                Return fcodeSite
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("codeSite", fcodeSite, value)
            End Set
        End Property

        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()

        End Sub
        ''' <summary>
        ''' This override has an empty body, so unlike ARTICLE_FOURNISSEUR no audit fields are
        ''' stamped when this object is saved.
        ''' </summary>
        Protected Overrides Sub OnSaving()

        End Sub

    End Class
End Namespace
