' Persists a payment mode that links to one MODE_REGLEMENT_TYPE. XPO associations also let client
' payment models, condition payment models and schedule lines refer to it. The type reference is
' the many side of the association whose collection, MODE_REGLEMENTs, is on MODE_REGLEMENT_TYPE.
' The three read-only collections are the one side of associations whose references are declared
' on the other classes. One user field and two dates are stamped in AfterConstruction and
' OnSaving.
Imports DevExpress.Xpo

Namespace ORDER
Public Class MODE_REGLEMENT
    Inherits XPBaseObject

#Region " Champs "
    Private fmre_code As Integer
    ''' <summary>
    ''' Despite the name, this field holds a MODE_REGLEMENT_TYPE object, not an integer code.
    ''' </summary>
    Private fmrt_code As MODE_REGLEMENT_TYPE
    Private fmre_libelle As String
    Private fmre_user As String
    Private fmre_dateCreation As Date
    Private fmre_dateModif As Date
#End Region

#Region " Proprietés "
    ''' <summary>
    ''' XPO generates this key on the first save of a new object.
    ''' </summary>
    <Key(True)>
    Public Property mre_code() As Integer
        Get
            Return fmre_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("mre_code", fmre_code, value)
        End Set
    End Property

    <Association("MODE_REGLEMENTReferencesMODE_REGLEMENT_TYPE")>
    Public Property mrt_code() As MODE_REGLEMENT_TYPE
        Get
            Return fmrt_code
        End Get
        Set(ByVal value As MODE_REGLEMENT_TYPE)
            SetPropertyValue(Of MODE_REGLEMENT_TYPE)("mrt_code", fmrt_code, value)
        End Set
    End Property
    Public Property mre_libelle() As String
        Get
            Return fmre_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("mre_libelle", fmre_libelle, value)
        End Set
    End Property
    Public Property mre_user() As String
        Get
            Return fmre_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("mre_user", fmre_user, value)
        End Set
    End Property
    Public Property mre_dateCreation() As Date
        Get
            Return fmre_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("mre_dateCreation", fmre_dateCreation, value)
        End Set
    End Property
    Public Property mre_dateModif() As Date
        Get
            Return fmre_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("mre_dateModif", fmre_dateModif, value)
        End Set
    End Property

    ''' <summary>
    ''' GetCollection lazily loads the objects whose reference points at this payment mode. The
    ''' string passed to it must equal the property name, or XPO cannot resolve the association.
    ''' </summary>
    <Association("CLIENT_MODELE_REGLEMENTReferencesMODE_REGLEMENT", GetType(CLIENT_MODELE_REGLEMENT))>
    Public ReadOnly Property CLIENT_MODELE_REGLEMENTs() As XPCollection(Of CLIENT_MODELE_REGLEMENT)
        Get
            Return GetCollection(Of CLIENT_MODELE_REGLEMENT)("CLIENT_MODELE_REGLEMENTs")
        End Get
    End Property

    <Association("DOCECHEANCIERReferencesMODE_REGLEMENT", GetType(DOCECHEANCIER))>
    Public ReadOnly Property DOCECHEANCIERs() As XPCollection(Of DOCECHEANCIER)
        Get
            Return GetCollection(Of DOCECHEANCIER)("DOCECHEANCIERs")
        End Get
    End Property

    <Association("CONDITION_MODELE_REGLEMENTReferencesMODE_REGLEMENT", GetType(CONDITION_MODELE_REGLEMENT))>
    Public ReadOnly Property CONDITION_MODELE_REGLEMENTs() As XPCollection(Of CONDITION_MODELE_REGLEMENT)
        Get
            Return GetCollection(Of CONDITION_MODELE_REGLEMENT)("CONDITION_MODELE_REGLEMENTs")
        End Get
    End Property

#End Region

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' A single user field serves for both creation and modification. OnSaving overwrites it,
        ' so after any save it holds the last user who saved, not the creator.
        mre_user = Environment.UserName
        mre_dateCreation = Now
    End Sub

    ''' <summary>
    ''' mre_dateCreation is left untouched here, so only the creation path sets it.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        mre_user = Environment.UserName
        mre_dateModif = Now
    End Sub

End Class
End Namespace
