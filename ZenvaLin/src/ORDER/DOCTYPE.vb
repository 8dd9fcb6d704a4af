Imports DevExpress.Xpo

Namespace ORDER
''' <summary>
''' Document type with its automatic-numbering settings; the per-site numbering rows hang off it
''' through SITE_NUMAUTOs.
''' </summary>
Public Class DOCTYPE
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' Place here your initialization code.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fdot_code As Integer
    Private fdot_titre As String
    Private fdot_numAutoPrefixe As String
    Private fdot_numAutoFormatDate As String
    Private fdot_numAutoNbreCaract As Integer

    <Key> Public Property dot_code As Integer
        Get
            Return fdot_code
        End Get
        Set(ByVal value As Integer)
            ' The name passed must equal the property name, since XPO reports the change under
            ' that member.
            SetPropertyValue(Of Integer)("dot_code", fdot_code, value)
        End Set
    End Property

    <Size(50)> Public Property dot_titre As String
        Get
            Return fdot_titre
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("dot_titre", fdot_titre, value)
        End Set
    End Property

    ''5 caracteres (ex: "FACT/", BL#, TICKET)
    <Size(50)> Public Property dot_numAutoPrefixe As String
        Get
            Return fdot_numAutoPrefixe
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("dot_numAutoPrefixe", fdot_numAutoPrefixe, value)
        End Set
    End Property

    ''caracteres =dd/mm/yy (ex: 01/11/18)
    <Size(50)> Public Property dot_numAutoFormatDate As String
        Get
            Return fdot_numAutoFormatDate
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("dot_numAutoFormatDate", fdot_numAutoFormatDate, value)
        End Set
    End Property

    ''On[<NUMERO DE SITE>]N[Numéro] ou
    ''AC[<Code Catégorie Article>]N[Numéro]
    ''TY[<Code Type de Document>]N[Numéro] ou O[<NUMERO DE SITE>]TY[<Code Type de Document>]N[Numéro]
    ''Y[<Code Exercice>]N[Numéro] ou O[<NUMERO DE SITE>]Y[<Code Exercice>]N[Numéro]
    ''M[<Code Période>]N[Numéro] ou O[<NUMERO DE SITE>]M[<Code Période>]N[Numéro]
    ''W[<Code Magasin>]N[Numéro] ou O[<NUMERO DE SITE>]W[<Code Magasin>]N[Numéro]
    ''D[<Date Système>]N[Numéro] ou O[<NUMERO DE SITE>]D[<Date Système>]N[Numéro]
    ''U[<Code Commercial>]N[Numéro] ou O[<NUMERO DE SITE>]U[<Code Commercial>]N[Numéro]

    ''sur 2 et/ou 3 et/ou 4 caracteres 
    Public Property dot_numAutoNbreCaract As Integer
        Get
            Return fdot_numAutoNbreCaract
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("dot_numAutoNbreCaract", fdot_numAutoNbreCaract, value)
        End Set
    End Property

    ''' <summary>
    ''' This association name must be identical on the SITE_NUMAUTO side, otherwise XPO cannot pair
    ''' the two ends.
    ''' </summary>
    <Association("SITE_NUMAUTOReferencesDOCTYPE", GetType(SITE_NUMAUTO))>
    Public ReadOnly Property SITE_NUMAUTOs As XPCollection(Of SITE_NUMAUTO)
        Get
            ' This string must equal the property name, because XPO finds the collection by member
            ' name.
            Return GetCollection(Of SITE_NUMAUTO)("SITE_NUMAUTOs")
        End Get
    End Property


End Class
End Namespace
