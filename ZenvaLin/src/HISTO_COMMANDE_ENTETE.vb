''' <summary>
''' Maps the HISTO_COMMANDE_ENTETE table as a lightweight XPO object whose integer key hie_code is
''' generated by the database, with a date and two user strings as plain columns. Each setter
''' ignores an assignment of the value already held; otherwise it reports the old and new value
''' through OnChanged before storing it, which is how the owning session learns the object needs
''' saving. Two one-to-many associations expose the related HISTO_COMMANDE_LIGNE and
''' ZTMP_HISTO_COMPARE rows. The nested PropertyNames and Fields classes give the column names as
''' text and as criteria operands for building queries.
''' </summary>
<DevExpress.Xpo.Persistent("HISTO_COMMANDE_ENTETE")>
Public Class HISTO_COMMANDE_ENTETE
    Inherits DevExpress.Xpo.XPLiteObject

    ''' <summary>
    ''' Without a session argument, XPO attaches the object to its default session.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Private _hie_code As Integer
    ''' <summary>
    ''' Key(True) makes the database generate hie_code on insert, so a new object holds 0 until its
    ''' first commit.
    ''' </summary>
    <DevExpress.Xpo.Key(True)>
    <DevExpress.Xpo.Persistent("hie_code")>
    Public Property hie_code() As Integer
        Get
            Return _hie_code
        End Get
        Set(ByVal value As Integer)
            If _hie_code = value Then
                Return
            End If
            Dim changedPropertyName As String = "hie_code"
            OnChanged(changedPropertyName, _hie_code, value)
            _hie_code = value
        End Set
    End Property

    Private _hie_date As Date
    <DevExpress.Xpo.Persistent("hie_date")>
    Public Property hie_date() As Date
        Get
            Return _hie_date
        End Get
        Set(ByVal value As Date)
            If _hie_date = value Then
                Return
            End If
            Dim changedPropertyName As String = "hie_date"
            OnChanged(changedPropertyName, _hie_date, value)
            _hie_date = value
        End Set
    End Property

    Private _hie_user As String
    <DevExpress.Xpo.Persistent("hie_user")>
    Public Property hie_user() As String
        Get
            Return _hie_user
        End Get
        Set(ByVal value As String)
            ' VB string equality treats Nothing and an empty string as equal, so assigning "" to
            ' an unset hie_user returns here without marking the object changed.
            If _hie_user = value Then
                Return
            End If
            Dim changedPropertyName As String = "hie_user"
            OnChanged(changedPropertyName, _hie_user, value)
            _hie_user = value
        End Set
    End Property


    Private _hie_utilisateur As String
    <DevExpress.Xpo.Persistent("hie_utilisateur")>
    Public Property hie_utilisateur() As String
        Get
            Return _hie_utilisateur
        End Get
        Set(ByVal value As String)
            If _hie_utilisateur = value Then
                Return
            End If
            Dim changedPropertyName As String = "hie_utilisateur"
            OnChanged(changedPropertyName, _hie_utilisateur, value)
            _hie_utilisateur = value
        End Set
    End Property

    ''' <summary>
    ''' XPO requires this association name to match the one declared on the HISTO_COMMANDE_LIGNE
    ''' side, and the string given to GetCollection to match this property's name, or the relation
    ''' cannot be resolved.
    ''' </summary>
    <DevExpress.Xpo.Association("HISTO_COMMANDE_LIGNEHISTO_COMMANDE_ENTETE", GetType(HISTO_COMMANDE_LIGNE))>
    Public ReadOnly Property HISTO_COMMANDE_LIGNEs() As DevExpress.Xpo.XPCollection(Of HISTO_COMMANDE_LIGNE)
        Get
            Return GetCollection(Of HISTO_COMMANDE_LIGNE)("HISTO_COMMANDE_LIGNEs")
        End Get
    End Property

    <DevExpress.Xpo.Association("ZTMP_HISTO_COMPAREHISTO_COMMANDE_ENTETE", GetType(ZTMP_HISTO_COMPARE))>
    Public ReadOnly Property ZTMP_HISTO_COMPAREs() As DevExpress.Xpo.XPCollection(Of ZTMP_HISTO_COMPARE)
        Get
            Return GetCollection(Of ZTMP_HISTO_COMPARE)("ZTMP_HISTO_COMPAREs")
        End Get
    End Property

    Public Class PropertyNames
        Public Const hie_code As String = "hie_code"
        Public Const hie_date As String = "hie_date"
        Public Const hie_user As String = "hie_user"
        Public Const hie_utilisateur As String = "hie_utilisateur"
    End Class

    Public Class Fields
        ''' <summary>
        ''' Each access builds a new OperandProperty, so results can be combined into criteria
        ''' without sharing state.
        ''' </summary>
        Public Shared ReadOnly Property hie_code As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("hie_code")
            End Get
        End Property
        Public Shared ReadOnly Property hie_date As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("hie_date")
            End Get
        End Property
        Public Shared ReadOnly Property hie_user As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("hie_user")
            End Get
        End Property
        Public Shared ReadOnly Property hie_utilisateur As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("hie_utilisateur")
            End Get
        End Property
    End Class

End Class
