' Resolves named working directories. getPath looks a code up in the SysFichier table through a
' UnitOfWork on the default XPO data layer and creates the stored folder if it does not exist. The
' four GetCheminSociete variants each ask getPath for a root code, append the company folder to
' that root, and create the folder as well.
#Region "Imports"
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

#End Region

Namespace Ralnono.Core
Public Class FunctionDirectory


    Public Shared Function getPath(ByVal codeChemin As String) As String

        Using session As New UnitOfWork
            Dim fichiersocit As SysFichier = session.FindObject(Of SysFichier)(New BinaryOperator("fic_code", codeChemin))

            ' A matching row with an empty path ends the function without a value. The caller then
            ' gets Nothing, and the REPLOG fallback below is not reached.
            If Not IsNothing(fichiersocit) Then
                If Not String.IsNullOrEmpty(fichiersocit.fic_chemin) Then
                    If Not IO.Directory.Exists(fichiersocit.fic_chemin) Then
                        IO.Directory.CreateDirectory(fichiersocit.fic_chemin)
                    End If
                    Return fichiersocit.fic_chemin
                End If
                Exit Function
            End If

            ' Only REPLOG has a built-in fallback, a Log folder under My Documents. Any other code
            ' without a row also returns Nothing.
            Select Case codeChemin

                Case "REPLOG"

                    Dim repso = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Lumis Traiteur\Log\"
                    If Not IO.Directory.Exists(repso) Then
                        IO.Directory.CreateDirectory(repso)
                    End If
                    Return repso

            End Select
        End Using
    End Function

    Public Shared Function GetCheminSociete(ByVal codedossier As String) As String
        Dim chemin = getPath("REPSOCIETE")
        If Not String.IsNullOrEmpty(chemin) Then

            ' The stored root must end with a backslash: "D:\Soc\" and "A01" give "D:\Soc\A01\".
            ' An empty or Nothing root returns an empty string.
            Dim repso = chemin & codedossier + "\"
            If Not IO.Directory.Exists(repso) Then
                IO.Directory.CreateDirectory(repso)
            End If
            Return repso
        End If
        Return ""
    End Function

    Public Shared Function GetCheminSocieteSauvegarde(ByVal codedossier As String) As String
        Dim chemin = getPath("REPSAUVEGARDE")
        If Not String.IsNullOrEmpty(chemin) Then

            Dim repso = chemin & codedossier + "\"
            If Not IO.Directory.Exists(repso) Then
                IO.Directory.CreateDirectory(repso)
            End If
            Return repso
        End If
        Return ""
    End Function

    Public Shared Function GetCheminSocieteInterface(ByVal codedossier As String) As String
        Dim chemin = getPath("REPINTERFACE")
        If Not String.IsNullOrEmpty(chemin) Then

            Dim repso = chemin & codedossier + "\"
            If Not IO.Directory.Exists(repso) Then
                IO.Directory.CreateDirectory(repso)
            End If
            Return repso
        End If
        Return ""
    End Function

    Public Shared Function GetCheminSocieteJournal(ByVal codedossier As String) As String

        Dim chemin = getPath("REPJOURNAL")
        If Not String.IsNullOrEmpty(chemin) Then

            Dim repso = chemin & codedossier + "\"
            If Not IO.Directory.Exists(repso) Then
                IO.Directory.CreateDirectory(repso)
            End If
            Return repso
        End If
        Return ""
    End Function

End Class
End Namespace
