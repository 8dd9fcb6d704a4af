' Lists report editions in a grid bound to UnitOfWork1 and keeps each one's database row in step
' with its report layout file on disk. Grid edits are committed as each row is updated, and
' deletion removes the focused edition after the user confirms. The designer button opens the
' focused edition's layout file in a report designer, fed with a DOCLIGNE collection so its fields
' can be bound. SaveCommandHandler sends the designer's save commands back to that same file path.
' The path is picked through a file dialog on the path cell.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.Messaging
Imports ZenvaLin.Ralnono.skin.GridView

Public Class XListeEditions
    Private Sub XListeEditions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridFilter(GrvEdition, UnitOfWork1)
    End Sub
    Private Sub GrvEdition_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GrvEdition.RowUpdated
        Try
            ' Every row edit is committed at once. A failed commit is logged, and LogMsg shows its
            ' message to the user.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
    Private Sub Spl_Fermer_Click(sender As Object, e As EventArgs) Handles Spl_Fermer.Click
        Me.Close()
    End Sub

    Private Sub Spl_supprimer_Click(sender As Object, e As EventArgs) Handles Spl_supprimer.Click
        ' The edition is looked up again by its edi_code in UnitOfWork1, so deletion works on the
        ' persistent object rather than the grid row.
        Dim cellValue = GrvEdition.GetFocusedRowCellValue("edi_code")
        If cellValue Is Nothing Then Exit Sub
        Dim edition = UnitOfWork1.FindObject(Of ORDER.EDITION)(New BinaryOperator("edi_code", cellValue.ToString))
        If Not IsNothing(edition) Then
            Dim lMsg = XtraMessageBox.Show("Voulez-vous supprimer l'edition : " + edition.edi_nomEdition + " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If lMsg = Windows.Forms.DialogResult.Yes Then
                Try
                    UnitOfWork1.Delete(edition)
                    ' Purging removes the deleted object outright instead of leaving it marked as
                    ' deleted, and the commit then writes this to the database.
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    ' Discarding pending changes keeps a failed delete from staying queued in the
                    ' shared unit of work, where the next row commit would retry it.
                    UnitOfWork1.DropChanges()
                    LogMsg(ex)
                End Try
            End If
        End If
    End Sub

    Private Sub Spl_Designer_Click(sender As Object, e As EventArgs) Handles Spl_Designer.Click
        Using xrDesigner = New XRDesignFormEx()
        ' Only real data rows open the designer; negative handles such as the new-item row or
        ' group rows are skipped.
        If GrvEdition.FocusedRowHandle >= 0 And Not GrvEdition.FocusedRowHandle = GridControl.NewItemRowHandle Then
            Dim edition As ORDER.EDITION = GrvEdition.GetFocusedRow
            If System.IO.File.Exists(edition.edi_cheminFichier) Then
                xrDesigner.OpenReport(edition.edi_cheminFichier)

                ' The collection is built only so the designer sees DOCLIGNE as the report's data
                ' type and can fill its field list with bindable members.
                Dim vcolLignes As New DevExpress.Xpo.XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1, New BinaryOperator("doe_code", -1))
                xrDesigner.DesignPanel.Report.DataSource = vcolLignes

                Dim fieldList = DirectCast(xrDesigner.DesignDockManager(DesignDockPanelType.FieldList), FieldListDockPanel)
                Dim host = DirectCast(xrDesigner.DesignPanel.GetService(GetType(System.ComponentModel.Design.IDesignerHost)), System.ComponentModel.Design.IDesignerHost)
                xrDesigner.DesignPanel.ExecCommand(ReportCommand.ShowRuler)
                xrDesigner.DesignPanel.ExecCommand(ReportCommand.ShowGrid)
                ' The page sizes set below are in tenths of a millimetre, so 800 by 2100 gives a
                ' page 80 mm wide and 210 mm tall.
                xrDesigner.DesignPanel.Report.ReportUnit = ReportUnit.TenthsOfAMillimeter
                If edition.edi_typeEdition = 50 Then
                    xrDesigner.DesignPanel.Report.PaperKind = Printing.PaperKind.Custom
                    xrDesigner.DesignPanel.Report.PageWidth = 800
                    xrDesigner.DesignPanel.Report.PageHeight = 2100
                ElseIf edition.edi_typeEdition = 40 Then
                    xrDesigner.DesignPanel.Report.PaperKind = Printing.PaperKind.Custom
                    ' For type 40, only editions whose name contains "Multi" get the 210 by 297 mm
                    ' size. Other type 40 editions become Custom but keep the size stored in the
                    ' layout file.
                    If edition.edi_nomEdition IsNot Nothing AndAlso edition.edi_nomEdition.Contains("Multi") Then
                        xrDesigner.DesignPanel.Report.PageHeight = 2970
                        xrDesigner.DesignPanel.Report.PageWidth = 2100
                    End If
                Else
                    xrDesigner.DesignPanel.Report.PaperKind = Printing.PaperKind.A4
                End If

                xrDesigner.DesignPanel.Report.RequestParameters = False

                fieldList.UpdateDataSource(host)
                xrDesigner.DesignDockManager(DesignDockPanelType.FieldList).Show()
                waitForm.CloseWait(Me)
                ' The handler is registered before the dialog opens, so any save made in the
                ' designer writes back to the edition's own file.
                xrDesigner.DesignPanel.AddCommandHandler(New SaveCommandHandler(xrDesigner.DesignPanel, edition.edi_cheminFichier))
                xrDesigner.ShowDialog()

            Else
                XtraMessageBox.Show("Le fichier " + edition.edi_cheminFichier + " n'existe pas.", "Ouverture impossible", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        End If
        End Using
    End Sub
    ''' <summary>
    ''' Takes over the designer's save commands and writes the layout to a fixed path instead of
    ''' prompting for one.
    ''' </summary>
    Public Class SaveCommandHandler
        Implements ICommandHandler

        Private panel As XRDesignPanel
        Private chemin As String
        Public Sub New(ByVal panel As XRDesignPanel, ByVal cheminReport As String)
            Me.panel = panel
            chemin = cheminReport
        End Sub

        Public Function CanHandleCommand(ByVal command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean Implements ICommandHandler.CanHandleCommand
            ' Only SaveFile and SaveFileAs are claimed. Every other command passes on to the next
            ' handler, so Save As also writes to the stored path without a prompt.
            useNextHandler = Not (command = ReportCommand.SaveFile Or command = ReportCommand.SaveFileAs)
            Return Not useNextHandler
        End Function
        Public Sub HandleCommand(ByVal command As ReportCommand, ByVal args() As Object) Implements ICommandHandler.HandleCommand
            Save()
        End Sub

        Public Sub Save()
            panel.Report.SaveLayout(chemin)
            ' Marking the report as saved clears its modified state, so the designer won't ask to
            ' save again when it closes.
            panel.ReportState = ReportState.Saved
        End Sub
    End Class

    Private Sub RptButtonChemin_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RptButtonChemin.ButtonClick
        Dim dialog As New OpenFileDialog
        Dim myStream As System.IO.Stream = Nothing

        Try
            dialog.InitialDirectory = "c:\"
            dialog.Filter = "repx files (*.repx)|*.repx|All files (*.*)|*.*"
            ' Index 2 preselects the second filter entry, "All files", in the dialog.
            dialog.FilterIndex = 2
            dialog.RestoreDirectory = True
            If dialog.ShowDialog() = DialogResult.OK Then

                Try
                    ' The file is opened only to check that it can be read. Just its path is
                    ' written into the focused row, and the stream is closed in the Finally block.
                    myStream = dialog.OpenFile()
                    If (myStream IsNot Nothing) Then
                        GrvEdition.SetFocusedRowCellValue("edi_cheminFichier", dialog.FileName)
                    End If
                Catch Ex As Exception
                    MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
                Finally
                    If myStream IsNot Nothing Then
                        myStream.Close()
                    End If
                End Try
            End If
        Catch Ex As Exception
            MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
        End Try
    End Sub
End Class
