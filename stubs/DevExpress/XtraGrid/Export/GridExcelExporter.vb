' Helper of the DevExpress stand-in (no DevExpress type of this name): writes a grid view's or pivot grid's visible
' rows and columns to an Excel workbook through the NPOI package (.xls: HSSF, .xlsx: XSSF).
Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Export

    Public NotInheritable Class GridExcelExporter

        Private Sub New()
        End Sub

        ''' <summary>Writes the view's visible columns (captions as header) and rows to a file.</summary>
        Public Shared Sub Export(view As ColumnView, filePath As String, xlsx As Boolean, options As Object)
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                Export(view, fs, xlsx, options)
            End Using
        End Sub

        Public Shared Sub Export(view As ColumnView, stream As Stream, xlsx As Boolean, options As Object)
            Dim cols = view.VisibleColumns
            Dim asText = WantsText(options)
            Dim rows As New List(Of Object())()
            For h = 0 To view.RowCount - 1
                Dim cells(cols.Count - 1) As Object
                For i = 0 To cols.Count - 1
                    Dim v = view.GetRowCellValue(h, cols(i))
                    Dim useText = asText OrElse cols(i).ColumnEdit IsNot Nothing AndAlso Not TypeOf v Is Boolean
                    cells(i) = If(useText, CObj(view.GetRowCellDisplayText(h, cols(i))), v)
                Next
                rows.Add(cells)
            Next
            WriteTable(cols.Select(Function(c) c.GetCaption()).ToList(), rows, stream, xlsx)
        End Sub

        ''' <summary>True when the options ask for the displayed text instead of the values (TextExportMode.Text).</summary>
        Private Shared Function WantsText(options As Object) As Boolean
            If options Is Nothing Then Return False
            Dim p = options.GetType().GetProperty("TextExportMode")
            If p Is Nothing Then Return False
            ' Only TextExportMode is read, by name through reflection, so options of any type are
            ' accepted and their other settings have no effect.
            Return String.Equals(Convert.ToString(p.GetValue(options, Nothing)), "Text", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Writes a header line and rows to a workbook: numbers, dates and booleans as such, the rest as
        ''' text.</summary>
        Public Shared Sub WriteTable(headers As IList(Of String), rows As IEnumerable(Of Object()), stream As Stream, xlsx As Boolean)
            Dim wb As NPOI.SS.UserModel.IWorkbook = CreateWorkbook(xlsx)
            ' The sheet is always named Feuil1; a SheetName set in the export options is ignored
            ' here, while DevExpress uses it.
            Dim sheet As Object = wb.CreateSheet("Feuil1")
            Dim dateStyle As Object = wb.CreateCellStyle()
            ' Dates get one of two fixed formats, with the date-only format when the time of day
            ' is zero, instead of the column's display format that DevExpress carries into the
            ' exported cell.
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd/mm/yyyy hh:mm")
            Dim dayStyle As Object = wb.CreateCellStyle()
            dayStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd/mm/yyyy")
            Dim header As Object = sheet.CreateRow(0)
            For i = 0 To headers.Count - 1
                header.CreateCell(i).SetCellValue(If(headers(i), ""))
            Next
            Dim r = 1
            For Each values In rows
                Dim row As Object = sheet.CreateRow(r)
                For i = 0 To values.Length - 1
                    Dim v = values(i)
                    If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                    Dim cell As Object = row.CreateCell(i)
                    If TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is DateTime Then
                        Dim d = CDate(v)
                        cell.SetCellValue(d)
                        cell.CellStyle = If(d.TimeOfDay = TimeSpan.Zero, dayStyle, dateStyle)
                    ElseIf IsNumeric(v) AndAlso Not TypeOf v Is String Then
                        cell.SetCellValue(Convert.ToDouble(v))
                    Else
                        cell.SetCellValue(Convert.ToString(v))
                    End If
                Next
                r += 1
            Next
            wb.Write(stream, True)
        End Sub

        Private Shared Function CreateWorkbook(xlsx As Boolean) As Object
            Dim typeName = If(xlsx, "NPOI.XSSF.UserModel.XSSFWorkbook", "NPOI.HSSF.UserModel.HSSFWorkbook")
            Dim assemblies = If(xlsx, New String() {"NPOI.OOXML"}, New String() {"NPOI.Core", "NPOI"})
            For Each asm In assemblies
                Dim t = Type.GetType(typeName & ", " & asm, False)
                If t IsNot Nothing Then Return Activator.CreateInstance(t)
            Next
            Throw New InvalidOperationException("Excel export needs the NPOI package (" & typeName & " not found).")
        End Function
    End Class

End Namespace
