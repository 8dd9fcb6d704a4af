' Lets the user choose a tariff file and then hands it, with a set of column flags, to
' Ralnono.Core.Import.MajTarifArticle for the article tariff update. The file button only checks
' that the chosen file can be opened, then stores its path in the button text. The update button
' reads the check editors into a column-to-flag dictionary. It converts an Excel workbook to a
' semicolon-separated CSV beside the original, and passes the resulting path, UnitOfWork1, the
' form and the progress bar to the import.
Imports System.IO

Imports DevExpress.Spreadsheet
Imports RestSharp.Extensions
Imports SocketTools.DnsClient

Public Class XRUImportTarifArticle

    Private Sub XRUImportTarifArticle_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
    End Sub

    Private Sub ButtonFichier_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonFichier.ButtonClick
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()
        Dim folderBrowseDialog As New FolderBrowserDialog

        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = " Excel Files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so 2 preselects "All files (*.*)" rather than the Excel filter.
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' The file is opened only to confirm that it can be read. If opening fails, the
                ' message is shown and the button text keeps its previous path.
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    ButtonFichier.Text = openFileDialog1.FileName
                End If
            Catch Ex As Exception
                MessageBox.Show("Le fichier est déjà ouvert : " & Ex.Message)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If

    End Sub

    Private Sub SplMajTarif_Click(sender As Object, e As EventArgs) Handles SplMajTarif.Click
        ' Keys are the column labels handed to the import, and each value is the state of the
        ' matching check editor.
        Dim listeColonne As Dictionary(Of String, Boolean) = New Dictionary(Of String, Boolean)
        listeColonne.Add("Mode Calcul", CheckMajModeCalc.EditValue)
        listeColonne.Add("Prix Achat", CheckMajPxAch.EditValue)
        listeColonne.Add("Marge", CheckMajMarge.EditValue)
        listeColonne.Add("Taux de marge", CheckMajTauxMarge.EditValue)
        listeColonne.Add("TVA", CheckMajTVA.EditValue)
        listeColonne.Add("Prix Vente", CheckMajPxVente.EditValue)
        listeColonne.Add("Designation", CheckMajDesignation.EditValue)
        listeColonne.Add("Prix Vente Web", CheckMajPrixKiloWeb.EditValue)
        'On affiche la boite de dielogue
        If CheckMajTauxMarge.EditValue = True And CheckMajModeCalc.EditValue = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Vous avez décidé de mettre à jour le taux de marge sans mettre à jour le mode de calcul." &
                                "Certains tarifs pourront pas être mise à jour.", "Information",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


        Dim PathImport As String = ""
        Dim PathFichier As String = ButtonFichier.EditValue

        ' The extension test ignores case, so "Tarifs.XLSX" and "Tarifs.xls" both take the
        ' conversion branch.
        If String.Equals(IO.Path.GetExtension(PathFichier), ".xlsx", StringComparison.OrdinalIgnoreCase) Or String.Equals(IO.Path.GetExtension(PathFichier), ".xls", StringComparison.OrdinalIgnoreCase) Then
            ' For example, "C:\Data\Tarifs.xlsx" gives "C:\Data\Tarifs.csv" in the same folder.
            Dim Newpath As String = PathFichier.Replace(IO.Path.GetExtension(PathFichier), ".csv")

            Using spreadsheetControl = New DevExpress.XtraSpreadsheet.SpreadsheetControl()

                Dim workbook As IWorkbook = spreadsheetControl.Document
                Try
                    workbook.LoadDocument(PathFichier)

                    ' The CSV uses ";" between values and the system's default encoding.
                    workbook.Options.Export.Csv.ValueSeparator = ";"c
                    workbook.Options.Export.Csv.Encoding = System.Text.Encoding.Default
                    workbook.SaveDocument(Newpath, DevExpress.Spreadsheet.DocumentFormat.Csv)
                Finally
                    workbook.Dispose()
                End Try
            End Using
            PathImport = Newpath
        Else
            ' Any other extension is passed to the import unchanged, without conversion.
            PathImport = ButtonFichier.EditValue
        End If

        ' Both branches arrive here with PathImport set. The progress bar is handed over so the
        ' import can report its progress.
        Ralnono.Core.Import.MajTarifArticle(UnitOfWork1, PathImport, Me, listeColonne, ProgressBarControl1)
    End Sub
End Class
