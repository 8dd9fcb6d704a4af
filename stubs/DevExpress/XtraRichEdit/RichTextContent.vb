' Stands in for the document model of DevExpress XtraRichEdit (DevExpress.XtraRichEdit): keeps the HTML a
' document was given beside its plain text (plain stand-in written from the program's calls).
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraRichEdit

    ''' <summary>
    ''' The content of a rich text document: the HTML last set and its plain text. While the plain
    ''' text is unchanged the HTML is given back as set; once the text was edited, the HTML is
    ''' built from the text (one paragraph per line).
    ''' </summary>
    Friend Class RichTextContent

        Private _html As String
        Private _plainOfHtml As String

        Public Sub SetHtml(html As String)
            _html = If(html, "")
            _plainOfHtml = HtmlToPlain(_html)
        End Sub

        Public Sub Clear()
            _html = Nothing
            _plainOfHtml = Nothing
        End Sub

        Public ReadOnly Property PlainOfHtml As String
            Get
                Return If(_plainOfHtml, "")
            End Get
        End Property

        Public Function GetHtml(currentPlain As String) As String
            If _html IsNot Nothing AndAlso Normalize(currentPlain) = Normalize(_plainOfHtml) Then Return _html
            Return PlainToHtml(currentPlain)
        End Function

        Private Shared Function Normalize(s As String) As String
            Return If(s, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).TrimEnd()
        End Function

        ''' <summary>The text of HTML: tags dropped, line and paragraph ends as new lines, entities decoded.</summary>
        Public Shared Function HtmlToPlain(html As String) As String
            If String.IsNullOrEmpty(html) Then Return ""
            Dim s = Regex.Replace(html, "<(script|style|head)[^>]*>.*?</\1\s*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            s = Regex.Replace(s, "\r?\n", " ")
            s = Regex.Replace(s, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "</(p|div|li|h[1-6]|tr)\s*>", vbCrLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", "")
            s = Net.WebUtility.HtmlDecode(s).Replace(ChrW(160), " "c)
            Dim lines = s.Split(New String() {vbCrLf}, StringSplitOptions.None).Select(Function(l) Regex.Replace(l, "[ \t]+", " ").Trim())
            Return String.Join(vbCrLf, lines).Trim(ControlChars.Cr, ControlChars.Lf)
        End Function

        ''' <summary>HTML of plain text: each line a paragraph, special characters escaped.</summary>
        Public Shared Function PlainToHtml(text As String) As String
            Dim sb As New Text.StringBuilder()
            sb.Append("<html><body>")
            For Each line In If(text, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ControlChars.Lf)
                sb.Append("<p>").Append(line.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")).Append("</p>")
            Next
            sb.Append("</body></html>")
            Return sb.ToString()
        End Function

        ''' <summary>Rewrites the image addresses of HTML through a URI provider.</summary>
        Public Shared Function ApplyUriProvider(html As String, provider As DevExpress.Office.Services.IUriProvider) As String
            If provider Is Nothing OrElse String.IsNullOrEmpty(html) Then Return html
            Return Regex.Replace(html, "(<img\b[^>]*\bsrc\s*=\s*[""'])([^""']*)([""'])",
                Function(m)
                    Dim uri = provider.CreateImageUri("", New DevExpress.Office.Utils.OfficeImage(m.Groups(2).Value), "")
                    If String.IsNullOrEmpty(uri) Then uri = m.Groups(2).Value
                    Return m.Groups(1).Value & uri & m.Groups(3).Value
                End Function, RegexOptions.IgnoreCase)
        End Function
    End Class

End Namespace
