' Stands in for the printing and preview of DevExpress XtraPrinting (DevExpress.XtraPrinting): prints text
' pages through a PrintDocument and shows them in a plain window (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace DevExpress.XtraPrinting

    ''' <summary>Prints and previews pages of text lines.</summary>
    Friend NotInheritable Class TextPrinter

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Sends the pages to a printer (the default one when printerName is empty), optionally after a print dialog;
        ''' printed to a file, they are written there as PDF.
        ''' </summary>
        Public Shared Sub Print(pages As IList(Of Page), printerName As String, title As String, withDialog As Boolean)
            Using doc As New PrintDocument()
                doc.DocumentName = If(String.IsNullOrEmpty(title), "Document", title)
                If Not String.IsNullOrEmpty(printerName) Then doc.PrinterSettings.PrinterName = printerName
                If pages.Count > 0 Then doc.DefaultPageSettings.Landscape = pages(0).Landscape
                If withDialog Then
                    Using dlg As New PrintDialog()
                        dlg.Document = doc
                        dlg.UseEXDialog = True
                        If dlg.ShowDialog() <> DialogResult.OK Then Return
                    End Using
                End If
                If doc.PrinterSettings.PrintToFile Then
                    ' Mono prints, even to a file, only through an installed printer: a print to file writes the pages as PDF.
                    Dim path = doc.PrinterSettings.PrintFileName
                    If String.IsNullOrEmpty(path) Then
                        Using sfd As New SaveFileDialog() With {.Filter = "PDF|*.pdf", .FileName = doc.DocumentName & ".pdf"}
                            If sfd.ShowDialog() <> DialogResult.OK Then Return
                            path = sfd.FileName
                        End Using
                    End If
                    TextPdfWriter.Write(pages, path)
                    Return
                End If
                Dim index = 0
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        If pages.Count = 0 Then e.HasMorePages = False : Return
                        Dim p = pages(index)
                        Dim bounds = e.MarginBounds
                        Dim size = Math.Min(10.0!, CSng(bounds.Width / (Math.Max(p.Width, 1) * 0.6 * 100 / 72)))
                        Using f As New Font(FontFamily.GenericMonospace, Math.Max(size, 4.0!), FontStyle.Regular, GraphicsUnit.Point)
                            Dim y As Single = bounds.Top
                            Dim lh = f.GetHeight(e.Graphics)
                            For Each line In p.Lines
                                e.Graphics.DrawString(line, f, Brushes.Black, bounds.Left, y)
                                y += lh
                            Next
                        End Using
                        index += 1
                        e.HasMorePages = index < pages.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>
        ''' Shows the pages in a plain window; modal when asked. Its PDF export writes straight to
        ''' the default folder and file name of the export options when they ask for it
        ''' (SaveMode.UsingDefaultPath), else asks for the file.
        ''' </summary>
        Public Shared Sub Preview(pages As IList(Of Page), title As String, modal As Boolean, print As Action, exportPdf As Action(Of String), options As ExportOptions)
            Dim frm As New Form()
            frm.Text = If(String.IsNullOrEmpty(title), "Aperçu", title)
            frm.Width = 900
            frm.Height = 700
            frm.StartPosition = FormStartPosition.CenterScreen
            Dim box As New TextBox()
            box.Multiline = True
            box.ReadOnly = True
            box.ScrollBars = ScrollBars.Both
            box.WordWrap = False
            box.Dock = DockStyle.Fill
            box.Font = New Font(FontFamily.GenericMonospace, 9.0!)
            Dim sb As New Text.StringBuilder()
            For i = 0 To pages.Count - 1
                sb.AppendLine(String.Format("----- Page {0}/{1} -----", i + 1, pages.Count))
                For Each line In pages(i).Lines
                    sb.AppendLine(line)
                Next
            Next
            box.Text = sb.ToString()
            Dim bar As New FlowLayoutPanel()
            bar.Dock = DockStyle.Top
            bar.Height = 34
            Dim btnPrint As New Button() With {.Text = "Imprimer", .AutoSize = True}
            AddHandler btnPrint.Click,
                Sub()
                    Try
                        print()
                    Catch ex As Exception When TypeOf ex Is InvalidPrinterException OrElse TypeOf ex Is Win32Exception
                        MessageBox.Show(frm, ex.Message, frm.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                End Sub
            Dim btnPdf As New Button() With {.Text = "Exporter PDF", .AutoSize = True}
            AddHandler btnPdf.Click,
                Sub()
                    Dim pp = If(options IsNot Nothing, options.PrintPreview, New PrintPreviewExportOptions())
                    Dim fileName = If(String.IsNullOrEmpty(pp.DefaultFileName), frm.Text, pp.DefaultFileName) & ".pdf"
                    If pp.SaveMode = SaveMode.UsingDefaultPath AndAlso Not String.IsNullOrEmpty(pp.DefaultDirectory) Then
                        Dim path = IO.Path.Combine(pp.DefaultDirectory, fileName)
                        exportPdf(path)
                        If pp.ActionAfterExport = ActionAfterExport.Open Then Process.Start(path)
                        Return
                    End If
                    Using sfd As New SaveFileDialog()
                        sfd.Filter = "PDF|*.pdf"
                        sfd.FileName = fileName
                        If Not String.IsNullOrEmpty(pp.DefaultDirectory) Then sfd.InitialDirectory = pp.DefaultDirectory
                        If sfd.ShowDialog(frm) = DialogResult.OK Then exportPdf(sfd.FileName)
                    End Using
                End Sub
            Dim btnClose As New Button() With {.Text = "Fermer", .AutoSize = True}
            AddHandler btnClose.Click, Sub() frm.Close()
            bar.Controls.AddRange(New Control() {btnPrint, btnPdf, btnClose})
            frm.Controls.Add(box)
            frm.Controls.Add(bar)
            If modal Then
                frm.ShowDialog()
                frm.Dispose()
            Else
                frm.Show()
            End If
        End Sub

    End Class

End Namespace
