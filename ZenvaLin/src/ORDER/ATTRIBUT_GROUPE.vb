' Persists a named group of attribute options, with a second name, an optional web identifier, a
' type code and a modification date. It is the parent of ATTRIBUT_GROUPE_DETAIL rows and is also
' linked to ARTICLE, both through association-backed collections. atg_dateModif is written at
' construction and again before every save, so a stored row carries the time of its last save.
Imports DevExpress.Xpo
Namespace ORDER
    Public Class ATTRIBUT_GROUPE
        Inherits XPBaseObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private fatg_code As Integer
        <Key(True)>
        Public Property atg_code() As Integer
            Get
                Return fatg_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("atg_code", fatg_code, value)
            End Set
        End Property

        Private fatg_nom As String
        Public Property atg_nom() As String
            Get
                Return fatg_nom
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("atg_nom", fatg_nom, value)
            End Set
        End Property

        Private fatg_nom2 As String
        Public Property atg_nom2() As String
            Get
                Return fatg_nom2
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("atg_nom2", fatg_nom2, value)
            End Set
        End Property

        ''' <summary>
        ''' This is nullable: Nothing means no web identifier is recorded, which a plain Long could
        ''' not express because it defaults to 0.
        ''' </summary>
        Private fatg_idWeb As Long?
        Public Property atg_idWeb() As Long?
            Get
                Return fatg_idWeb
            End Get
            Set(ByVal value As Long?)
                SetPropertyValue(Of Long?)("atg_idWeb", fatg_idWeb, value)
            End Set
        End Property


        Private fatg_dateModif As DateTime
        Public Property atg_dateModif() As DateTime
            Get
                Return fatg_dateModif
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue(Of DateTime)("atg_dateModif", fatg_dateModif, value)
            End Set
        End Property


        Private fatg_type As Integer
        Public Property atg_type() As Integer
            Get
                Return fatg_type
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("atg_type", fatg_type, value)
            End Set
        End Property

        ''' <summary>
        ''' Each collection's association name must match the reference property declared on the
        ''' other class, and GetCollection loads the related objects when the property is read.
        ''' </summary>
        <Association("ARTICLE_ReferencesATTRIBUT_GROUPE", GetType(ARTICLE))>
        Public ReadOnly Property ARTICLEs() As XPCollection(Of ARTICLE)
            Get
                Return GetCollection(Of ARTICLE)("ARTICLEs")
            End Get
        End Property

        <Association("ATTRIBUT_GROUPE_DETAIL_ReferencesATTRIBUT_GROUPE", GetType(ATTRIBUT_GROUPE_DETAIL))>
        Public ReadOnly Property ATTRIBUT_GROUPE_DETAILs() As XPCollection(Of ATTRIBUT_GROUPE_DETAIL)
            Get
                Return GetCollection(Of ATTRIBUT_GROUPE_DETAIL)("ATTRIBUT_GROUPE_DETAILs")
            End Get
        End Property

        ''' <summary>
        ''' Setting the date here as well gives a new, unsaved instance a value before its first
        ''' save; Now() returns local time.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            atg_dateModif = Now()

        End Sub
        Protected Overrides Sub OnSaving()
            atg_dateModif = Now()

        End Sub

    End Class
End Namespace
