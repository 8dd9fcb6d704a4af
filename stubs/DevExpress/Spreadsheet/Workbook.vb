' Stands in for the DevExpress type DevExpress.Spreadsheet.Workbook (plain stand-in written from the program's calls).
Imports System.Globalization
Imports NPOI.SS.UserModel

Namespace DevExpress.Spreadsheet

    ''' <summary>
    ''' A workbook read and written through NPOI (.xlsx and .xls); .csv is read and written as text.
    ''' Cells are exported with the text they show (their number format applied).
    ''' </summary>
    Public Class Workbook
        Implements IWorkbook

        Private _book As NPOI.SS.UserModel.IWorkbook

        Public Sub New()
        End Sub

        Public ReadOnly Property Options As New WorkbookOptions() Implements IWorkbook.Options

        Public Sub LoadDocument(fileName As String) Implements IWorkbook.LoadDocument
            LoadDocument(fileName, FormatOf(fileName))
        End Sub

        Public Sub LoadDocument(fileName As String, format As DocumentFormat) Implements IWorkbook.LoadDocument
            If _book IsNot Nothing Then _book.Close()
            If format = DocumentFormat.Csv OrElse format = DocumentFormat.Text Then
                _book = New NPOI.XSSF.UserModel.XSSFWorkbook()
                Dim sheet = _book.CreateSheet("Sheet1")
                Dim r = 0
                ' Lines are read with the export separator and encoding, not the import options
                ' DevExpress uses, and split with no quote handling, so every cell holds a string.
                For Each line In IO.File.ReadAllLines(fileName, Options.Export.Csv.Encoding)
                    Dim row = sheet.CreateRow(r)
                    Dim values = line.Split(Options.Export.Csv.ValueSeparator)
                    For c = 0 To values.Length - 1
                        row.CreateCell(c).SetCellValue(values(c))
                    Next
                    r += 1
                Next
                Return
            End If
            Using fs As New IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                ' NPOI picks .xls or .xlsx from the file content, so the format argument is not
                ' used here.
                _book = WorkbookFactory.Create(fs)
            End Using
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat) Implements IWorkbook.SaveDocument
            If _book Is Nothing Then _book = New NPOI.XSSF.UserModel.XSSFWorkbook()
            Select Case format
                Case DocumentFormat.Csv, DocumentFormat.Text
                    Dim sep = Options.Export.Csv.ValueSeparator
                    Dim sb As New Text.StringBuilder()
                    For Each row In GetSheetTexts(0)
                        sb.AppendLine(String.Join(sep, row.Select(Function(v) Quote(v, sep))))
                    Next
                    IO.File.WriteAllText(fileName, sb.ToString(), Options.Export.Csv.Encoding)
                Case Else
                    ' Any format other than text writes the NPOI book in its own kind, so asking
                    ' for Xls after an .xlsx or CSV load writes .xlsx bytes.
                    Using fs As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                        _book.Write(fs)
                    End Using
            End Select
        End Sub

        Public Function GetSheetTexts(sheetIndex As Integer) As IList(Of String()) Implements IWorkbook.GetSheetTexts
            Dim rows As New List(Of String())
            If _book Is Nothing OrElse sheetIndex >= _book.NumberOfSheets Then Return rows
            Dim sheet = _book.GetSheetAt(sheetIndex)
            Dim formatter As New DataFormatter(CultureInfo.CurrentCulture)
            Dim evaluator = _book.GetCreationHelper().CreateFormulaEvaluator()
            For r = 0 To sheet.LastRowNum
                Dim row = sheet.GetRow(r)
                If row Is Nothing OrElse row.LastCellNum <= 0 Then
                    rows.Add(New String() {})
                    Continue For
                End If
                Dim values(row.LastCellNum - 1) As String
                For c = 0 To row.LastCellNum - 1
                    Dim cell = row.GetCell(c)
                    values(c) = If(cell Is Nothing, "", formatter.FormatCellValue(cell, evaluator))
                Next
                rows.Add(values)
            Next
            Return rows
        End Function

        Private Shared Function Quote(value As String, sep As Char) As String
            If value Is Nothing Then Return ""
            If value.IndexOf(sep) >= 0 OrElse value.Contains("""") OrElse value.Contains(vbLf) OrElse value.Contains(vbCr) Then
                Return """" & value.Replace("""", """""") & """"
            End If
            Return value
        End Function

        Private Shared Function FormatOf(fileName As String) As DocumentFormat
            Select Case IO.Path.GetExtension(fileName).ToLowerInvariant()
                Case ".xls" : Return DocumentFormat.Xls
                Case ".csv" : Return DocumentFormat.Csv
                Case ".txt" : Return DocumentFormat.Text
                Case Else : Return DocumentFormat.Xlsx
            End Select
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If _book IsNot Nothing Then _book.Close()
            _book = Nothing
        End Sub
    End Class

End Namespace
