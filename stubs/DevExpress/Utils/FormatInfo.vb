' Stands in for the DevExpress type DevExpress.Utils.FormatInfo (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Display format of a value: kind and .NET format string.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            ' FormatType is never read, so a format string applies even under None. DevExpress
            ' formats only for Numeric, DateTime or Custom.
            If Not String.IsNullOrEmpty(FormatString) Then
                Dim f = TryCast(value, IFormattable)
                If f IsNot Nothing Then
                    Try
                        If FormatString.Contains("{") Then Return String.Format(Format, FormatString, value)
                        Return f.ToString(FormatString, Format)
                    Catch ex As FormatException
                    End Try
                End If
            End If
            Return Convert.ToString(value, Globalization.CultureInfo.CurrentCulture)
        End Function

        Public Sub Assign(source As FormatInfo)
            If source Is Nothing Then Return
            FormatType = source.FormatType : FormatString = source.FormatString : Format = source.Format
        End Sub
    End Class

End Namespace
