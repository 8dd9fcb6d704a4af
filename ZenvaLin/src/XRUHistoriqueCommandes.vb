' Holds the order-backlog history screen: it saves snapshots of open orders and compares a chosen
' snapshot with the current backlog. The constructor reads the first dossier and uses it to decide
' whether the site column is shown and whether a per-site filter applies. That filter is shared by
' both order queries. Saving a snapshot commits a new history header, then hands each open order
' to historiser with that header. Comparing first clears the current Windows user's rows from the
' temporary table, then fills it in two passes (history lines, then current orders), and finally
' reloads the grid.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class XRUHistoriqueCommandes
    Dim oParametreur As parametreurGrille
    ''' <summary>
    ''' Stays Nothing when no dossier has dos_code of 1 or more; the grid-settings helper and the
    ''' site filter are then never set up.
    ''' </summary>
    Dim oDossier As ORDER.DOSSIER
    ''' <summary>
    ''' Stays Nothing unless per-site rights are on and the current user is found.
    ''' CriteriaOperator.And skips null operands, so both open-order queries then cover every site.
    ''' </summary>
    Private filtreSite As CriteriaOperator = Nothing

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        oDossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
        If Not IsNothing(oDossier) Then
            If oDossier.soc_afficheSite Then
                GridColumnSite.Visible = True
            Else
                GridColumnSite.Visible = False
            End If
            ' Created only inside this branch, which is why Load and Disposed check it for
            ' Nothing.
            oParametreur = New parametreurGrille(UnitOfWork1, Me, BarSubItem1, GridViewZtmp, SvgImageCollection1)

            If oDossier.soc_droitsParSite Then
                Dim oUser As ORDER.UTILISATEUR = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
                If oUser IsNot Nothing Then
                    Dim codesAutorises = oUser.getSitesAutorises(UnitOfWork1)
                    ' Restricts orders to the doe_site codes the user may see. An empty list would
                    ' match no order.
                    filtreSite = New InOperator("doe_site", codesAutorises)
                End If
            End If
        End If
    End Sub

    Private Sub XRUHistoriqueCommandes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridFilterReadOnly(GridViewZtmp, UnitOfWork1)
        formatting()
        ' Applies the saved default grid layout once the skin and the status colours are in place.
        If oParametreur IsNot Nothing Then oParametreur.appliquerParamDefaut()
        colztmp_commentaire.OptionsColumn.ReadOnly = False
        ' The comment column is not read-only, but editing is switched off, so its cells cannot be
        ' typed into.
        colztmp_commentaire.OptionsColumn.AllowEdit = False
    End Sub
    ''' <summary>
    ''' Adds four cell colour rules on the status column; ApplyToRow False limits the colour to that
    ''' cell. Added lines are green, initial lines orange, modified lines dark orange and deleted
    ''' lines red. BackColor2 gives each cell a two-colour fill.
    ''' </summary>
    Sub formatting()
        Dim oCurrentStyle As StyleFormatCondition
        oCurrentStyle = New StyleFormatCondition
        oCurrentStyle.ApplyToRow = False
        oCurrentStyle.Column = GridViewZtmp.Columns("ztmp_statut")
        oCurrentStyle.Appearance.BackColor = Color.Green
        oCurrentStyle.Appearance.BackColor2 = Color.LawnGreen
        oCurrentStyle.Appearance.ForeColor = Color.Black
        oCurrentStyle.Appearance.Options.UseBackColor = True
        oCurrentStyle.Appearance.Options.UseForeColor = True
        oCurrentStyle.Condition = FormatConditionEnum.Expression
        ' The expression compares the exact status text, so a status spelled any other way gets no
        ' colour.
        oCurrentStyle.Expression = "[ztmp_statut] = 'Ligne ajoutée'"
        GridViewZtmp.FormatConditions.Add(oCurrentStyle)

        oCurrentStyle = New StyleFormatCondition
        oCurrentStyle.ApplyToRow = False
        oCurrentStyle.Column = GridViewZtmp.Columns("ztmp_statut")
        oCurrentStyle.Appearance.BackColor = Color.Orange
        oCurrentStyle.Appearance.BackColor2 = Color.DarkOrange
        oCurrentStyle.Appearance.ForeColor = Color.Black
        oCurrentStyle.Appearance.Options.UseBackColor = True
        oCurrentStyle.Appearance.Options.UseForeColor = True
        oCurrentStyle.Condition = FormatConditionEnum.Expression
        oCurrentStyle.Expression = "[ztmp_statut] = 'Ligne initiale'"
        GridViewZtmp.FormatConditions.Add(oCurrentStyle)

        oCurrentStyle = New StyleFormatCondition
        oCurrentStyle.ApplyToRow = False
        oCurrentStyle.Column = GridViewZtmp.Columns("ztmp_statut")
        oCurrentStyle.Appearance.BackColor = Color.DarkOrange
        oCurrentStyle.Appearance.BackColor2 = Color.Orange
        oCurrentStyle.Appearance.ForeColor = Color.Black
        oCurrentStyle.Appearance.Options.UseBackColor = True
        oCurrentStyle.Appearance.Options.UseForeColor = True
        oCurrentStyle.Condition = FormatConditionEnum.Expression
        oCurrentStyle.Expression = "[ztmp_statut] = 'Ligne modifiée'"
        GridViewZtmp.FormatConditions.Add(oCurrentStyle)

        oCurrentStyle = New StyleFormatCondition
        oCurrentStyle.ApplyToRow = False
        oCurrentStyle.Column = GridViewZtmp.Columns("ztmp_statut")
        oCurrentStyle.Appearance.BackColor = Color.Red
        oCurrentStyle.Appearance.BackColor2 = Color.MistyRose
        oCurrentStyle.Appearance.ForeColor = Color.Black
        oCurrentStyle.Appearance.Options.UseBackColor = True
        oCurrentStyle.Appearance.Options.UseForeColor = True
        oCurrentStyle.Condition = FormatConditionEnum.Expression
        oCurrentStyle.Expression = "[ztmp_statut] = 'Ligne supprimée'"
        GridViewZtmp.FormatConditions.Add(oCurrentStyle)
    End Sub

    ''' <summary>
    ''' Saves the current backlog after confirmation. The buttons are disabled and a wait form is
    ''' shown while it runs, then everything is restored whether it succeeded or not.
    ''' </summary>
    Private Sub BarBtnArrete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnArrete.ItemClick
        If XtraMessageBox.Show("Etes vous sûr de vouloir mémoriser l'encours des commandes ?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            BarBtnArrete.Enabled = False
            BarBtnFermer.Enabled = False
            SplComparer.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Dim oHistoriqueEntete As New HISTO_COMMANDE_ENTETE(UnitOfWork1)
            ' The header records the time and both the Windows account and the application user
            ' code.
            oHistoriqueEntete.hie_date = Now
            oHistoriqueEntete.hie_user = Environment.UserName
            oHistoriqueEntete.hie_utilisateur = GlobCodeUtilisateur
            oHistoriqueEntete.Save()
            Try
                ' The header is committed before the loop, so each order is historised against a
                ' saved header. If this commit throws, no order is processed and the error is only
                ' logged.
                UnitOfWork1.CommitChanges()

                ' The same criteria as the comparison's third stage: order type 20, not closed,
                ' and the optional site filter.
                Using oEncours As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1, CriteriaOperator.And(New BinaryOperator("dot_code", 20), New BinaryOperator("doe_cloture", False), filtreSite))
                    For Each oCommande As ORDER.DOCENTETE In oEncours
                        oCommande.historiser(UnitOfWork1, oHistoriqueEntete)
                    Next
                End Using

                ' Reloads the header collection so the new snapshot can be picked without
                ' reopening the screen.
                XpCollHistoEntete.Reload()
                XtraMessageBox.Show("L'encours des commandes a bien été mémorisé.", "Fin du traitement", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
            SplashScreenManager.CloseForm()

            Me.Cursor = Cursors.Default
            BarBtnArrete.Enabled = True
            BarBtnFermer.Enabled = True
            SplComparer.Enabled = True
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the comparison in three stages, each moving the progress bar through its own band: 0
    ''' to 30 while clearing, 30 to 80 for history lines, 80 to 100 for current orders. Nothing
    ''' happens unless a snapshot is selected and confirmed.
    ''' </summary>
    Private Sub SplComparer_Click(sender As Object, e As EventArgs) Handles SplComparer.Click
        Dim iProgress As Integer
        Dim bEchec As Boolean = False
        If LkpVersion.EditValue IsNot Nothing Then
            If XtraMessageBox.Show("Etes vous sûr de vouloir comparer l'encours des commandes actuelles avec celui du " + LkpVersion.Text + " ?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                BarBtnArrete.Enabled = False
                BarBtnFermer.Enabled = False
                SplComparer.Enabled = False
                Me.Cursor = Cursors.WaitCursor
                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                LayoutCtrlProgress.Text = "Initialisation du comparatif..."
                ProgressBarControl1.EditValue = 0
                LayoutCtrlProgress.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' The temporary table is shared. Scoping it to the Windows user name means each
                ' user only clears and sees their own rows.
                XpCollZtmp.Criteria = New BinaryOperator("ztmp_user", Environment.UserName)
                ' With DeleteObjectOnRemove set, Remove marks each row for deletion, and the
                ' commit below deletes it. The loop keeps removing the first row until the
                ' collection is empty.
                XpCollZtmp.DeleteObjectOnRemove = True
                iProgress = XpCollZtmp.Count()
                While XpCollZtmp.Count() > 0
                    XpCollZtmp.Remove(XpCollZtmp.Object(0))
                    ' With 60 rows, removing the first leaves 59, which gives 29.5. The value
                    ' falls toward 0 as the table empties. With no rows the loop never runs, so
                    ' there is no division by zero.
                    ProgressBarControl1.EditValue = XpCollZtmp.Count() * 30 / iProgress
                End While
                Try
                    UnitOfWork1.CommitChanges()
                    ' Looks up the selected snapshot by its code. If it is not found, both
                    ' comparison stages are skipped, but the success message still appears.
                    Dim oHistoriqueEntete As HISTO_COMMANDE_ENTETE = UnitOfWork1.FindObject(Of HISTO_COMMANDE_ENTETE)(New BinaryOperator("hie_code", LkpVersion.EditValue))
                    If oHistoriqueEntete IsNot Nothing Then
                        LayoutCtrlProgress.Text = "Génération du comparatif..."
                        ProgressBarControl1.EditValue = 30
                        Dim iCpt As Integer
                        Using oHistoriqueLigne As New XPCollection(Of HISTO_COMMANDE_LIGNE)(UnitOfWork1, New BinaryOperator("hie_code", LkpVersion.EditValue))
                            For Each oHistoLigne As HISTO_COMMANDE_LIGNE In oHistoriqueLigne
                                iCpt += 1
                                ' For 200 history lines, the 50th gives 30 + 12.5 = 42.5 and the
                                ' last gives 80.
                                ProgressBarControl1.EditValue = 30 + iCpt * 50 / oHistoriqueLigne.Count
                                ' A line whose order no longer exists produces a deleted-header
                                ' row. If the order exists but is closed, the line is skipped. If
                                ' the order is open, a missing order line gives a deleted row and
                                ' a present one gives a modified row.
                                If oHistoLigne.doe_code IsNot Nothing Then
                                    If Not oHistoLigne.doe_code.doe_cloture Then
                                        If oHistoLigne.dol_code Is Nothing Then
                                            oHistoLigne.genererLigneSupprimee(UnitOfWork1)
                                        Else
                                            oHistoLigne.genererLigneModifiee(UnitOfWork1)
                                        End If
                                    End If
                                Else
                                    oHistoLigne.genererEnteteSupprimee(UnitOfWork1)
                                End If
                            Next
                            Try
                                ' A failed commit is logged and flagged, and the next stage still runs.
                                UnitOfWork1.CommitChanges()
                            Catch ex As Exception
                                bEchec = True
                                Ralnono.Core.Messaging.LogMsg(ex)
                            End Try
                        End Using
                        LayoutCtrlProgress.Text = "Gestion des lignes ajoutées..."
                        ProgressBarControl1.EditValue = 80
                        Dim iCpt1 As Integer
                        ' This pass goes over current open orders against the snapshot header.
                        ' Lines that are new since the snapshot are handled here.
                        Using oCurrentOrder As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1, CriteriaOperator.And(New BinaryOperator("dot_code", 20), New BinaryOperator("doe_cloture", False), filtreSite))
                            For Each oCurrent As ORDER.DOCENTETE In oCurrentOrder
                                iCpt1 += 1
                                ' For 40 orders, the 10th gives 80 + 5 = 85.
                                ProgressBarControl1.EditValue = 80 + iCpt1 * 20 / oCurrentOrder.Count
                                oCurrent.genererComparatifEnCours(UnitOfWork1, oHistoriqueEntete)
                            Next
                            Try
                                UnitOfWork1.CommitChanges()
                            Catch ex As Exception
                                bEchec = True
                                Ralnono.Core.Messaging.LogMsg(ex)
                            End Try
                        End Using
                        LayoutCtrlProgress.Text = "Chargement des données"
                        ' Resets the criteria so the grid reloads this user's freshly written
                        ' rows.
                        XpCollZtmp.Criteria = New BinaryOperator("ztmp_user", Environment.UserName)
                        If ToggleSwitch1.IsOn Then
                            XpCollZtmp.Filter = Nothing
                        Else
                            ' With the switch off, rows with the initial-line status are hidden
                            ' and only the differences remain.
                            XpCollZtmp.Filter = New BinaryOperator("ztmp_statut", "ligne initiale", BinaryOperatorType.NotEqual)
                        End If
                        ProgressBarControl1.EditValue = 100
                    End If
                Catch ex As Exception
                    bEchec = True
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try
                ' The preparation button is enabled after every comparison, even a failed one.
                BarButtonPrepaHisto.Enabled = True
                LayoutCtrlProgress.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                SplashScreenManager.CloseForm()

                ' A failure in any stage only sets bEchec and logs the error; the user then simply
                ' gets no success message.
                If Not bEchec Then
                    XtraMessageBox.Show("Le comparatif a bien été généré.", "Fin du traitement", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Me.Cursor = Cursors.Default
                BarBtnArrete.Enabled = True
                BarBtnFermer.Enabled = True
                SplComparer.Enabled = True
            End If
        End If
    End Sub

    Private Sub BarBtnExportXLS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExportXLS.ItemClick
        ' Exports only when this user's comparison holds rows.
        If XpCollZtmp.Count > 0 Then
            Ralnono.skin.GridView.ExportExcel(GridViewZtmp, "ComparatifEnCoursCommandes.xls")
        End If
    End Sub

    ''' <summary>
    ''' Applies the same filter as the end of the comparison, so the switch can change the view
    ''' without rebuilding it.
    ''' </summary>
    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        If ToggleSwitch1.IsOn Then
            XpCollZtmp.Filter = Nothing
        Else
            XpCollZtmp.Filter = New BinaryOperator("ztmp_statut", "ligne initiale", BinaryOperatorType.NotEqual)
        End If
    End Sub

    ''' <summary>
    ''' Disposes the grid-settings helper, if one was created, then forces a garbage collection.
    ''' </summary>
    Private Sub XRUHistoriqueCommandes_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If oParametreur IsNot Nothing Then oParametreur.Dispose()
        oParametreur = Nothing
        System.GC.Collect()
    End Sub

    Private Sub BarButtonPrepaHisto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrepaHisto.ItemClick
        Dim oHistoriqueEntete As HISTO_COMMANDE_ENTETE
        ' The warning does not stop the method. The lookup below still runs, and the form opens
        ' only when a header matching the selection is found.
        If LkpVersion.EditValue Is Nothing Then Ralnono.Core.Messaging.ShowWarningMsg("Vous devez sélectionner une date d'historique pour lancer la préparation", "Erreur")
        oHistoriqueEntete = UnitOfWork1.FindObject(Of HISTO_COMMANDE_ENTETE)(New BinaryOperator("hie_code", LkpVersion.EditValue))
        If oHistoriqueEntete IsNot Nothing Then
            Dim ofprep As New XRUAnalyseCommande
            ' The analysis form receives the selected snapshot header before it is shown inside
            ' the same MDI parent.
            ofprep.SetComparatif(oHistoriqueEntete)
            ofprep.MdiParent = MdiParent
            ofprep.Show()
        End If
    End Sub
End Class
