' Keeps items from being opened by two users at once, using VERROU records keyed by a string built
' by CleVerrou. CheckVerrou looks up the key and places a lock for the current user when none
' exists. It lets that same user back in and refuses anyone else. supprimerVerrou releases only
' the caller's own lock.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace Ralnono.Core
Public Class Verrouillage

    ''' <summary>
    ''' Commits at once in the caller's unit of work; any exception while saving or committing is
    ''' reported as the item being in use and yields False.
    ''' </summary>
    Public Shared Function poserVerrou(ByVal uow As UnitOfWork, Cleverrou As String) As Boolean
        Debug.Print(Now() & "Creation d'un verrou")
        Dim verrou_Obj As New VERROU(uow)
        Try
            verrou_Obj.ver_cle = Cleverrou
            verrou_Obj.ver_user = My.User.Name
            verrou_Obj.ver_datecreation = Now()
            verrou_Obj.Save()
            uow.CommitChanges()
            Return True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Ouverture impossible. L'élément est en cours d'utilisation.", "Verrou", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True means the caller may proceed: a lock was just placed, or the existing one already
    ''' belongs to this user, in which case no new record is written.
    ''' </summary>
    Public Shared Function CheckVerrou(Cleverrou As String) As Boolean
        Using uow As New UnitOfWork
            Debug.Print(Now() & " Verification Verrou")
            Dim verrou_Obj As VERROU = uow.FindObject(Of VERROU)(New BinaryOperator("ver_cle", Cleverrou))
            If IsNothing(verrou_Obj) Then
                Return poserVerrou(uow, Cleverrou)
            Else

                If Not My.User.Name = verrou_Obj.ver_user Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Cet élément est déjà en cours d'utilisation par [" & verrou_Obj.ver_user & "]" & vbCrLf & "Ouvert à " & verrou_Obj.ver_datecreation, "Verrou", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                    Return False
                Else
                    Return True
                End If
            End If

        End Using

    End Function

    ''' <summary>
    ''' Example: CodePiece "123" gives "PREV_123".
    ''' </summary>
    Public Shared Function CleVerrou(CodePiece As String) As String
        Dim cle = "PREV_" & CodePiece
        Debug.Print(Now() & "Calcul Verrou")
        Return cle
    End Function

    Public Shared Sub supprimerVerrou(Cleverrou As String)
        Using uow As New UnitOfWork
            ' Matching on user as well as key means a lock held by someone else is silently left
            ' in place.
            Dim verrou_Obj As VERROU = uow.FindObject(Of VERROU)(CriteriaOperator.And((New BinaryOperator("ver_user", My.User.Name)), (New BinaryOperator("ver_cle", Cleverrou))))
            If IsNothing(verrou_Obj) Then Return
            Try
                uow.Delete(verrou_Obj)
                uow.CommitChanges()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show("Suppression du verrou impossible : " & ex.Message, "Verrou", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            End Try
        End Using
    End Sub


End Class
End Namespace
