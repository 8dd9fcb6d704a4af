Imports System.Globalization
Imports System.Threading

Namespace Ralnono.Core
Public Class Conversion

    ''' <summary>
    ''' Each listed character becomes a space, so the length is kept. The input must not be Nothing.
    ''' </summary>
    Public Shared Function RemoveCharacter(ByVal stringToCleanUp As String) As String
        Dim chars As String = ""
        chars = """#$%&'()*+~°="

        ' Take(18) asks for more than the 13 characters in the list, so all of them are kept.
        Dim tabChars() As Char = chars.Take(18).ToArray
        For i As Integer = 0 To tabChars.Length - 1
            stringToCleanUp = stringToCleanUp.Replace(CStr(tabChars(i)), " ")
        Next

        Return stringToCleanUp
    End Function
    ''' <summary>
    ''' Convertit une chaine de caractère en decimal. Prend en compte la configuration du pays (, ou .)
    ''' </summary>
    ''' <param name="sMontant">Montant à convertir</param>
    ''' <returns>Convertit une chaine de caractère en decimal. Prend en compte la configuration du pays (, ou .)</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertirChaineDec(ByVal sMontant As String) As Decimal
        Dim lCultureCourante As System.Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture
        If Not IsNothing(sMontant) Then
            ' The other separator is changed to the culture's one. Under a "," culture, "12.50"
            ' becomes "12,50" and gives 12.5.
            Select Case lCultureCourante.NumberFormat.CurrencyDecimalSeparator
                Case ","
                    sMontant = sMontant.Replace(".", ",")
                Case "."
                    sMontant = sMontant.Replace(",", ".")
            End Select
        End If
        If Not String.IsNullOrEmpty(sMontant) Then
            If IsNumeric(sMontant) Then
                Return CDec(sMontant)
            End If
        End If
        ' Nothing, empty or non-numeric text gives 0. So does "1,234.56" under a "." culture,
        ' because it becomes "1.234.56".
        Return 0
    End Function


End Class
End Namespace
