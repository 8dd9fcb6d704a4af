' Records an anomaly against an OFAB: a date, an ANOMALIE reference, a Decimal time and a comment
' of unlimited length. Both references are XPO association ends, so each record also appears in
' OFAB.OFAB_ANOMALIEs and in the matching collection on the ANOMALIE side.
Imports DevExpress.Xpo

Namespace ORDER
Public Class OFAB_ANOMALIE
    Inherits XPBaseObject

    Private fofa_code As Integer
    Private fofa_date As Date
    Private fano_code As ANOMALIE
    Private fofa_temps As Decimal
    Private fofa_commentaire As String
    Private fof_code As OFAB

    ''' <summary>
    ''' Key() without True means ofa_code is not generated, so the caller must give each record a
    ''' unique number before it is saved.
    ''' </summary>
    <Key()>
    Public Property ofa_code() As Integer
        Get
            Return fofa_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ofa_code", fofa_code, value)
        End Set
    End Property

    Public Property ofa_date() As Date
        Get
            Return fofa_date
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ofa_date", fofa_date, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(30) applies to the column that stores the ANOMALIE key. The association name must match
    ''' the one used on the ANOMALIE side.
    ''' </summary>
    <Size(30)>
    <Association("OFAB_ANOMALIEReferencesANOMALIE")>
    Public Property ano_code() As ANOMALIE
        Get
            Return fano_code
        End Get
        Set(ByVal value As ANOMALIE)
            SetPropertyValue(Of ANOMALIE)("ano_code", fano_code, value)
        End Set
    End Property

    Public Property ofa_temps() As Decimal
        Get
            Return fofa_temps
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ofa_temps", fofa_temps, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps to a large text column, so XPO puts no length cap on the comment.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property ofa_commentaire() As String
        Get
            Return fofa_commentaire
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ofa_commentaire", fofa_commentaire, value)
        End Set
    End Property

    ''' <summary>
    ''' The association name matches OFAB.OFAB_ANOMALIEs, so setting this reference is what places
    ''' the record in that OFAB's collection.
    ''' </summary>
    <Size(30)>
    <Association("OFAB_ANOMALIEReferencesOFAB")>
    Public Property of_code() As OFAB
        Get
            Return fof_code
        End Get
        Set(ByVal value As OFAB)
            SetPropertyValue(Of OFAB)("of_code", fof_code, value)
        End Set
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez placer ici le code d'initialisation
    End Sub

End Class
End Namespace
