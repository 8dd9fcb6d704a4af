' Stands in for the DevExpress type DevExpress.XtraEditors.Mask.MaskProperties (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>Input mask of a text editor; the stand-in uses it to parse typed text and to format values.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType = MaskType.None
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property BeepOnError As Boolean
        Public Property AutoComplete As Integer
        Public Property Culture As Globalization.CultureInfo

        Public Sub Assign(source As MaskProperties)
            If source Is Nothing Then Return
            ' Assign copies only these six settings, so PlaceHolder, ShowPlaceHolders, BeepOnError
            ' and AutoComplete keep their own values, unlike DevExpress, whose Assign copies every
            ' mask setting.
            EditMask = source.EditMask : MaskType = source.MaskType : UseMaskAsDisplayFormat = source.UseMaskAsDisplayFormat
            IgnoreMaskBlank = source.IgnoreMaskBlank : SaveLiteral = source.SaveLiteral : Culture = source.Culture
        End Sub

        ''' <summary>Formats a value with the mask (numeric and date masks are .NET format strings).</summary>
        Public Function FormatValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim f = TryCast(value, IFormattable)
            If f IsNot Nothing AndAlso Not String.IsNullOrEmpty(EditMask) AndAlso
               (MaskType = MaskType.Numeric OrElse MaskType = MaskType.DateTime OrElse MaskType = MaskType.DateTimeAdvancingCaret OrElse MaskType = MaskType.DateOnly OrElse MaskType = MaskType.TimeOnly) Then
                Try
                    Return f.ToString(EditMask, If(Culture, Globalization.CultureInfo.CurrentCulture))
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(value, Globalization.CultureInfo.CurrentCulture)
        End Function

        ''' <summary>Reads typed text as the value the mask stands for (Decimal, Date or the text).</summary>
        Public Function ParseText(text As String) As Object
            Select Case MaskType
                Case MaskType.Numeric
                    If String.IsNullOrWhiteSpace(text) Then Return Nothing
                    Dim cult = If(Culture, Globalization.CultureInfo.CurrentCulture)
                    Dim t = text.Replace(cult.NumberFormat.CurrencySymbol, "").Replace("%", "").Replace(ChrW(160), "").Replace(ChrW(&H202F), "").Trim()
                    Dim d As Decimal
                    If Decimal.TryParse(t, Globalization.NumberStyles.Any, cult, d) Then Return d
                    If Decimal.TryParse(t.Replace(".", cult.NumberFormat.NumberDecimalSeparator), Globalization.NumberStyles.Any, cult, d) Then Return d
                    Return Nothing
                Case MaskType.DateTime, MaskType.DateTimeAdvancingCaret, MaskType.DateOnly, MaskType.TimeOnly
                    If String.IsNullOrWhiteSpace(text) Then Return Nothing
                    Dim dt As Date
                    If Not String.IsNullOrEmpty(EditMask) AndAlso Date.TryParseExact(text, EditMask, If(Culture, Globalization.CultureInfo.CurrentCulture), Globalization.DateTimeStyles.None, dt) Then Return dt
                    If Date.TryParse(text, If(Culture, Globalization.CultureInfo.CurrentCulture), Globalization.DateTimeStyles.None, dt) Then Return dt
                    Return Nothing
                Case Else
                    Return text
            End Select
        End Function
    End Class

End Namespace
