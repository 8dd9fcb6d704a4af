' A persistent XPO row that pairs a text code with a stored path, one row per code.
Imports DevExpress.Xpo
Namespace ORDER
Public Class SysFichier
    Inherits XPBaseObject
    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    Private ffic_code As String
    Private ffic_chemin As String
    ''' <summary>
    ''' Key() without True means the key is not generated, so the caller must set a unique code of
    ''' at most 50 characters before saving.
    ''' </summary>
    <Key()>
    <Size(50)>
    Public Property fic_code As String
        Get
            Return ffic_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue("fic_code", ffic_code, value)
        End Set
    End Property
    <Size(255)>
    Public Property fic_chemin As String
        Get
            Return ffic_chemin
        End Get
        Set(ByVal value As String)
            SetPropertyValue("fic_chemin", ffic_chemin, value)
        End Set
    End Property
End Class
End Namespace
