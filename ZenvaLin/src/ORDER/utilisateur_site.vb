' Maps the UTILISATEUR_SITE table, one row per user and site pair, with active and principal
' flags. Its two references carry the association names used by UTILISATEUR.UTILISATEUR_SITEs and
' by the site side, and its setters call OnChanged directly instead of SetPropertyValue.
' PropertyNames and Fields supply constant names and criteria operands for the scalar columns.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace ORDER
<Persistent("UTILISATEUR_SITE")>
Public Class UTILISATEUR_SITE
    Inherits DevExpress.Xpo.XPLiteObject


    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _usi_code As Integer
    <Persistent("usi_code"), Key(True)>
    Public Property usi_code() As Integer
        Get
            Return _usi_code
        End Get
        Set(ByVal value As Integer)
            ' Returning early on an equal value keeps an unchanged assignment from raising
            ' OnChanged and marking the object modified.
            If _usi_code = value Then
                Exit Property
            End If
            ' OnChanged receives the old value, read through the getter before the field is
            ' overwritten, so the order of these two lines matters.
            OnChanged("usi_code", usi_code, value)
            _usi_code = value
        End Set
    End Property

    Private _usi_actif As Boolean
    <Persistent("usi_actif")>
    Public Property usi_actif() As Boolean
        Get
            Return _usi_actif
        End Get
        Set(ByVal value As Boolean)
            If _usi_actif = value Then
                Exit Property
            End If
            OnChanged("usi_actif", usi_actif, value)
            _usi_actif = value
        End Set
    End Property

    Private _usi_principal As Boolean
    <Persistent("usi_principal")>
    Public Property usi_principal() As Boolean
        Get
            Return _usi_principal
        End Get
        Set(ByVal value As Boolean)
            If _usi_principal = value Then
                Exit Property
            End If
            OnChanged("usi_principal", usi_principal, value)
            _usi_principal = value
        End Set
    End Property

    Private _sit_code As SITE
    <Persistent("sit_code"), Association("UTILISATEUR_SITESITE")>
    Public Property sit_code() As SITE
        Get
            Return _sit_code
        End Get
        Set(ByVal value As SITE)
            ' References are compared with Is, so only assigning the same instance is skipped; a
            ' different object with the same key still counts as a change.
            If _sit_code Is value Then
                Exit Property
            End If
            OnChanged("sit_code", sit_code, value)
            _sit_code = value
        End Set
    End Property


    Private _CodeUtilisateur As UTILISATEUR
    <Persistent("CodeUtilisateur"), Association("UTILISATEUR_SITEUTILISATEUR")>
    Public Property CodeUtilisateur() As UTILISATEUR
        Get
            Return _CodeUtilisateur
        End Get
        Set(ByVal value As UTILISATEUR)
            If _CodeUtilisateur Is value Then
                Exit Property
            End If
            OnChanged("CodeUtilisateur", CodeUtilisateur, value)
            _CodeUtilisateur = value
        End Set
    End Property


    ''' <summary>
    ''' Only the three scalar columns appear here; queries on sit_code or CodeUtilisateur use
    ''' literal strings, as UTILISATEUR does.
    ''' </summary>
    Public Class PropertyNames
        Public Const usi_code As String = "usi_code"
        Public Const usi_actif As String = "usi_actif"
        Public Const usi_principal As String = "usi_principal"
    End Class

    Public Class Fields
        ''' <summary>
        ''' Each getter returns a new OperandProperty on every call, so instances can be combined
        ''' into criteria without sharing state.
        ''' </summary>
        Public Shared ReadOnly Property usi_code() As OperandProperty
            Get
                Return New OperandProperty("usi_code")
            End Get
        End Property
        Public Shared ReadOnly Property usi_actif() As OperandProperty
            Get
                Return New OperandProperty("usi_actif")
            End Get
        End Property
        Public Shared ReadOnly Property usi_principal() As OperandProperty
            Get
                Return New OperandProperty("usi_principal")
            End Get
        End Property
    End Class

End Class
End Namespace
