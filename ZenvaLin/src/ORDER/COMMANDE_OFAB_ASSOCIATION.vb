' Persistent XPO link record joining one DOCLIGNE to one OFAB, each through its own association.
' Pairings between lines and OFAB records are stored as rows of this class, and each end sees its
' links through its association collection.
Imports DevExpress.Xpo

Namespace ORDER
Public Class COMMANDE_OFAB_ASSOCIATION
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
    End Sub

    Private fcoa_code As Integer
    ''' <summary>
    ''' KeyAttribute with no argument does not auto-generate the key. The caller must assign a
    ''' unique coa_code before saving, or the insert collides with an existing key.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute>
    Public Property coa_code() As Integer
        Get
            Return fcoa_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("coa_code", fcoa_code, value)
        End Set
    End Property
    '/////////////////
    Private fdol_code As DOCLIGNE
    ''' <summary>
    ''' This reference pairs with the collection named "COMMANDE_OFAB_ASSOCIATIONReferencesDOCLIGNE"
    ''' on DOCLIGNE, and assigning it also updates that collection in memory.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("COMMANDE_OFAB_ASSOCIATIONReferencesDOCLIGNE")>
    Public Property dol_code() As DOCLIGNE
        Get
            Return fdol_code
        End Get
        Set(ByVal value As DOCLIGNE)
            SetPropertyValue("dol_code", fdol_code, value)
        End Set
    End Property
    '/////////////////
    Private fof_code As OFAB
    <DevExpress.Xpo.AssociationAttribute("COMMANDE_OFAB_ASSOCIATIONReferencesOFAB"), SizeAttribute(30)>
    Public Property of_code() As OFAB
        Get
            Return fof_code
        End Get
        Set(ByVal value As OFAB)
            SetPropertyValue("of_code", fof_code, value)
        End Set
    End Property
    '/////////////////
End Class
End Namespace
