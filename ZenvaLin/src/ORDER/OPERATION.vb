' Defines an XPO persistent object keyed by a caller-supplied string code, holding a label, a
' decimal rate, a boolean flag, colour and ordering integers, an integer psc_code, and a reference
' to one OPERATIONGROUPE. Four read-only collections expose the ARTICLE_GAMME, OFAB_LIGNE_CHARGE,
' OFAB_LIGNE and PRODUCTION objects that point back to it through named associations. Each setter
' goes through SetPropertyValue, so the owning Session tracks edits and writes them on commit.
Imports DevExpress.Xpo

Namespace ORDER
Partial Public Class OPERATION
    Inherits XPBaseObject


    ''' <summary>
    ''' XPO uses this constructor both to create and to load the object, which then belongs to the
    ''' given session.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private fope_code As String
    ''' <summary>
    ''' The key is not generated, so a new operation needs a unique code before commit; Size 30 sets
    ''' the column width.
    ''' </summary>
    <KeyAttribute()>
    <SizeAttribute(30)>
    Public Property ope_code() As String
        Get
            Return fope_code
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue updates the backing field and raises the change notification the
            ' session relies on to track edits; the other setters follow the same pattern.
            SetPropertyValue("ope_code", fope_code, value)
        End Set
    End Property
    Private fope_libelle As String
    <SizeAttribute(50)>
    Public Property ope_libelle() As String
        Get
            Return fope_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ope_libelle", fope_libelle, value)
        End Set
    End Property
    Private fope_tauxHoraire As Decimal
    Public Property ope_tauxHoraire() As Decimal
        Get
            Return fope_tauxHoraire
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ope_tauxHoraire", fope_tauxHoraire, value)
        End Set
    End Property
    Private fope_applicationBareme As Boolean
    Public Property ope_applicationBareme() As Boolean
        Get
            Return fope_applicationBareme
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ope_applicationBareme", fope_applicationBareme, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds the related OPERATIONGROUPE object itself rather than its key; the association name
    ''' pairs this end with the collection on the group side, and XPO keeps both ends in step when
    ''' it is set.
    ''' </summary>
    Private fopg_code As OPERATIONGROUPE
    <AssociationAttribute("OPERATIONReferencesOPERATIONGROUPE")>
    Public Property opg_code() As OPERATIONGROUPE
        Get
            Return fopg_code
        End Get
        Set(ByVal value As OPERATIONGROUPE)
            SetPropertyValue("opg_code", fopg_code, value)
        End Set
    End Property
    Private fope_couleur As Integer
    Public Property ope_couleur() As Integer
        Get
            Return fope_couleur
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ope_couleur", fope_couleur, value)
        End Set
    End Property
    Private fope_ordre As Integer
    Public Property ope_ordre() As Integer
        Get
            Return fope_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ope_ordre", fope_ordre, value)
        End Set
    End Property

    Private fpsc_code As Integer
    Public Property psc_code() As Integer
        Get
            Return fpsc_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("psc_code", fpsc_code, value)
        End Set
    End Property
    ''' <summary>
    ''' GetCollection loads the ARTICLE_GAMME objects whose reference points to this operation; the
    ''' association name must match the one on that reference, as for the three collections below.
    ''' </summary>
    <AssociationAttribute("ARTICLE_GAMMEReferencesOPERATION", GetType(ARTICLE_GAMME))>
    Public ReadOnly Property ARTICLE_GAMMEs() As XPCollection(Of ARTICLE_GAMME)
        Get
            Return GetCollection(Of ARTICLE_GAMME)("ARTICLE_GAMMEs")
        End Get
    End Property

    <AssociationAttribute("OFAB_LIGNE_CHARGEReferencesOPERATION", GetType(OFAB_LIGNE_CHARGE))>
    Public ReadOnly Property OFAB_LIGNE_CHARGEs() As XPCollection(Of OFAB_LIGNE_CHARGE)
        Get
            Return GetCollection(Of OFAB_LIGNE_CHARGE)("OFAB_LIGNE_CHARGEs")
        End Get
    End Property

    <AssociationAttribute("OFAB_LIGNEReferencesOPERATION", GetType(OFAB_LIGNE))>
    Public ReadOnly Property OFAB_LIGNEs() As XPCollection(Of OFAB_LIGNE)
        Get
            Return GetCollection(Of OFAB_LIGNE)("OFAB_LIGNEs")
        End Get
    End Property

    <AssociationAttribute("PRODUCTIONReferencesOPERATION", GetType(PRODUCTION))>
    Public ReadOnly Property PRODUCTIONs() As XPCollection(Of PRODUCTION)
        Get
            Return GetCollection(Of PRODUCTION)("PRODUCTIONs")
        End Get
    End Property


End Class
End Namespace
