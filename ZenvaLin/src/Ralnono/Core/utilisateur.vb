' Puts a name into title case: each space-separated word gets an uppercase first letter followed
' by lowercase letters, and the words are rejoined with single spaces, so "jean  DUPONT" becomes
' "Jean Dupont". Nothing or empty input returns an empty string.
Namespace Ralnono.Core
Public Class utilisateurFormat

    Public Shared Function getPremierLettreMotMajuscule(ByVal prenom As String) As String
        ' Divise le nom et prénom en mots.
        Dim mots() As String
        Dim valeur As String = ""
        ' Pour chaque mot.
        If Not prenom Is Nothing Then
            If prenom.Length > 0 Then
                mots = prenom.Split(New Char() {" "c})
                For Each mot As String In mots
                    If mot.Length > 0 Then
                        If valeur.Length = 0 Then
                            valeur = mot.Substring(0, 1).ToUpper &
                                mot.Substring(1, mot.Length - 1).ToLower
                        Else
                            valeur += " " & mot.Substring(0, 1).ToUpper &
                                mot.Substring(1, mot.Length - 1).ToLower
                        End If
                    End If
                Next mot
            End If
        End If
        Return valeur

    End Function
End Class
End Namespace
