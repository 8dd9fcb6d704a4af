' Persistent XPO entity for one row of a CONDITION_MODELE. It ties the template to a
' MODE_REGLEMENT and a CONDITION_TYPE, with nbJour, leJour, solde and repartition values shaped
' like those of CLIENT_MODELE_REGLEMENT but without the client link or default flag. The class has
' no validation method of its own. The user and creation time are stamped on construction, and the
' user and modification time are rewritten on every save.
Imports DevExpress.Xpo

Namespace ORDER
Public Class CONDITION_MODELE_REGLEMENT
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
        cre_user = System.Environment.UserName
        cre_dateCreation = Now
    End Sub

    Private fcre_code As Integer
    ''' <summary>
    ''' XPO generates this key on the first save.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute(True)>
    Public Property cre_code() As Integer
        Get
            Return fcre_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cre_code", fcre_code, value)
        End Set
    End Property
    '/////////////////
    Private fcmd_code As CONDITION_MODELE
    ''' <summary>
    ''' This reference points to the owning template. Its association name matches the collection on
    ''' CONDITION_MODELE, so assigning it also updates that collection.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("CONDITION_MODELE_REGLEMENTReferencesCONDITION_MODELE")>
    Public Property cmd_code() As CONDITION_MODELE
        Get
            Return fcmd_code
        End Get
        Set(ByVal value As CONDITION_MODELE)
            SetPropertyValue("cmd_code", fcmd_code, value)
        End Set
    End Property
    '/////////////////
    Private fmre_code As MODE_REGLEMENT
    ''' <summary>
    ''' This reference pairs with a collection of the same association name on MODE_REGLEMENT.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("CONDITION_MODELE_REGLEMENTReferencesMODE_REGLEMENT")>
    Public Property mre_code() As MODE_REGLEMENT
        Get
            Return fmre_code
        End Get
        Set(ByVal value As MODE_REGLEMENT)
            SetPropertyValue("mre_code", fmre_code, value)
        End Set
    End Property
    '/////////////////
    Private fcte_code As CONDITION_TYPE
    ''' <summary>
    ''' This reference pairs with CONDITION_TYPE.CONDITION_MODELE_REGLEMENTs, and the column stores
    ''' that type's string key.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("CONDITION_MODELE_REGLEMENTReferencesCONDITION_TYPE")>
    Public Property cte_code() As CONDITION_TYPE
        Get
            Return fcte_code
        End Get
        Set(ByVal value As CONDITION_TYPE)
            SetPropertyValue("cte_code", fcte_code, value)
        End Set
    End Property
    '/////////////////
    Private fcre_nbJour As Integer
    Public Property cre_nbJour() As Integer
        Get
            Return fcre_nbJour
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cre_nbJour", fcre_nbJour, value)
        End Set
    End Property
    '/////////////////
    Private fcre_leJour As Integer
    Public Property cre_leJour() As Integer
        Get
            Return fcre_leJour
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cre_leJour", fcre_leJour, value)
        End Set
    End Property
    '/////////////////
    Private fcre_solde As Boolean
    Public Property cre_solde() As Boolean
        Get
            Return fcre_solde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("cre_solde", fcre_solde, value)
        End Set
    End Property
    '/////////////////
    Private fcre_repartition As Decimal
    ''' <summary>
    ''' Decimal keeps exact base-10 values, so sums of repartition across a template's rows do not
    ''' pick up binary rounding.
    ''' </summary>
    Public Property cre_repartition() As Decimal
        Get
            Return fcre_repartition
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("cre_repartition", fcre_repartition, value)
        End Set
    End Property
    '/////////////////
    Private fcre_user As String
    Public Property cre_user() As String
        Get
            Return fcre_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cre_user", fcre_user, value)
        End Set
    End Property
    '/////////////////
    Private fcre_dateCreation As Date
    Public Property cre_dateCreation() As Date
        Get
            Return fcre_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("cre_dateCreation", fcre_dateCreation, value)
        End Set
    End Property
    '/////////////////
    Private fcre_dateModif As Date
    Public Property cre_dateModif() As Date
        Get
            Return fcre_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("cre_dateModif", fcre_dateModif, value)
        End Set
    End Property
    '/////////////////
    Protected Overrides Sub OnSaving()
        cre_user = System.Environment.UserName
        cre_dateModif = Now
    End Sub
End Class
End Namespace
