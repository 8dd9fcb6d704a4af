' Persists one time-load line attached to an OFAB order and an OPERATION. It stores planned and
' produced time, start and end dates, an ordering value, and a year and a week. Three read-only
' properties derive values from it. LabelGant and DescriptionGant read through the of_code
' reference, so they need it set. ofc_pourcentage relates produced time to planned time.
Imports DevExpress.Xpo

Namespace ORDER
Public Class OFAB_LIGNE_CHARGE
    Inherits XPBaseObject

#Region " Champs "
    Private fofc_code As Integer
    ''' <summary>
    ''' ofc_codeParent and ofl_code are plain integers, not XPO references, so no association or
    ''' integrity check ties them to other records.
    ''' </summary>
    Private fofc_codeParent As Integer
    Private fofl_code As Integer
    Private fof_code As OFAB
    Private fofl_libelle As String
    Private fope_code As OPERATION
    ''' <summary>
    ''' ofc_temps is the divisor in ofc_pourcentage, and ofc_tempsProd is the dividend.
    ''' </summary>
    Private fofc_temps As Decimal
    Private fofc_tempsProd As Decimal
    Private fofc_dateDeb As Date
    Private fofc_dateFin As Date
    Private fofc_ordre As Integer
    Private fofc_annee As Integer
    Private fofc_semaine As Integer
#End Region

#Region " Proprietés "
    ''' <summary>
    ''' XPO generates this key on the first save of a new object.
    ''' </summary>
    <Key(True)>
    Public Property ofc_code() As Integer
        Get
            Return fofc_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ofc_code", fofc_code, value)
        End Set
    End Property
    Public Property ofc_codeParent() As Integer
        Get
            Return fofc_codeParent
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ofc_codeParent", fofc_codeParent, value)
        End Set
    End Property
    Public Property ofl_code() As Integer
        Get
            Return fofl_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ofl_code", fofl_code, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(30)>
    <Association("OFAB_LIGNE_CHARGEReferencesOFAB")>
    Public Property of_code() As OFAB
        Get
            Return fof_code
        End Get
        Set(ByVal value As OFAB)
            SetPropertyValue(Of OFAB)("of_code", fof_code, value)
        End Set
    End Property
    Public Property ofl_libelle() As String
        Get
            Return fofl_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ofl_libelle", fofl_libelle, value)
        End Set
    End Property
    <DevExpress.Xpo.Size(30)>
    <Association("OFAB_LIGNE_CHARGEReferencesOPERATION")>
    Public Property ope_code() As OPERATION
        Get
            Return fope_code
        End Get
        Set(ByVal value As OPERATION)
            SetPropertyValue(Of OPERATION)("ope_code", fope_code, value)
        End Set
    End Property

    Public Property ofc_temps() As Decimal
        Get
            Return fofc_temps
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ofc_temps", fofc_temps, value)
        End Set
    End Property

    Public Property ofc_tempsProd() As Decimal
        Get
            Return fofc_tempsProd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ofc_tempsProd", fofc_tempsProd, value)
        End Set
    End Property

    Public Property ofc_dateDeb() As Date
        Get
            Return fofc_dateDeb
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ofc_dateDeb", fofc_dateDeb, value)
        End Set
    End Property
    Public Property ofc_dateFin() As Date
        Get
            Return fofc_dateFin
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ofc_dateFin", fofc_dateFin, value)
        End Set
    End Property
    Public Property ofc_ordre() As Integer
        Get
            Return fofc_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ofc_ordre", fofc_ordre, value)
        End Set
    End Property
    Public Property ofc_annee() As Integer
        Get
            Return fofc_annee
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ofc_annee", fofc_annee, value)
        End Set
    End Property
    Public Property ofc_semaine() As Integer
        Get
            Return fofc_semaine
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ofc_semaine", fofc_semaine, value)
        End Set
    End Property
#End Region

#Region " Methodes "
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' This only calls the base. Unlike the other persistent classes here, it sets no audit stamps
    ''' or defaults, so every field starts at its type default.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    ''' <summary>
    ''' This requires of_code to be set; an order without client leaves the name empty. For order
    ''' OF12, client Dupont and 7.5 hours, it gives "OF12 - Dupont - 7.50 H". The n format follows the current culture, so under
    ''' French settings the value shows as 7,50.
    ''' </summary>
    Public ReadOnly Property LabelGant As String
        Get
            ' Because of the ?. operator, a missing client yields an empty middle segment, and
            ' both separators remain, for example "OF12 -  - 7.50 H".
            Return $"{of_code.of_code} - {of_code.cli_code?.cli_facintitule} - {ofc_temps:n} H"
        End Get
    End Property

    Public ReadOnly Property DescriptionGant As String
        Get
            ' This returns the order comment as it is, which may be Nothing.
            Return of_code.of_commentaire
        End Get
    End Property

    ''' <summary>
    ''' The result is a fraction, not a value times 100. For example, a planned time of 8 with a
    ''' produced time of 6 gives 0.75. Produced time above planned time gives values over 1.
    ''' </summary>
    Public ReadOnly Property ofc_pourcentage As Decimal
        Get
            Dim res As Decimal
            ' This guard returns 0 for a planned time of zero; dividing a Decimal by zero would
            ' otherwise throw a DivideByZeroException.
            If ofc_temps = 0 Then
                res = 0
            Else
                res = ofc_tempsProd / ofc_temps
            End If
            Return res
        End Get
    End Property


#End Region
End Class
End Namespace
