' Keeps only the ASCII digits (codes 48 to 57) of a phone string, so "+33 (1) 23" gives "33123";
' Nothing gives an empty string.
Namespace Ralnono.Core
Public Class Telephonie
    Public Shared Function getNumeric(ByVal tel As String) As String
        Dim chiffresTel As String = ""
        If tel IsNot Nothing Then
            For Each c As Char In tel
                If Asc(c) >= 48 And Asc(c) <= 57 Then
                    chiffresTel = chiffresTel & c
                End If
            Next c
        End If
        Return chiffresTel
    End Function
End Class
End Namespace
