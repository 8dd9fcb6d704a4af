' Small string helpers: trimming an array in place, capping a string's length, and parsing amount
' text into Decimal whatever the decimal separator of the thread culture.
#Region "Imports"

Imports System.Globalization
Imports System.Threading

#End Region

Namespace Ralnono.Core
Public Class Chaine

    Public Shared Function TronquerTab(ByRef montab As String()) As Boolean

        Try
            Dim i As Integer
            ' Elements are trimmed in place. A Nothing element throws, which is logged and gives
            ' False, and the elements before it stay trimmed.
            For i = 0 To montab.Length - 1
                montab(i) = montab(i).Trim()
            Next
            Return True
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return False
        End Try

    End Function

    Public Shared Function tronquer(ByVal sChaine As String, ByVal longueur As Integer) As String
        If String.IsNullOrEmpty(sChaine) Then Return ""

        If sChaine.Length > longueur Then
            Return sChaine.Substring(0, longueur)
        Else
            Return sChaine
        End If

    End Function

#Region "Montants"

    Public Shared Function ConvertirChaineDec(ByVal sMontant As String) As Decimal
        Dim ci As System.Globalization.CultureInfo = Thread.CurrentThread.CurrentCulture

        sMontant = Replace(sMontant, """", "")

        If Not String.IsNullOrEmpty(sMontant) Then
            ' Both separators are mapped to the current culture's currency separator before
            ' parsing. For example, under a ',' culture "12.50" becomes "12,50" and parses as
            ' 12.5.
            Select Case ci.NumberFormat.CurrencyDecimalSeparator

                Case "."
                    sMontant = sMontant.Replace(",", ".")
                Case ","
                    sMontant = sMontant.Replace(".", ",")
            End Select

            If IsNumeric(sMontant) Then
                ConvertirChaineDec = CType(sMontant, Decimal)
            Else
                Return 0
            End If

        Else
            Return 0
        End If

    End Function

#End Region


End Class
End Namespace
