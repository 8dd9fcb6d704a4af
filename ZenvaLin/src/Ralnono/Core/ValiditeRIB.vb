' Checks a French bank account identifier (RIB) made of a 5-character bank code, a 5-character
' branch code, an 11-character account number and a 2-character key. IsRIBValide returns an empty
' string when the key matches and an error message otherwise. r turns each part into a number,
' mapping letters to digits first.
Namespace Ralnono.Core

    Public Class ValiditeRIB
        Public Shared Function IsRIBValide(ByVal b As String, ByVal g As String, ByVal co As String, cle As String) As String
            ' Only the Nothing case also shows a message box; wrong lengths just return the text.
            If b Is Nothing Or g Is Nothing Or co Is Nothing Or cle Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("RIB incorrect:" + vbCrLf + "une zone est incomplète.")
                Return "RIB incorrect:" + vbCrLf + "une zone est incomplète."
            Else
                If b.Length = 5 And g.Length = 5 And co.Length = 11 And cle.Length = 2 Then
                    ' The key must equal 97 minus (89 times bank plus 15 times branch plus 3 times
                    ' account) mod 97. For example, 00001, 00001 and 00000000001 give 107 mod 97 =
                    ' 10, so key 87 is valid. A Double holds 11-digit values exactly.
                    If Not (r(cle) = 97 - ((89 * r(b) + 15 * r(g) + 3 * r(co)) Mod 97)) Then
                        Return ("Le numéro RIB est invalide.")
                    End If
                Else
                    Return ("RIB incorrect:" + vbCrLf + "une zone est incomplète.")
                End If
                Return ""
            End If
        End Function
        ''' <summary>
        ''' Letters A to Z map to digits 1 to 9 in three cycles (A and J give 1, and S starts the
        ''' third cycle at 2), and other characters are kept, so "12A4" becomes 1214. Lowercase
        ''' letters or other non-digits make CDbl throw.
        ''' </summary>
        Private Shared Function r(ByVal chaine As String) As Double
            Dim i As Integer
            Dim lettre As String
            Dim c As String = ""

            For i = 0 To chaine.Length - 1
                lettre = Mid(chaine, i + 1, 1)
                Select Case lettre
                    Case "A", "J"
                        c = c & 1

                    Case "B", "K", "S"
                        c = c & 2

                    Case "C", "L", "T"
                        c = c & 3

                    Case "D", "M", "U"
                        c = c & 4

                    Case "E", "N", "V"
                        c = c & 5

                    Case "F", "O", "W"
                        c = c & 6

                    Case "G", "P", "X"
                        c = c & 7

                    Case "H", "Q", "Y"
                        c = c & 8

                    Case "I", "R", "Z"
                        c = c & 9

                    Case Else
                        c = c + lettre

                End Select
            Next i

            Return CDbl(c)

        End Function
    End Class
End Namespace
