' Persists a VAT rate with its label, account, tax code, rate, alcohol flag and accounting
' category type, and stamps who created and last saved it. AfterConstruction runs only for objects
' created in code, not for ones loaded from the database, so the creation user and date are set
' once. OnSaving then rewrites the user and modification date on each save. The tyc_code reference
' and the three collections link the rate to accounting categories, their display variant and
' document lines through named associations.
Imports DevExpress.Xpo
Namespace ORDER
Public Class TVA
    Inherits DevExpress.Xpo.XPBaseObject

    Dim ftva_code As Integer
    <Key(True)>
    Public Property tva_code() As Integer
        Get
            Return ftva_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("tva_code", ftva_code, value)
        End Set
    End Property

    Dim ftva_libelle As String
    Public Property tva_libelle() As String
        Get
            Return ftva_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tva_libelle", ftva_libelle, value)
        End Set
    End Property

    Dim ftva_compte As String
    Public Property tva_compte() As String
        Get
            Return ftva_compte
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tva_compte", ftva_compte, value)
        End Set
    End Property

    Dim ftyc_code As TYPE_CATEGORIE_COMPTABLE
    ''' <summary>
    ''' Despite its name, tyc_code holds a TYPE_CATEGORIE_COMPTABLE object; its association name
    ''' matches TYPE_CATEGORIE_COMPTABLE.TVAs, so assigning it also places this rate in that type's
    ''' TVAs collection.
    ''' </summary>
    <Association("TVAReferencesTYPE_CATEGORIE_COMPTABLE")>
    Public Property tyc_code() As TYPE_CATEGORIE_COMPTABLE
        Get
            Return ftyc_code
        End Get
        Set(ByVal value As TYPE_CATEGORIE_COMPTABLE)
            SetPropertyValue("tyc_code", ftyc_code, value)
        End Set
    End Property

    Dim ftva_taux As Decimal
    ''' <summary>
    ''' tva_taux is a Decimal, which avoids binary rounding on rates; nothing here limits its range.
    ''' </summary>
    Public Property tva_taux() As Decimal
        Get
            Return ftva_taux
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("tva_taux", ftva_taux, value)
        End Set
    End Property

    Dim ftva_codeTaxe As String
    Public Property tva_codeTaxe() As String
        Get
            Return ftva_codeTaxe
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tva_codeTaxe", ftva_codeTaxe, value)
        End Set
    End Property

    Dim ftva_user As String
    Public Property tva_user() As String
        Get
            Return ftva_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tva_user", ftva_user, value)
        End Set
    End Property

    Dim ftva_dateCreation As Date
    Public Property tva_dateCreation() As Date
        Get
            Return ftva_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("tva_dateCreation", ftva_dateCreation, value)
        End Set
    End Property

    Dim ftva_dateModif As Date
    Public Property tva_dateModif() As Date
        Get
            Return ftva_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("tva_dateModif", ftva_dateModif, value)
        End Set
    End Property

    Dim ftva_Alcool As Boolean
    Public Property tva_Alcool() As Boolean
        Get
            Return ftva_Alcool
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("tva_Alcool", ftva_Alcool, value)
        End Set
    End Property

    ''' <summary>
    ''' Each collection is loaded from the session the first time its getter runs.
    ''' </summary>
    <Association("CATEGORIE_COMPTABLEReferencesTVA", GetType(CATEGORIE_COMPTABLE))>
    Public ReadOnly Property CATEGORIE_COMPTABLEs() As XPCollection(Of CATEGORIE_COMPTABLE)
        Get
            Return GetCollection(Of CATEGORIE_COMPTABLE)("CATEGORIE_COMPTABLEs")
        End Get
    End Property

    <Association("CATEGORIE_COMPTABLE_VISUReferencesTVA", GetType(CATEGORIE_COMPTABLE_VISU))>
    Public ReadOnly Property CATEGORIE_COMPTABLE_VISUs() As XPCollection(Of CATEGORIE_COMPTABLE_VISU)
        Get
            Return GetCollection(Of CATEGORIE_COMPTABLE_VISU)("CATEGORIE_COMPTABLE_VISUs")
        End Get
    End Property

    <Association("DOCLIGNEReferencesTVA", GetType(DOCLIGNE))>
    Public ReadOnly Property DOCLIGNEs() As XPCollection(Of DOCLIGNE)
        Get
            Return GetCollection(Of DOCLIGNE)("DOCLIGNEs")
        End Get
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        '20220815
        tva_user = Environment.UserName
        tva_dateCreation = Now
        '20220815
    End Sub

    ''' <summary>
    ''' 20230320 mise à jour date et user modif
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' The user is overwritten here on every save, so tva_user ends up naming the last account
        ' that saved the row rather than its creator; tva_dateCreation is not touched, so it keeps
        ' its first value.
        tva_user = Environment.UserName
        ' Now is local time, the same clock as the creation stamp.
        tva_dateModif = Now
    End Sub

End Class
End Namespace
