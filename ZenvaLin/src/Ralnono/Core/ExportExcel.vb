' Exports DevExpress grids, pivot grids, data layouts and printable links to Excel files in the
' user's Documents folder, and opens most of the exported files right away. Each method builds the
' target path from nomFichier alone, so the caller's file name, including its extension, decides
' the file's name and format. Every method handles its own errors in the same way. A locked target
' file shows an information box, and any other exception goes to Messaging.LogMsg. As a result,
' callers never see an exception from these methods.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports DevExpress.XtraDataLayout


Namespace Ralnono.Core
Public Class ExportExcel
    Public Shared Sub exporterGrid(uow As UnitOfWork, oGrid As GridControl, nomFichier As String)
        Try
            ' No directory separator or extension is added, so nomFichier must be a bare file name
            ' with the right extension. An existing file with the same name is the target of the
            ' export.
            Dim fileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\" + nomFichier
            ' TextExportMode.Value writes the underlying cell values instead of their formatted
            ' display text.
            oGrid.ExportToXlsx(fileName, New XlsxExportOptions(TextExportMode.Value))

            ' Opening a document path through Process.Start lets the shell launch whatever program
            ' is associated with the file's extension.
            Process.Start(fileName, "")
        Catch ex As Exception
            ' The exception text is localized by the system, so the file-in-use case is recognised
            ' by matching both the English and the French wording. Any other language falls
            ' through to logging.
            If ex.Message.Contains("used by another process") Or ex.Message.Contains("un autre processus") Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier est en cours d'utilisation.", "Export impossible", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                Messaging.LogMsg(ex)
            End If
        End Try
    End Sub

    Public Shared Sub apercuPivotGrid(uow As UnitOfWork, oGrid As PivotGridControl, nomFichier As String)
        Try
            ' Only a print preview: no file is written or opened (exporterPivotGrid does that).
            oGrid.ShowRibbonPrintPreview()
        Catch ex As Exception
            If ex.Message.Contains("used by another process") Or ex.Message.Contains("un autre processus") Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier est en cours d'utilisation.", "Export impossible", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                Messaging.LogMsg(ex)
            End If
        End Try
    End Sub
    Public Shared Sub exporterPivotGrid(uow As UnitOfWork, oGrid As PivotGridControl, nomFichier As String)
        Try
            Dim fileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\" + nomFichier
            Dim opt As New PivotXlsxExportOptions()
            ' WYSIWYG mode exports the pivot grid as it is laid out on screen, rather than in the
            ' data-oriented export mode.
            opt.ExportType = DevExpress.Export.ExportType.WYSIWYG
            oGrid.ExportToXlsx(fileName, opt)
            Process.Start(fileName, "")
        Catch ex As Exception
            If ex.Message.Contains("used by another process") Or ex.Message.Contains("un autre processus") Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier est en cours d'utilisation.", "Export impossible", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                Messaging.LogMsg(ex)
            End If
        End Try
    End Sub
    Public Shared Sub exporterDataLayout(uow As UnitOfWork, oDataL As DataLayoutControl, nomFichier As String)
        Try
            Dim fileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\" + nomFichier
            ' This method writes the older Xls format, unlike the Xlsx exports above, so
            ' nomFichier should end in .xls.
            oDataL.ExportToXls(fileName, New XlsExportOptions(TextExportMode.Value))

            Process.Start(fileName, "")
        Catch ex As Exception
            If ex.Message.Contains("used by another process") Or ex.Message.Contains("un autre processus") Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier est en cours d'utilisation.", "Export impossible", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                Messaging.LogMsg(ex)
            End If
        End Try
    End Sub

    Public Shared Sub exporterPrintComponent(uow As UnitOfWork, ByVal PrintableComponentLink1 As PrintableComponentLink, nomFichier As String, ByVal SaveFileDialog1 As SaveFileDialog)
        Try
            Dim fileName As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\" + nomFichier


            ' CreateDocument must build the pages before the printing system can export them.
            ' Unlike the other exports, this file is written but not opened afterwards.
            PrintableComponentLink1.CreateDocument()
            PrintableComponentLink1.PrintingSystem.ExportToXls(fileName)
        Catch ex As Exception
            If ex.Message.Contains("used by another process") Or ex.Message.Contains("un autre processus") Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier est en cours d'utilisation.", "Export impossible", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                Messaging.LogMsg(ex)
            End If
        End Try
    End Sub

End Class
End Namespace
