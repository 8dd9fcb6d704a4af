' Stores one delivery day of a client, identified by week number and weekday number, with a day
' label and a week type. verifDateLivFournisseur filters these rows by clj_numSemaine and compares
' clj_numJour with the date's weekday. verifDateEnvoiFournisseur finds a row by client, week and
' weekday and takes its ts_code to look up the sending limits.
Imports DevExpress.Xpo

Namespace ORDER
Partial Public Class CLIENT_JOUR_LIVRAISON : Inherits XPBaseObject

    Dim fclj_code As Integer
    ''' <summary>
    ''' Key(True) has XPO generate the value when a new row is saved, so code should not assign it.
    ''' </summary>
    <Key(True)>
    Public Property clj_code() As Integer
        Get
            Return fclj_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("clj_code", fclj_code, value)
        End Set
    End Property

    Dim fcli_code As CLIENT
    <Association("CLIENT_JOUR_LIVRAISONReferencesCLIENT")>
    Public Property cli_code() As CLIENT
        Get
            Return fcli_code
        End Get
        Set(ByVal value As CLIENT)
            SetPropertyValue(Of CLIENT)("cli_code", fcli_code, value)
        End Set
    End Property

    Dim fclj_numSemaine As Integer
    Public Property clj_numSemaine() As Integer
        Get
            Return fclj_numSemaine
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("clj_numSemaine", fclj_numSemaine, value)
        End Set
    End Property

    Dim fclj_numJour As Integer
    ''' <summary>
    ''' The callers compare this with DateTime.DayOfWeek, so it must use Sunday 0 through Saturday
    ''' 6; a Wednesday is 3.
    ''' </summary>
    Public Property clj_numJour() As Integer
        Get
            Return fclj_numJour
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("clj_numJour", fclj_numJour, value)
        End Set
    End Property

    Dim fclj_jour As String
    <Size(50)>
    Public Property clj_jour() As String
        Get
            Return fclj_jour
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("clj_jour", fclj_jour, value)
        End Set
    End Property

    Dim fts_code As SEMAINE_TYPE
    <Association("CLIENT_JOUR_LIVRAISONReferencesSEMAINE_TYPE")>
    Public Property ts_code() As SEMAINE_TYPE
        Get
            Return fts_code
        End Get
        Set(ByVal value As SEMAINE_TYPE)
            SetPropertyValue(Of SEMAINE_TYPE)("ts_code", fts_code, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
End Namespace
