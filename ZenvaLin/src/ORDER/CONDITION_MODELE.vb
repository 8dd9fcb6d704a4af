' Persistent XPO entity for a template identified by cmd_code and labelled by cmd_libelle. It owns
' a set of CONDITION_MODELE_REGLEMENT rows whose cmd_code points back to it. Creation user and
' time are set once for new instances, and each save refreshes the user and modification time.
Imports DevExpress.Xpo

Namespace ORDER
Public Class CONDITION_MODELE
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
        cmd_user = System.Environment.UserName
        cmd_dateCreation = Now
    End Sub

    Private fcmd_code As Integer
    ''' <summary>
    ''' XPO generates this key on the first save. CONDITION_MODELE_REGLEMENT.cmd_code references
    ''' this object.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute(True)>
    Public Property cmd_code() As Integer
        Get
            Return fcmd_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cmd_code", fcmd_code, value)
        End Set
    End Property
    '/////////////////
    Private fcmd_libelle As String
    ''' <summary>
    ''' No SizeAttribute is set, so the label uses XPO's default string column size.
    ''' </summary>
    Public Property cmd_libelle() As String
        Get
            Return fcmd_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cmd_libelle", fcmd_libelle, value)
        End Set
    End Property
    '/////////////////
    Private fcmd_user As String
    Public Property cmd_user() As String
        Get
            Return fcmd_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cmd_user", fcmd_user, value)
        End Set
    End Property
    '/////////////////
    Private fcmd_dateCreation As Date
    Public Property cmd_dateCreation() As Date
        Get
            Return fcmd_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("cmd_dateCreation", fcmd_dateCreation, value)
        End Set
    End Property
    '/////////////////
    Private fcmd_dateModif As Date
    Public Property cmd_dateModif() As Date
        Get
            Return fcmd_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("cmd_dateModif", fcmd_dateModif, value)
        End Set
    End Property
    '/////////////////
    <DevExpress.Xpo.Association("CONDITION_MODELE_REGLEMENTReferencesCONDITION_MODELE", GetType(CONDITION_MODELE_REGLEMENT))>
    Public ReadOnly Property CONDITION_MODELE_REGLEMENTs() As DevExpress.Xpo.XPCollection(Of CONDITION_MODELE_REGLEMENT)
        Get
            ' Setting a CONDITION_MODELE_REGLEMENT's cmd_code to this object makes it appear here,
            ' and adding a row here sets that reference. XPO keeps both ends in step.
            Return GetCollection(Of CONDITION_MODELE_REGLEMENT)("CONDITION_MODELE_REGLEMENTs")
        End Get
    End Property
    '/////////////////
    Protected Overrides Sub OnSaving()
        cmd_user = System.Environment.UserName
        cmd_dateModif = Now
    End Sub
End Class
End Namespace
