' Lists report layouts (EDITION records) through an XPO unit of work, in one of two modes fixed by
' the constructor. In picker mode, the user confirms one layout, which is left in oEdition for the
' caller. In management mode, the user can delete layouts, open them in the report designer and
' reload their stored files. Load switches buttons, columns and grid behaviour by mode, and in
' both modes limits rows to the current machine name. Edits are committed at once, and after
' designer or version updates the identity map is dropped and both collections are reloaded, so
' the grids show database state.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraBars.Docking

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports System.Collections.Generic

Public Class XRUListeEditions
    ''' <summary>
    ''' True selects picker mode; Load and InitNewRow read these three flags, so the constructor
    ''' must set them before the form is shown.
    ''' </summary>
    Private m_envoiMail As Boolean
    Private m_typeDoc As ArrayList
    Private m_gestionPoids As Boolean
    ''' <summary>
    ''' Set by BarBtnValider_ItemClick to the confirmed layout, or reset to Nothing when the user
    ''' answers No; it stays Nothing if the form is closed with BarBtnFermer.
    ''' </summary>
    Public oEdition As ORDER.EDITION

    ''' <summary>
    ''' Stores the mode, the allowed edition types and the weight option for use when the form
    ''' loads.
    ''' </summary>
    Public Sub New(ByVal envoiMail As Boolean, ByVal typeDoc As ArrayList, ByVal gestionPoids As Boolean)
        InitializeComponent()

        Me.m_envoiMail = envoiMail
        Me.m_typeDoc = typeDoc
        Me.m_gestionPoids = gestionPoids

    End Sub

    Private Sub XRUListeEditions_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Charger le skin
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        If Me.m_envoiMail = True Then
            ' Shows only layouts whose type is in the supplied list and whose edi_poid equals the
            ' weight flag; for example, a list holding 50 and 40 with the flag False shows label
            ' and article sheet layouts without the weight option.
            XpCollEdition.Criteria = CriteriaOperator.And(New InOperator("edi_typeEdition", m_typeDoc), New BinaryOperator("edi_poid", Me.m_gestionPoids))
            BarBtnSupprimer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarBtnDesigner.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarBtnValider.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarBtnMajVersion.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' In picker mode the grid is read-only with no filter row, and editing, deleting and
            ' designing are hidden, so Valider is the only action.
            Ralnono.skin.GridView.GridNoFilterReadonly(Me.GrvEdition, UnitOfWork1)
            Ralnono.skin.GridView.GridNoButton(Me.GrdEdition)

            Me.GrvEdition.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Never

            '-- Format document
            coledi_user.Visible = False
            coledi_autorizeQteZero.Visible = False
            LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BarBtnRecupFichier.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            '-- Choix repx document
            coledi_cheminFichier.Visible = False
            coledi_Multi.Visible = False
            coledi_poid.Visible = False
            coledi_typeEdition.Visible = False
            RibbonPageGroup3.Visible = False
        Else

            BarBtnSupprimer.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarBtnDesigner.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarBtnValider.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarBtnMajVersion.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            ' In management mode XpCollEdition gets no criteria, so the weight flag only affects
            ' the caption and the value stamped on new rows.
            Ralnono.skin.GridView.GridFilter(Me.GrvEdition, UnitOfWork1)
            Ralnono.skin.GridView.GridNoButton(Me.GrdEdition)

            Ralnono.skin.GridView.GridNoFilter(Me.GrvFichier, UnitOfWork1)
            ' The file grid exposes only the navigator's Remove button, and the new item row is
            ' hidden, so files cannot be added here; removal goes through
            ' GrdCtlFichier_EmbeddedNavigator_ButtonClick.
            Me.GrvFichier.GridControl.UseEmbeddedNavigator = True
            Me.GrvFichier.OptionsView.ShowFooter = True
            Me.GrdCtlFichier.EmbeddedNavigator.Buttons.Remove.Visible = True
            Me.GrvFichier.OptionsView.NewItemRowPosition = Views.Grid.NewItemRowPosition.None

            '-- Choix repx Edition
            coledi_cheminFichier.Visible = True
            coledi_Multi.Visible = True
            coledi_typeEdition.Visible = True
            If m_gestionPoids = True Then
                BarInfo.Caption = "Avec option poids"
            Else
                BarInfo.Caption = "Sans option poids"
            End If

        End If

        ' affiche uniquement la liste de repx de l'utilisateur
        GrvEdition.ActiveFilter.Add(Me.coledi_user, New ColumnFilterInfo("[edi_user] = '" & System.Environment.MachineName & "'", ""))
    End Sub

    ''' <summary>
    ''' Stamps each new layout with the weight flag and the machine name, so the new row still
    ''' passes the user filter added in Load.
    ''' </summary>
    Private Sub GrvEdition_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvEdition.InitNewRow
        GrvEdition.SetFocusedRowCellValue("edi_poid", Me.m_gestionPoids)
        GrvEdition.SetFocusedRowCellValue("edi_user", System.Environment.MachineName)

        If Me.m_gestionPoids Then
            GrvEdition.SetFocusedRowCellValue("edi_poid", Me.m_gestionPoids)
        End If


    End Sub

    ''' <summary>
    ''' Commits every edited row as soon as it is updated, including a path picked through
    ''' RptButtonChemin; on failure the wait form is closed, the exception is logged and the change
    ''' stays pending in UnitOfWork1.
    ''' </summary>
    Private Sub GrvEdition_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvEdition.RowUpdated
        Dim oEdition As ORDER.EDITION = Me.GrvEdition.GetFocusedRow()
        Dim myReport As DevExpress.XtraReports.UI.XtraReport = Nothing

        Dim numRapport As Integer = 0

        Try

            UnitOfWork1.CommitChanges()

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)

            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Handles only the Remove button; the file is looked up again by fic_code so the delete acts
    ''' on the object in UnitOfWork1.
    ''' </summary>
    Private Sub GrdCtlFichier_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlFichier.EmbeddedNavigator.ButtonClick
        ' Delete
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then

            If GrvFichier.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim oLigne As ORDER.FICHIER = UnitOfWork1.FindObject(Of ORDER.FICHIER)(New BinaryOperator("fic_code", Me.GrvFichier.GetFocusedRowCellValue("fic_code")))
                If Not oLigne Is Nothing Then
                    If XtraMessageBox.Show("Voulez-vous supprimer ce fichier ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Try

                            ' PurgeDeletedObjects runs before CommitChanges so the row is
                            ' physically removed, not just marked deleted.
                            UnitOfWork1.Delete(oLigne)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()

                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)
                        End Try

                    End If

                End If

                ' Set whether or not the user confirmed, so the navigator's own removal never runs
                ' for a data row; the new item row falls through to default handling.
                e.Handled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Looks the focused layout up by edi_code; if no row is focused, ToString raises, the
    ''' exception is logged and the form stays open.
    ''' </summary>
    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Dim codeEdi As String

        Try
            codeEdi = GrvEdition.GetFocusedRowCellValue("edi_code").ToString()
            oEdition = UnitOfWork1.FindObject(Of ORDER.EDITION)(New BinaryOperator("edi_code", codeEdi))

            If Not IsNothing(oEdition) Then
                If XtraMessageBox.Show("Voulez-vous choisir ce format : " & oEdition.edi_nomEdition & " ?", "Format", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    oEdition = Nothing
                End If
            End If

            ' The form closes on Yes and on No alike; the caller distinguishes them by whether
            ' oEdition is Nothing.
            Me.Close()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exits quietly when no row with an edi_code is focused.
    ''' </summary>
    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        If IsNothing(GrvEdition.GetFocusedRowCellValue("edi_code")) Then Exit Sub
        Dim codeEdi As String = GrvEdition.GetFocusedRowCellValue("edi_code").ToString()
        Dim oEdition As ORDER.EDITION = UnitOfWork1.FindObject(Of ORDER.EDITION)(New BinaryOperator("edi_code", codeEdi))

        If Not IsNothing(oEdition) Then
            If XtraMessageBox.Show("Voulez-vous supprimer l'edition : " & oEdition.edi_nomEdition & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Try
                    ' The stored file tied to a layout is found by matching name and edition type,
                    ' not by a key.
                    Dim oFich As ORDER.FICHIER = UnitOfWork1.FindObject(Of ORDER.FICHIER)(CriteriaOperator.And(New BinaryOperator("fic_nom", oEdition.edi_nomEdition), New BinaryOperator("fic_typeEdition", oEdition.edi_typeEdition)))
                    If Not IsNothing(oFich) Then
                        ' The file deletion is committed on its own before the layout is deleted,
                        ' so if the second commit fails the file is already gone.
                        UnitOfWork1.Delete(oFich)
                        UnitOfWork1.PurgeDeletedObjects()
                        UnitOfWork1.CommitChanges()
                    End If

                    UnitOfWork1.Delete(oEdition)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    Me.XpCollFichier.Reload()


                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the focused layout in the designer and, after the designer closes, stores the saved
    ''' file back in the database.
    ''' </summary>
    Private Sub BarBtnDesigner_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnDesigner.ItemClick

        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

            ' A handle of zero or more excludes the new item row and group rows, so GetFocusedRow
            ' returns an EDITION.
            If Me.GrvEdition.FocusedRowHandle >= 0 And (Me.GrvEdition.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle) Then
                Dim oEdition As ORDER.EDITION = Me.GrvEdition.GetFocusedRow()
                Dim myReport As DevExpress.XtraReports.UI.XtraReport = Ralnono.Core.Imprimer.getXtraReport(oEdition)

                ' getXtraReport returns Nothing when the layout file cannot be loaded; the wait
                ' form must be closed before the message box or it would stay on screen.
                If IsNothing(myReport) = True Then
                    Ralnono.Core.waitForm.CloseWait(Me)
                    XtraMessageBox.Show("Le fichier " & oEdition.edi_nomEdition & " n'existe pas.", "Ouverture impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' designer blocks until the design window is closed and closes the wait form
                ' itself, so it is reopened here for the save that follows.
                Me.designer(myReport, oEdition)
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

                ' Reads the file the designer saved to edi_cheminFichier and writes it to the
                ' database; the order matters because SaveCommandHandler writes that same path.
                oEdition.saveRepxSql(UnitOfWork1, oEdition.edi_cheminFichier)

                RalnonoFichierPartage.ChargeHashTable()

                GrdEdition.BeginUpdate()
                GrdCtlFichier.BeginUpdate()
                ' DropIdentityMap and DropChanges make the reloads read fresh objects from the
                ' database, and they also discard any uncommitted edits in UnitOfWork1;
                ' BeginUpdate and EndUpdate keep the grids from repainting during the reload.
                UnitOfWork1.DropIdentityMap()
                UnitOfWork1.DropChanges()
                Me.XpCollFichier.Reload()
                Me.XpCollEdition.Reload()
                GrdCtlFichier.EndUpdate()
                GrdEdition.EndUpdate()

                GrvFichier.RefreshData()
                GrvEdition.RefreshData()
                Ralnono.Core.waitForm.CloseWait(Me)
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Ralnono.Core.waitForm.CloseWait(Me)
        End Try

    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the report in a modal design form with a data source chosen by edition type, so the
    ''' Field List shows the matching fields, and routes Save commands to the layout's file path.
    ''' </summary>
    Public Sub designer(ByVal myReport As DevExpress.XtraReports.UI.XtraReport, ByVal oEdition As ORDER.EDITION)
        Dim designForm As New XRDesignFormEx

        Try
            designForm.OpenReport(myReport)

            Dim xpCollLigne As New XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1, New BinaryOperator("doe_code", -1))
            Dim xpCollArticle As New XPCollection(Of ORDER.ARTICLE)(UnitOfWork1, New BinaryOperator("art_code", "", BinaryOperatorType.NotEqual))
            ' Only the type of these collections matters for the Field List; which of them becomes
            ' the data source depends on edi_typeEdition.
            Dim xpCollChantier As New XPCollection(Of VUE_PREPA_RECETTE)(UnitOfWork1, New BinaryOperator("dol_codeComposant", -1))

            Dim myList As FieldListDockPanel = CType(designForm.DesignDockManager(DesignDockPanelType.FieldList), FieldListDockPanel)
            Dim designerHost As System.ComponentModel.Design.IDesignerHost = designForm.DesignPanel.GetService(GetType(System.ComponentModel.Design.IDesignerHost))

            designForm.DesignPanel.ExecCommand(ReportCommand.ShowRulerH)
            designForm.DesignPanel.ExecCommand(ReportCommand.ShowRulerV)

            ' Types 50 and 40 use custom paper with DOCLIGNE fields, types 90 and 120 keep the
            ' report's paper kind and bind ARTICLE or VUE_PREPA_RECETTE, and every other type is
            ' forced to A4 with DOCLIGNE fields.
            If oEdition.edi_typeEdition = 50 Then   '-- Etiquette
                designForm.DesignPanel.Report.PaperKind = System.Drawing.Printing.PaperKind.Custom
                designForm.DesignPanel.Report.DataSource = xpCollLigne

            ElseIf oEdition.edi_typeEdition = 40 Then '-- Fiche article
                designForm.DesignPanel.Report.PaperKind = System.Drawing.Printing.PaperKind.Custom
                designForm.DesignPanel.Report.DataSource = xpCollLigne
                ' A type 40 layout whose name contains Multi also gets a fixed page height of 2970
                ' and width of 2100; these are set before ReportUnit is changed below.
                If oEdition.edi_nomEdition.Contains("Multi") Then
                    designForm.DesignPanel.Report.PageHeight = 2970
                    designForm.DesignPanel.Report.PageWidth = 2100
                End If

            ElseIf oEdition.edi_typeEdition = 90 Then
                designForm.DesignPanel.Report.DataSource = xpCollArticle

            ElseIf oEdition.edi_typeEdition = 120 Then '-- Etiquette recette
                designForm.DesignPanel.Report.DataSource = xpCollChantier

            Else
                designForm.DesignPanel.Report.PaperKind = System.Drawing.Printing.PaperKind.A4
                designForm.DesignPanel.Report.DataSource = xpCollLigne

            End If

            designForm.DesignPanel.Report.ReportUnit = ReportUnit.TenthsOfAMillimeter
            ' Must follow the DataSource assignment, otherwise the Field List keeps the fields of
            ' the previous source.
            myList.UpdateDataSource(designerHost)

            designForm.DesignDockManager(DesignDockPanelType.FieldList).Show()
            ' Save and Save As write straight to the layout's file path instead of prompting for
            ' one.
            designForm.DesignPanel.AddCommandHandler(New SaveCommandHandler(designForm.DesignPanel, oEdition.edi_cheminFichier))
            ' Closed before ShowDialog, because the modal designer blocks this method until it is
            ' closed.
            Ralnono.Core.waitForm.CloseWait(Me)

            designForm.ShowDialog()

            ' Runs after the designer closes whether or not anything was saved; the Finally block
            ' disposes the design form in every case.
            RalnonoFichierPartage.RefreshAll(UnitOfWork1)

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        Finally
            designForm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a layout file and stores its full path in the focused row, which
    ''' RowUpdated then commits.
    ''' </summary>
    Private Sub RptButtonChemin_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RptButtonChemin.ButtonClick
        Dim openDlg As New OpenFileDialog()
        Dim fileInf As Stream = Nothing

        Try

            openDlg.Filter = "repx files (*.repx)|*.repx|All files (*.*)|*.*"
            ' FilterIndex is 1-based, so 2 preselects All files rather than repx files.
            openDlg.FilterIndex = 2
            openDlg.RestoreDirectory = True

            If openDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' The file is opened only to check that it can be read; the stream is closed
                    ' in Finally and only the path is kept.
                    fileInf = openDlg.OpenFile
                    If Not fileInf Is Nothing Then
                        GrvEdition.SetFocusedRowCellValue("edi_cheminFichier", openDlg.FileName)
                    End If
                Catch Ex As Exception
                    MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
                Finally
                    ' S'assure que le fichier est fermé.
                    If Not fileInf Is Nothing Then
                        fileInf.Close()
                    End If
                End Try
            End If
        Catch Ex As Exception
            MessageBox.Show("Le fichier ne peut-être lu. Erreur: " & Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the designer's Save and Save As behaviour with a silent write to a fixed path,
    ''' given by the edition's edi_cheminFichier.
    ''' </summary>
    Public Class SaveCommandHandler
        Implements DevExpress.XtraReports.UserDesigner.ICommandHandler

        Private panel As DevExpress.XtraReports.UserDesigner.XRDesignPanel
        Private chemin As String

        Public Sub New(ByVal panel As DevExpress.XtraReports.UserDesigner.XRDesignPanel, ByVal cheminReport As String)
            Me.panel = panel
            Me.chemin = cheminReport
        End Sub

        Public Function CanHandleCommand(ByVal command As DevExpress.XtraReports.UserDesigner.ReportCommand, ByRef useNextHandler As Boolean) As Boolean Implements DevExpress.XtraReports.UserDesigner.ICommandHandler.CanHandleCommand
            ' For Save, useNextHandler becomes False and the method returns True, so this handler
            ' runs alone; for any other command, such as a zoom, useNextHandler is True and it
            ' returns False, passing the command on.
            useNextHandler = Not (command = DevExpress.XtraReports.UserDesigner.ReportCommand.Save Or command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs)
            Return Not useNextHandler
        End Function

        ''' <summary>
        ''' Only Save and SaveFileAs reach here, so the command is not checked again.
        ''' </summary>
        Public Sub HandleCommand(ByVal command As DevExpress.XtraReports.UserDesigner.ReportCommand, ByVal args() As Object) Implements DevExpress.XtraReports.UserDesigner.ICommandHandler.HandleCommand
            Save()
        End Sub

        Public Sub Save()
            panel.Report.SaveLayout(Me.chemin)
            ' Marking the report as saved tells the designer there are no pending changes.
            panel.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Saved
        End Sub
    End Class

    ''' <summary>
    ''' After new repx files have been placed in the folder, reloads every layout file of this
    ''' machine into the database, then refreshes both grids the same way as after designing.
    ''' </summary>
    Private Sub BarBtnMajVersion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnMajVersion.ItemClick
        Dim xpCollEditionMaj As New XPCollection(Of ORDER.EDITION)(UnitOfWork1)

        Try
            If XtraMessageBox.Show("Après avoir déposé vos nouveaux Repx dans le répertoire. Voulez-vous mettre à jour la table fichier ?", "MAJ version", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                ' Criteria are set before Count is read, so the collection loads only this
                ' machine's layouts.
                xpCollEditionMaj.Criteria = New BinaryOperator("edi_user", System.Environment.MachineName)

                If xpCollEditionMaj.Count > 0 Then
                    For Each oEdition As ORDER.EDITION In xpCollEditionMaj
                        ' Each layout reads its own edi_cheminFichier; an exception on one stops
                        ' the loop, leaving earlier layouts already updated.
                        oEdition.saveRepxSql(UnitOfWork1, oEdition.edi_cheminFichier)
                    Next

                    GrdEdition.BeginUpdate()
                    GrdCtlFichier.BeginUpdate()
                    UnitOfWork1.DropIdentityMap()
                    UnitOfWork1.DropChanges()
                    Me.XpCollFichier.Reload()
                    Me.XpCollEdition.Reload()
                    GrdCtlFichier.EndUpdate()
                    GrdEdition.EndUpdate()

                    GrvFichier.RefreshData()
                    GrvEdition.RefreshData()
                End If

                ' Closed only on the Yes path, because ShowWait is called only there.
                Ralnono.Core.waitForm.CloseWait(Me)
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Ralnono.Core.waitForm.CloseWait(Me)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the focused stored file back to disk through RecupFichier; the button is hidden in
    ''' picker mode.
    ''' </summary>
    Private Sub BarBtnRecupFichier_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnRecupFichier.ItemClick
        Dim focus As Integer = 0

        Try
            If Me.GrvFichier.FocusedRowHandle >= 0 And Me.GrvFichier.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                ' The key is read from the grid and the object is looked up again so the call
                ' works on the instance held by UnitOfWork1.
                focus = CInt(Me.GrvFichier.GetFocusedRowCellValue("fic_code"))

                Dim oFichier As ORDER.FICHIER = UnitOfWork1.FindObject(Of ORDER.FICHIER)(New BinaryOperator("fic_code", focus))
                If Not IsNothing(oFichier) Then
                    If XtraMessageBox.Show("Voulez-vous récupérer le fichier : " & oFichier.fic_nom & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        oFichier.RecupFichier()
                        MsgBox("Récupération terminée. ( voir dans mes documents")
                    End If
                End If
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try


    End Sub
    ''' <summary>
    ''' Refreshes the shared file cache on every close, including the close triggered by Valider in
    ''' picker mode.
    ''' </summary>
    Private Sub XRUListeEditions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RalnonoFichierPartage.RefreshAll(UnitOfWork1)
    End Sub

End Class
