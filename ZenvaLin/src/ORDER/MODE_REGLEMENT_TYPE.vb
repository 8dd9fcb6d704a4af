' Persists a payment mode category with a label and audit stamps, and exposes through XPO the
' MODE_REGLEMENT records that point to it. AfterConstruction sets the creation date and user for
' new objects. OnSaving refreshes the user and the modification date on each save.
Imports DevExpress.Xpo

Namespace ORDER
Public Class MODE_REGLEMENT_TYPE
    Inherits XPBaseObject

#Region " Champs "
    Private fmrt_code As Integer
    Private fmrt_libelle As String
    Private fmrt_user As String
    Private fmrt_dateCreation As Date
    Private fmrt_dateModif As Date
#End Region

#Region " Proprietés "
    <Key(True)>
    Public Property mrt_code() As Integer
        Get
            Return fmrt_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("mrt_code", fmrt_code, value)
        End Set
    End Property

    Public Property mrt_libelle() As String
        Get
            Return fmrt_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("mrt_libelle", fmrt_libelle, value)
        End Set
    End Property
    Public Property mrt_user() As String
        Get
            Return fmrt_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("mrt_user", fmrt_user, value)
        End Set
    End Property
    Public Property mrt_dateCreation() As Date
        Get
            Return fmrt_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("mrt_dateCreation", fmrt_dateCreation, value)
        End Set
    End Property
    Public Property mrt_dateModif() As Date
        Get
            Return fmrt_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("mrt_dateModif", fmrt_dateModif, value)
        End Set
    End Property

    ''' <summary>
    ''' This is the one side of the association paired with MODE_REGLEMENT.mrt_code through the
    ''' shared name. Adding an item to this collection sets that item's reference to this type.
    ''' </summary>
    <Association("MODE_REGLEMENTReferencesMODE_REGLEMENT_TYPE", GetType(MODE_REGLEMENT))>
    Public ReadOnly Property MODE_REGLEMENTs() As XPCollection(Of MODE_REGLEMENT)
        Get
            Return GetCollection(Of MODE_REGLEMENT)("MODE_REGLEMENTs")
        End Get
    End Property
#End Region


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        mrt_dateCreation = Now
        mrt_user = Environment.UserName
    End Sub

    ''' <summary>
    ''' This overwrites the user set at creation, so mrt_user records whoever saved last.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        mrt_user = Environment.UserName
        mrt_dateModif = Now
    End Sub

End Class
End Namespace
