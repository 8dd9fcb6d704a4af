Imports DevExpress.Xpo

Namespace ORDER
Public Class CLIENT_TYPE
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
    End Sub

    Private fclit_code As Integer
    ''' <summary>
    ''' XPO generates this key on the first save.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute(True)>
    Public Property clit_code() As Integer
        Get
            Return fclit_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("clit_code", fclit_code, value)
        End Set
    End Property
    '/////////////////
    Private fclit_libelle As String
    ''' <summary>
    ''' The label column is 50 characters wide.
    ''' </summary>
    <SizeAttribute(50)>
    Public Property clit_libelle() As String
        Get
            Return fclit_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("clit_libelle", fclit_libelle, value)
        End Set
    End Property
    '/////////////////
    <DevExpress.Xpo.Association("CLIENTReferencesCLIENT_TYPE", GetType(CLIENT))>
    Public ReadOnly Property CLIENTs() As DevExpress.Xpo.XPCollection(Of CLIENT)
        Get
            ' The collection loads lazily on first access. The association name must match the
            ' reference property in CLIENT.
            Return GetCollection(Of CLIENT)("CLIENTs")
        End Get
    End Property
    '/////////////////
End Class
End Namespace
