' Stands in for the spreadsheet export of DevExpress XtraPrinting (DevExpress.XtraPrinting): writes the text
' lines of a document into a worksheet through NPOI, one line per row (plain stand-in written from the program's calls).
Imports System.Globalization

Namespace DevExpress.XtraPrinting

    ''' <summary>Writes document pages to .xls or .xlsx, one text line per row, columns split on the column separator.</summary>
    Friend NotInheritable Class SheetWriter

        Private Sub New()
        End Sub

        ''' <summary>The separator that printed lists put between columns.</summary>
        Public Const ColumnSeparator As String = " | "

        Public Shared Sub Write(pages As IList(Of Page), path As String, xlsx As Boolean)
            Dim rows As New List(Of String())
            For Each p In pages
                For Each line In p.Lines
                    rows.Add(line.Split(New String() {ColumnSeparator}, StringSplitOptions.None).Select(Function(c) c.Trim()).ToArray())
                Next
            Next
            Write(rows, path, xlsx)
        End Sub

        ''' <summary>Writes rows of cell texts; a text that reads as a number in the current culture is stored as a number.</summary>
        Public Shared Sub Write(rows As IList(Of String()), path As String, xlsx As Boolean)
            Dim book As NPOI.SS.UserModel.IWorkbook
            If xlsx Then
                book = New NPOI.XSSF.UserModel.XSSFWorkbook()
            Else
                book = New NPOI.HSSF.UserModel.HSSFWorkbook()
            End If
            Dim sheet = book.CreateSheet("Sheet1")
            For r = 0 To rows.Count - 1
                Dim row = sheet.CreateRow(r)
                For c = 0 To rows(r).Length - 1
                    Dim text = rows(r)(c)
                    Dim cell = row.CreateCell(c)
                    Dim number As Double
                    If Not String.IsNullOrEmpty(text) AndAlso Double.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then
                        cell.SetCellValue(number)
                    Else
                        cell.SetCellValue(text)
                    End If
                Next
            Next
            Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                book.Write(fs)
            End Using
            book.Close()
        End Sub

    End Class

End Namespace
