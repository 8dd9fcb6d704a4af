' Maps a user-to-group row. The string key sut_username must be supplied by the caller, because
' Key() without True does not generate it, and sut_groupe holds an integer group number.
Imports DevExpress.Xpo

Namespace ORDER
    Public Class SysUtilisateur
        Inherits DevExpress.Xpo.XPBaseObject

        Dim fsut_username As String
        <Key()>
        Public Property sut_username() As String
            Get
                Return fsut_username
            End Get
            Set(ByVal value As String)
                ' SetPropertyValue stores the value and raises the change notification that marks
                ' the object for saving; the other setters use the same call.
                SetPropertyValue("sut_username", fsut_username, value)
            End Set
        End Property
        Dim fsut_groupe As Integer
        Public Property sut_groupe() As Integer
            Get
                Return fsut_groupe
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("sut_groupe", fsut_groupe, value)
            End Set
        End Property

        Public Sub New(ByVal session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub

        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
    End Class

End Namespace
