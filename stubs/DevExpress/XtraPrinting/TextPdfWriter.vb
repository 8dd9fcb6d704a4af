' Stands in for the PDF export of DevExpress XtraPrinting (DevExpress.XtraPrinting): writes text pages as a
' minimal PDF (plain stand-in written from the program's calls).
Imports System.IO

Namespace DevExpress.XtraPrinting

    ''' <summary>Writes pages of text lines as a PDF 1.4 file in Courier, one PDF page per page.</summary>
    Friend NotInheritable Class TextPdfWriter

        Private Sub New()
        End Sub

        Public Shared Sub Write(pages As IList(Of Page), path As String)
            Dim dir = IO.Path.GetDirectoryName(IO.Path.GetFullPath(path))
            If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                Write(pages, fs)
            End Using
        End Sub

        ''' <summary>
        ''' Unlike the DevExpress PDF export, which draws the report's layout with its own fonts,
        ''' this stub writes only each page's text lines, in Courier from 28 points off the left
        ''' edge, with the font shrunk below 10 points so that the page's Width in characters fits.
        ''' An empty page list still gives one blank page.
        ''' </summary>
        Public Shared Sub Write(pages As IList(Of Page), stream As Stream)
            Dim list As New List(Of Page)(pages)
            If list.Count = 0 Then list.Add(New Page())
            Dim objects As New List(Of Byte())
            ' 1 catalog, 2 pages tree, 3 font, then per page: page object and content stream.
            Dim kids As New Text.StringBuilder()
            For i = 0 To list.Count - 1
                kids.Append(CStr(4 + i * 2) & " 0 R ")
            Next
            objects.Add(Latin("<< /Type /Catalog /Pages 2 0 R >>"))
            objects.Add(Latin("<< /Type /Pages /Kids [" & kids.ToString().Trim() & "] /Count " & list.Count & " >>"))
            objects.Add(Latin("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"))
            For i = 0 To list.Count - 1
                Dim p = list(i)
                Dim w = If(p.Landscape, 842, 595)
                Dim h = If(p.Landscape, 595, 842)
                If p.SizeInPoints.Width > 0 AndAlso p.SizeInPoints.Height > 0 Then
                    w = CInt(p.SizeInPoints.Width)
                    h = CInt(p.SizeInPoints.Height)
                End If
                Dim maxChars = Math.Max(p.Width, 1)
                Dim fontSize = Math.Min(10.0, (w - 56) / (maxChars * 0.6))
                Dim leading = 12.0
                Dim top = Math.Max(p.TopMarginInPoints, 14)
                Dim content As New MemoryStream()
                Dim header = Latin(String.Format(Globalization.CultureInfo.InvariantCulture,
                    "BT /F1 {0:0.##} Tf {1:0.##} TL 28 {2:0.##} Td" & vbLf, fontSize, leading, h - top - fontSize))
                content.Write(header, 0, header.Length)
                For Each line In p.Lines
                    Dim b = Latin("(")
                    content.Write(b, 0, b.Length)
                    Dim t = Escape(line)
                    content.Write(t, 0, t.Length)
                    b = Latin(") Tj T*" & vbLf)
                    content.Write(b, 0, b.Length)
                Next
                Dim tail = Latin("ET" & vbLf)
                content.Write(tail, 0, tail.Length)
                objects.Add(Latin(String.Format("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>", w, h, 5 + i * 2)))
                Dim data = content.ToArray()
                Dim streamObj As New MemoryStream()
                Dim head = Latin("<< /Length " & data.Length & " >>" & vbLf & "stream" & vbLf)
                streamObj.Write(head, 0, head.Length)
                streamObj.Write(data, 0, data.Length)
                Dim foot = Latin(vbLf & "endstream")
                streamObj.Write(foot, 0, foot.Length)
                objects.Add(streamObj.ToArray())
            Next

            Dim offsets As New List(Of Long)
            Dim pos As Long = 0
            Dim writeBytes = Sub(b As Byte())
                                 stream.Write(b, 0, b.Length)
                                 pos += b.Length
                             End Sub
            writeBytes(Latin("%PDF-1.4" & vbLf))
            writeBytes(New Byte() {AscW("%"c), &HE2, &HE3, &HCF, &HD3, 10})
            For i = 0 To objects.Count - 1
                offsets.Add(pos)
                writeBytes(Latin((i + 1) & " 0 obj" & vbLf))
                writeBytes(objects(i))
                writeBytes(Latin(vbLf & "endobj" & vbLf))
            Next
            Dim xrefPos = pos
            Dim xref As New Text.StringBuilder()
            xref.Append("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf)
            xref.Append("0000000000 65535 f " & vbLf)
            For Each o In offsets
                xref.Append(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            xref.Append("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf)
            xref.Append("startxref" & vbLf & xrefPos & vbLf & "%%EOF" & vbLf)
            writeBytes(Latin(xref.ToString()))
            stream.Flush()
        End Sub

        Private Shared Function Latin(s As String) As Byte()
            Dim b(s.Length - 1) As Byte
            For i = 0 To s.Length - 1
                b(i) = ToAnsi(s(i))
            Next
            Return b
        End Function

        ''' <summary>
        ''' Unlike DevExpress, which can write any Unicode text, this stub maps a few typographic
        ''' marks to plain ones and writes every character above code 255 as a question mark.
        ''' </summary>
        Private Shared Function ToAnsi(c As Char) As Byte
            Dim code = AscW(c)
            If code = &H20AC Then Return &H80
            If code = &H2019 OrElse code = &H2018 Then Return AscW("'"c)
            If code = &H201C OrElse code = &H201D Then Return AscW(""""c)
            If code = &H2013 OrElse code = &H2014 Then Return AscW("-"c)
            If code = &H2026 Then Return &H85
            If code >= 0 AndAlso code < 256 Then Return CByte(code)
            Return AscW("?"c)
        End Function

        Private Shared Function Escape(line As String) As Byte()
            Dim sb As New Text.StringBuilder()
            For Each c In If(line, "")
                Select Case c
                    Case "("c, ")"c, "\"c
                        sb.Append("\"c).Append(c)
                    Case ControlChars.Tab
                        sb.Append("    ")
                    Case ControlChars.Cr, ControlChars.Lf
                        sb.Append(" "c)
                    Case Else
                        sb.Append(c)
                End Select
            Next
            Return Latin(sb.ToString())
        End Function

    End Class

End Namespace
