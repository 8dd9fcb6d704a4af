' Persistent XPO entity linking a CLIENT to a MODE_REGLEMENT and a CONDITION_TYPE, with nbJour,
' leJour, solde, repartition and pardefaut values and audit stamps. A new instance records the
' process user and creation time. OnSaving then rewrites the user and modification time on every
' save, so ccr_user ends up holding whoever saved last, not the creator. IsOk is a read-only check
' over the current values. Nothing in this class calls it, so saving does not depend on it.
Imports DevExpress.Xpo

Namespace ORDER
Public Class CLIENT_MODELE_REGLEMENT
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
        ccr_user = System.Environment.UserName
        ' Now is local machine time, not UTC, so stamps from machines in different time zones are
        ' not directly comparable.
        ccr_dateCreation = Now
    End Sub

    Private fccr_code As Integer
    ''' <summary>
    ''' The key is generated by XPO on the first save.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute(True)>
    Public Property ccr_code() As Integer
        Get
            Return fccr_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ccr_code", fccr_code, value)
        End Set
    End Property
    '/////////////////
    Private fcli_code As CLIENT
    ''' <summary>
    ''' The association name must match the collection on CLIENT for XPO to pair the two ends.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("CLIENT_MODELE_REGLEMENTReferencesCLIENT")>
    Public Property cli_code() As CLIENT
        Get
            Return fcli_code
        End Get
        Set(ByVal value As CLIENT)
            SetPropertyValue("cli_code", fcli_code, value)
        End Set
    End Property
    '/////////////////
    'Code type payeur 0 Document 1 client 2 OF
    Private fcmd_code As Integer

    ''' <summary>
    ''' This is a plain Integer rather than a reference, so no association or foreign key ties it to
    ''' CONDITION_MODELE's key of the same name.
    ''' </summary>
    Public Property cmd_code() As Integer
        Get
            Return fcmd_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cmd_code", fcmd_code, value)
        End Set
    End Property
    '/////////////////
    Private fmre_code As MODE_REGLEMENT
    <DevExpress.Xpo.AssociationAttribute("CLIENT_MODELE_REGLEMENTReferencesMODE_REGLEMENT")>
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
    ''' The CONDITION_TYPE key is a string, so the column behind this reference stores that string
    ''' code. It pairs with CONDITION_TYPE.CLIENT_MODELE_REGLEMENTs.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("CLIENT_MODELE_REGLEMENTReferencesCONDITION_TYPE")>
    Public Property cte_code() As CONDITION_TYPE
        Get
            Return fcte_code
        End Get
        Set(ByVal value As CONDITION_TYPE)
            SetPropertyValue("cte_code", fcte_code, value)
        End Set
    End Property
    '/////////////////
    Private fccr_nbJour As Integer
    Public Property ccr_nbJour() As Integer
        Get
            Return fccr_nbJour
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ccr_nbJour", fccr_nbJour, value)
        End Set
    End Property
    '/////////////////
    Private fccr_leJour As Integer
    Public Property ccr_leJour() As Integer
        Get
            Return fccr_leJour
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ccr_leJour", fccr_leJour, value)
        End Set
    End Property
    '/////////////////
    Private fccr_solde As Boolean
    Public Property ccr_solde() As Boolean
        Get
            Return fccr_solde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ccr_solde", fccr_solde, value)
        End Set
    End Property
    '/////////////////
    Private fccr_repartition As Decimal
    ''' <summary>
    ''' Decimal keeps exact base-10 values, which the zero and greater-than-zero tests in IsOk
    ''' depend on.
    ''' </summary>
    Public Property ccr_repartition() As Decimal
        Get
            Return fccr_repartition
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ccr_repartition", fccr_repartition, value)
        End Set
    End Property
    '/////////////////
    Private fccr_pardefaut As Boolean
    Public Property ccr_pardefaut() As Boolean
        Get
            Return fccr_pardefaut
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ccr_pardefaut", fccr_pardefaut, value)
        End Set
    End Property
    '/////////////////
    Private fccr_user As String
    Public Property ccr_user() As String
        Get
            Return fccr_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ccr_user", fccr_user, value)
        End Set
    End Property
    '/////////////////
    Private fccr_dateCreation As Date
    Public Property ccr_dateCreation() As Date
        Get
            Return fccr_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("ccr_dateCreation", fccr_dateCreation, value)
        End Set
    End Property
    '/////////////////
    Private fccr_dateModif As Date
    Public Property ccr_dateModif() As Date
        Get
            Return fccr_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("ccr_dateModif", fccr_dateModif, value)
        End Set
    End Property
    '/////////////////
    '/////////////////
    Protected Overrides Sub OnSaving()
        ccr_user = System.Environment.UserName
        ccr_dateModif = Now
    End Sub

    ''' <summary>
    ''' Returns True only when all three references are set and the solde/repartition pair and
    ''' leJour pass. For example, solde True with repartition 0 and leJour 10 gives True, solde True
    ''' with repartition 25 gives False, and solde False with repartition 0 gives False. ccr_nbJour,
    ''' cmd_code and ccr_pardefaut are not checked.
    ''' </summary>
    Public Function IsOk() As Boolean
        ' VB's And evaluates all three tests without short-circuiting; each is a plain null check,
        ' so evaluation order has no effect.
        If Not mre_code Is Nothing And Not cli_code Is Nothing And Not cte_code Is Nothing Then
            ' A solde row must carry no repartition amount.
            If ccr_solde And ccr_repartition > 0 Then
                Return False
            ElseIf Not ccr_solde And ccr_repartition = 0 Then
                Return False
            ElseIf ccr_leJour > 31 Then
                Return False
            Else
                Return True
            End If
        Else
            Return False

        End If
    End Function
End Class
End Namespace
