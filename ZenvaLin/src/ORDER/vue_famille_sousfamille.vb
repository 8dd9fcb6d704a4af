' Maps a read view pairing each subfamily with its family and a combined label, keyed by sfm_code.
' The columns are public fields, so assigning them raises no change notification.
Imports DevExpress.Xpo

Namespace ORDER
Public Class VUE_FAMILLE_SOUSFAMILLE
    Inherits DevExpress.Xpo.XPLiteObject

    <Persistent("fam_code")>
    Public fam_code As Integer

    <Persistent("fam_libelle")>
    Public fam_libelle As String

    <Persistent("sfm_code"), Key>
    Public sfm_code As Integer

    <Persistent("sfm_designation")>
    Public sfm_designation As String

    <Persistent("famSsfamLibelle")>
    Public famSsfamLibelle As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

End Class
End Namespace
