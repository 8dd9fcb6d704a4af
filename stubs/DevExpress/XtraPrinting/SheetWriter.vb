' Stands in for the spreadsheet export of DevExpress XtraPrinting (DevExpress.XtraPrinting): writes the text
' lines of a document into a worksheet, one line per row (plain stand-in written from the program's calls).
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

        Public Shared Sub Write(rows As IList(Of String()), path As String, xlsx As Boolean)
            Throw New NotSupportedException("Spreadsheet export needs the NPOI package in the DevExpress stand-in project.")
        End Sub

    End Class

End Namespace
