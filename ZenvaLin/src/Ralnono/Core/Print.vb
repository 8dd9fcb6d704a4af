Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Text
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Printing
Namespace Ralnono.Core
    ''' <summary>
    ''' Class classService pour l'impression des (états et code barres)
    ''' </summary>
    Public Class Print
        ''' <summary>
        ''' Cette procédure affiche l'état d'impression
        ''' </summary>
        ''' <param name="component">composant a imprimer (état ou composant print de datagrid</param>
        ''' <param name="lookAndFeel">Skin a utiliser</param>
        ''' <param name="modePaysage">true pour paysage</param>
        ''' <remarks></remarks>
        Public shared Sub PreviewPrintableComponent(ByVal component As IPrintable, ByVal lookAndFeel As UserLookAndFeel, ByVal modePaysage As boolean)
            ' Create a link for printing grid and set its source component.
            ' Set the creation options.
            Dim link As PrintableComponentLink = New PrintableComponentLink() With {
                .PrintingSystemBase = New PrintingSystem(),
                .Component = component,
                .Landscape = modePaysage,
                .PaperKind = Printing.PaperKind.A4,
                .Margins = New System.Drawing.Printing.Margins(60, 60, 60, 60)
            }

            ' Display the preview form.
            link.ShowRibbonPreview(lookAndFeel)
        End Sub
        ''' <summary>
        ''' Cette procedure exporte directement vers un fichier pdf
        ''' </summary>
        ''' <param name="component">composant a imprimer( grid datagrid ou état</param>
        ''' <param name="lookAndFeel">skin</param>
        ''' <param name="modePaysage">true si format paysage</param>
        ''' <param name="cheminPDF">chemin du fichier pdf</param>
        ''' <remarks></remarks>
        Public Shared Sub PreviewPrintableComponentPDF(component As IPrintable, lookAndFeel As UserLookAndFeel, modePaysage As Boolean, cheminPDF As String)
            ' Create a link for printing grid and set its source component.
            ' Set the creation options.
            Dim link As PrintableComponentLink = New PrintableComponentLink() With {
                .PrintingSystemBase = New PrintingSystem(),
                .Component = component,
                .Landscape = modePaysage,
                .PaperKind = Printing.PaperKind.A4,
                .Margins = New System.Drawing.Printing.Margins(60, 60, 60, 60)
            }

            ' Same page setup as the preview, but no form is shown. The file at cheminPDF is
            ' written directly.
            Try
                link.ExportToPdf(cheminPDF)
            Finally
                Dim ps As PrintingSystemBase = link.PrintingSystemBase
                link.Dispose()
                If ps IsNot Nothing Then ps.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Cette fonction vérifie si une imprimante existe sur le poste
        ''' </summary>
        ''' <param name="printerName">nomde l'imrpimante</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function isExistPrinter(ByVal printerName As String) As Boolean
            ' Compares the name with each installed printer's name as a whole string. Returns
            ' False when no printer is installed.
            Dim i As Integer

            If PrinterSettings.InstalledPrinters.Count > 0 Then

                For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
                    If PrinterSettings.InstalledPrinters(i) = printerName Then
                        Return True
                    End If
                Next i
            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Cette procedure affiche la liste des printer
        ''' </summary>
        ''' <param name="ListePrinter">liste des printer</param>
        ''' <remarks></remarks>
        Public Shared Sub PopulateInstalledPrintersCombo(ByRef ListePrinter As String)
            ' ListePrinter receives every printer name, each followed by CRLF, the last one
            ' included. It receives an empty string when none are installed.
            Dim PrinterName As String

            Dim i As Integer
            Dim liste As String = ""
            For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
                PrinterName = PrinterSettings.InstalledPrinters(i)
                liste += PrinterName + vbCrLf

            Next
            ListePrinter = liste
        End Sub

    End Class
End Namespace
