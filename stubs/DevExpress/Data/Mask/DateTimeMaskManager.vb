' Stands in for the DevExpress type DevExpress.Data.Mask.DateTimeMaskManager (plain stand-in written from the program's calls).
Imports System.Globalization

Namespace DevExpress.Data.Mask

    ''' <summary>Formats and reads dates with a .NET date pattern (e.g. "dd-MM-yyyy") in a culture.</summary>
    Public Class DateTimeMaskManager

        Public Sub New(mask As String, isOperatorMask As Boolean?, culture As CultureInfo, allowNull As Boolean, settings As Object)
            Me.Mask = If(mask, "")
            Me.Culture = If(culture, CultureInfo.CurrentCulture)
            Me.AllowNull = allowNull
        End Sub

        Public ReadOnly Property Mask As String
        Public ReadOnly Property Culture As CultureInfo
        Public ReadOnly Property AllowNull As Boolean

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return CDate(value).ToString(Mask, Culture)
        End Function

        ''' <summary>Reads a text written with the pattern; Nothing when it is empty (and nulls are allowed) or invalid.</summary>
        Public Function Parse(text As String) As DateTime?
            Dim d As DateTime
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            If DateTime.TryParseExact(text.Trim(), Mask, Culture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function
    End Class

End Namespace
