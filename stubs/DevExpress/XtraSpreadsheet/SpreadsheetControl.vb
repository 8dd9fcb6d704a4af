' Stands in for the DevExpress type DevExpress.XtraSpreadsheet.SpreadsheetControl (plain stand-in written from the program's calls).
Imports DevExpress.Spreadsheet

Namespace DevExpress.XtraSpreadsheet

    ''' <summary>A spreadsheet control; its Document is a workbook read through NPOI.</summary>
    Public Class SpreadsheetControl
        Inherits System.Windows.Forms.Control

        Public Sub New()
        End Sub

        Public ReadOnly Property Document As IWorkbook = New Workbook()

        Public Sub LoadDocument(fileName As String)
            Document.LoadDocument(fileName)
        End Sub

        Public Sub SaveDocument(fileName As String, format As DocumentFormat)
            Document.SaveDocument(fileName, format)
        End Sub
    End Class

End Namespace
