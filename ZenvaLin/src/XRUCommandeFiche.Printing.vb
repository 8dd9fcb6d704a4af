' Handles the order form's print and toolbar actions: printing the current document or a ticket,
' adding lines and clients, transferring documents and numbering a new piece. Printing starts in
' SplImprimer_Click. It reads the DOSSIER settings row and then either loads a stored REPX layout
' through ImprimeRepx, or builds a compiled report chosen by m_typedoc and m_gestionPoid and
' passes it to ImprimeReport. Both print paths keep only DOCLIGNE rows of the current header with
' dol_imprimer set. When a save directory is configured, both also preset export and email
' options. The client buttons open dialogs that receive LkpClient, then refresh the client list
' and the delivery lookup's placeholder, using form fields such as UnitOfWork1, ocom, m_typedoc
' and m_new.
#Region "Imports"

Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.PivotFieldCollection
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.Xpo.Helpers
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI

#End Region

Partial Public Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

#Region "Impressions"
    ''' <summary>
    ''' Chooses between a stored REPX layout and a compiled report. The wait form is closed on both
    ''' the normal path and the error path, so it does not stay open after an exception.
    ''' </summary>
    Private Sub SplImprimer_Click(sender As Object, e As EventArgs)

        ' The always-true criterion returns the first DOSSIER found, and the code uses it as the
        ' settings row. A Nothing result only fails at the first property read inside the Try,
        ' where it is logged.
        Dim odos As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(CriteriaOperator.Parse("1=1"))

        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

            'Edition REPX
            If odos.dos_editionRepx Then
                ImprimeRepx(odos)
            Else
                ' m_typedoc picks the report family: 30 for quotes, 20 for orders and 10 for the
                ' purchase order reports; any other value prints nothing. Inside each case,
                ' m_gestionPoid picks the variant with weight columns or the _sansPoid one.
                Select Case m_typedoc
                    Case 30
                        'Devis
                        If m_gestionPoid Then
                            ' Quote reports are built from the whole DOSSIER, while the order
                            ' reports below receive only soc_imprCodeBarre.
                            Dim rptDev As XrptDevis = New XrptDevis(odos)
                            ImprimeReport(odos, rptDev)
                        Else
                            Dim rptDev As XrptDevis_sansPoid = New XrptDevis_sansPoid(odos)
                            ImprimeReport(odos, rptDev)
                        End If
                    Case 20
                        'Commande
                        If m_gestionPoid Then
                            Dim rptCom As XrptCommande = New XrptCommande(odos.soc_imprCodeBarre)
                            ImprimeReport(odos, rptCom)
                        Else
                            Dim rptCom As XrptCommande_sansPoid = New XrptCommande_sansPoid(odos.soc_imprCodeBarre)
                            ImprimeReport(odos, rptCom)
                        End If
                    Case 10
                        If m_gestionPoid Then
                            Dim rptCom As XrptCommandeAchat = New XrptCommandeAchat(odos.soc_imprCodeBarre)
                            ImprimeReport(odos, rptCom)
                        Else
                            Dim rptCom As XrptCommandeAchat_sansPoid = New XrptCommandeAchat_sansPoid(odos.soc_imprCodeBarre)
                            ImprimeReport(odos, rptCom)
                        End If
                End Select
            End If
            Ralnono.Core.waitForm.CloseWait(Me)

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub




    '#Region "Affichage REPX"
    Private Function ImprimeRepx(odoss As ORDER.DOSSIER) As Boolean
        ' Prints through a layout file registered in EDITION and returns True once the report has
        ' been previewed and sent to the printer. It returns False when the header is incomplete,
        ' when no EDITION row matches, or when any step throws (the exception is logged).
        ' SplImprimer_Click ignores the result.
        Dim xrpt As DevExpress.XtraReports.UI.XtraReport
        Dim ocolLig = New XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1)
        Dim coll As ArrayList = Nothing
        Dim criteriaOp As CriteriaOperator = Nothing
        Dim Titre As String = ""
        Dim NomEntreprise As String = ""

        Try
            ' The title prefix comes from the DOCTYPE whose dot_code equals m_typedoc; without one
            ' it falls back to the bare number prefix. For a dot_titre of Devis and a piece D0042,
            ' the file name and subject below become "Devis n° D0042".
            Dim TDoc = UnitOfWork1.FindObject(Of ORDER.DOCTYPE)(New BinaryOperator("dot_code", m_typedoc))

            If Not IsNothing(TDoc) Then
                Titre = TDoc.dot_titre & " n° "
            Else
                Titre = "n° "
            End If

            ' Both the client lookup text and the piece number must be filled. One empty field is
            ' enough to stop before anything is committed.
            If (String.IsNullOrEmpty(LkpClient.Text)) Or (String.IsNullOrEmpty(doe_pieceTextEdit.Text)) Then
                XtraMessageBox.Show("L'entête n'est pas renseignée. Veuillez saisir un numéro de document et un client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' The header is the current row of the CurrencyManager for XpCollCommande, so printing
            ' follows whatever record the form displays.
            Dim docEntet As ORDER.DOCENTETE = CType(TryCast(BindingContext(XpCollCommande), CurrencyManager).Current, ORDER.DOCENTETE)

            ' Pending edits are committed before the layout lookup and the line query, so the
            ' printout is built from stored data.
            UnitOfWork1.CommitChanges()
            ' A layout is matched on both the document type and the weight flag, so each pair of
            ' values can point to its own REPX file.
            Dim oEdit = UnitOfWork1.FindObject(Of ORDER.EDITION)(CriteriaOperator.And(New BinaryOperator("edi_typeEdition", m_typedoc), New BinaryOperator("edi_poid", m_gestionPoid)))

            If Not IsNothing(oEdit) Then
                'Fichier partagé
                If oEdit.fic_code > 0 Then
                    xrpt = DevExpress.XtraReports.UI.XtraReport.FromStream(RalnonoFichierPartage.GetMemoryStream("E" & oEdit.fic_code), True)
                Else
                    xrpt = DevExpress.XtraReports.UI.XtraReport.FromFile(oEdit.edi_cheminFichier, True)
                End If

                If Not IsNothing(odoss) Then
                    ' With dos_logoRepx set, the logo parameter is emptied; otherwise it receives
                    ' the company image path.
                    If odoss.dos_logoRepx Then
                        xrpt.Parameters.Item("paramLogo").Value = ""
                    Else
                        xrpt.Parameters.Item("paramLogo").Value = odoss.soc_CheminImage
                    End If

                    xrpt.Parameters.Item("paramPiedPageVisible").Value = odoss.dos_gestionCartouchePied

                    xrpt.Parameters.Item("paramTitre").Value = odoss.soc_raisonsociale

                    ' The address text comes from getEditionAdresse; NomEntreprise only carries it
                    ' to the parameter.
                    NomEntreprise = getEditionAdresse(odoss)

                    xrpt.Parameters.Item("paramAdresse").Value = NomEntreprise
                    xrpt.Parameters.Item("paramTelephone").Value = odoss.soc_tel
                End If

                ' Only lines of this header flagged dol_imprimer are printed; lines with the flag
                ' off are left out of the document.
                ocolLig.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code", docEntet.doe_code), New BinaryOperator("dol_imprimer", True))
                xrpt.DataSource = ocolLig
                xrpt.CreateDocument()
                ' ShowRibbonPreview opens the preview without waiting for it to close, so the
                ' direct print command runs straight after and sends the document to the default
                ' printer.
                xrpt.ShowRibbonPreview()
                xrpt.PrintingSystem.ExecCommand(DevExpress.XtraPrinting.PrintingSystemCommand.PrintDirect)

                ' Export defaults are preset only when a save directory is configured. Files go to
                ' that directory, named with the title plus piece, without an options prompt. The
                ' email export goes to the client's billing name and email, or is left blank when
                ' the client has no email; the subject is set in both cases.
                If Not [String].IsNullOrEmpty(odoss.soc_repertoireSauvEdition) Then
                    With xrpt.PrintingSystem.ExportOptions
                        .PrintPreview.ActionAfterExport = DevExpress.XtraPrinting.ActionAfterExport.None
                        .PrintPreview.DefaultDirectory = odoss.soc_repertoireSauvEdition
                        .PrintPreview.DefaultFileName = Titre + docEntet.doe_piece
                        .PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingDefaultPath
                        .PrintPreview.ShowOptionsBeforeExport = False

                        If Not [String].IsNullOrEmpty(docEntet.doe_tiers.cli_email) Then
                            .Email.RecipientAddress = docEntet.doe_tiers.cli_email
                            .Email.RecipientName = docEntet.doe_tiers.cli_facintitule
                            .Email.Subject = Titre + docEntet.doe_piece
                        Else
                            .Email.RecipientAddress = ""
                            .Email.RecipientName = ""
                            .Email.Subject = Titre + docEntet.doe_piece
                        End If

                    End With
                End If

                Return True
            Else
                XtraMessageBox.Show("Aucune Edition. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function
    '#End Region


    Private Function ImprimeReport(odoss As ORDER.DOSSIER, xrpt As DevExpress.XtraReports.UI.XtraReport) As Boolean
        ' Prints a compiled report passed in by SplImprimer_Click, using the form-level ocom
        ' header rather than the CurrencyManager. It returns False on an incomplete header or a
        ' logged exception, and True after the preview closes.
        Dim ocolLig = New XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1)
        Dim coll As ArrayList = Nothing
        Dim criteriaOp As CriteriaOperator = Nothing
        Dim NomEntreprise As String = ""
        Dim TDoc As ORDER.DOCTYPE
        Dim Titre As String = ""

        Try

            If (String.IsNullOrEmpty(LkpClient.Text)) Or (String.IsNullOrEmpty(doe_pieceTextEdit.Text)) Then
                XtraMessageBox.Show("L'entête n'est pas renseignée. Veuillez saisir un numéro de document et un client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If Not IsNothing(odoss) Then
                ' The logo parameter is set only when the image file exists, so a missing or empty
                ' path leaves the report's own default value.
                If File.Exists(odoss.soc_CheminImage) Then
                    xrpt.Parameters("ParamLogo").Value = odoss.soc_CheminImage
                End If
            End If

            ' Same line filter as the REPX path: this header's lines with dol_imprimer True.
            ocolLig.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code", ocom.doe_code), New BinaryOperator("dol_imprimer", True))

            xrpt.DataSource = ocolLig

            Dim oXrpt As XrptSsEtatAllergene = New XrptSsEtatAllergene()
            ' The keys returned for this header become an In filter on the sub-report's allergen
            ' article collection; for example, keys 4 and 9 give art_code!Key In (4, 9).
            coll = getListeArticleAllergene(ocom.doe_code)
            If coll.Count > 0 Then
                criteriaOp = New InOperator("art_code!Key", coll)
                oXrpt.XpCollArtAllerg.Criteria = criteriaOp

                ' Every sub-report control in every band gets the same allergen report. This loop
                ' runs only when at least one article has allergens.
                For Each band As DevExpress.XtraReports.UI.Band In xrpt.Bands
                    For Each ctrl As DevExpress.XtraReports.UI.XRControl In band.Controls
                        ' Only controls placed directly in a band are checked; a sub-report nested
                        ' inside another container control is not reached by this loop.
                        If TypeOf (ctrl) Is DevExpress.XtraReports.UI.XRSubreport Then
                            Dim Ssreport As DevExpress.XtraReports.UI.XRSubreport = CType(ctrl, DevExpress.XtraReports.UI.XRSubreport)
                            Ssreport.ReportSource = oXrpt
                        End If
                    Next
                Next
            End If

            ' The report footer follows the setting whether or not any article has allergens.
            If Not IsNothing(odoss) AndAlso Not odoss.dos_gestionCartouchePied Then
                For Each band As DevExpress.XtraReports.UI.Band In xrpt.Bands
                    If TypeOf (band) Is DevExpress.XtraReports.UI.ReportFooterBand Then
                        band.Visible = False
                    End If
                Next
            End If

            ' The title prefix is built as in ImprimeRepx, from the DOCTYPE matching m_typedoc.
            TDoc = UnitOfWork1.FindObject(Of ORDER.DOCTYPE)(New BinaryOperator("dot_code", m_typedoc))

            If Not IsNothing(TDoc) Then
                Titre = TDoc.dot_titre & " n° "
            Else
                Titre = "n° "
            End If

            ' Here the options are set on the report's own ExportOptions before CreateDocument,
            ' with the same file and email defaults as the REPX path.
            If Not [String].IsNullOrEmpty(odoss.soc_repertoireSauvEdition) Then
                With xrpt.ExportOptions
                    .PrintPreview.ActionAfterExport = DevExpress.XtraPrinting.ActionAfterExport.None
                    .PrintPreview.DefaultDirectory = odoss.soc_repertoireSauvEdition
                    .PrintPreview.DefaultFileName = Titre + ocom.doe_piece
                    .PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingDefaultPath
                    .PrintPreview.ShowOptionsBeforeExport = False

                    If Not [String].IsNullOrEmpty(ocom.doe_tiers.cli_email) Then
                        .Email.RecipientAddress = ocom.doe_tiers.cli_email
                        .Email.RecipientName = ocom.doe_tiers.cli_facintitule
                        .Email.Subject = Titre + ocom.doe_piece
                    Else
                        .Email.RecipientAddress = ""
                        .Email.RecipientName = ""
                        .Email.Subject = Titre + ocom.doe_piece
                    End If

                End With
            End If

            xrpt.CreateDocument()
            ' ShowPreviewDialog is modal, so the method returns only after the user closes the
            ' preview; printing is left to the preview's own commands.
            xrpt.ShowPreviewDialog()

            Return True

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False

        End Try
    End Function
#End Region


    ''' <summary>
    ''' Prints the compact ticket layout for the displayed header. The three branches apply the same
    ''' empty-field test and differ only in wording: supplier for type 10, quote for type 30, client
    ''' order otherwise.
    ''' </summary>
    Private Sub SplTicket_Click(sender As Object, e As EventArgs)
        If m_typedoc = 10 Then
            If (String.IsNullOrEmpty(LkpClient.Text)) Or (String.IsNullOrEmpty(doe_pieceTextEdit.Text)) Then
                XtraMessageBox.Show("L'entête n'est pas renseignée. Veuillez saisir un numéro de commande et un Fournisseur. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf m_typedoc = 30 Then
            If (String.IsNullOrEmpty(LkpClient.Text)) Or (String.IsNullOrEmpty(doe_pieceTextEdit.Text)) Then
                XtraMessageBox.Show("L'entête n'est pas renseignée. Veuillez saisir un numéro de devis et un client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Else
            If (String.IsNullOrEmpty(LkpClient.Text)) Or (String.IsNullOrEmpty(doe_pieceTextEdit.Text)) Then
                XtraMessageBox.Show("L'entête n'est pas renseignée. Veuillez saisir un numéro de commande et un client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        Dim xrpt As New XrptCommandeTicket

        ' This local ocom shadows the form field and takes the header from the CurrencyManager.
        ' Changes are committed before the ticket query runs.
        Dim ocom As ORDER.DOCENTETE = CType(TryCast(BindingContext(XpCollCommande), CurrencyManager).Current, ORDER.DOCENTETE)
        UnitOfWork1.CommitChanges()

        Dim odoss As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(CriteriaOperator.Parse("1=1"))
        If Not IsNothing(odoss) Then
            ' The ticket's company label is filled from the settings row's soc_raisonsociale when
            ' a DOSSIER exists.
            xrpt.XrLabelNomEntreprise.Text = odoss.soc_raisonsociale
            If File.Exists(odoss.soc_CheminImage) Then
                xrpt.XrLabelNomEntreprise.Text = odoss.soc_raisonsociale
            End If
        End If

        ' The ticket binds through its own XpCollCommande, filtered like the other print paths to
        ' the printable lines of this header.
        xrpt.XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code", ocom.doe_code), New BinaryOperator("dol_imprimer", True))
        xrpt.CreateDocument()
        xrpt.ShowPreviewDialog()
    End Sub


    ''' <summary>
    ''' Adds the article chosen in LkpArticle as a new grid line; nothing happens when no article is
    ''' selected. The value is written to the art_code!Key field, then focus moves to the quantity
    ''' column so the user types the quantity next.
    ''' </summary>
    Private Sub SplAjoutArticle_Click(sender As Object, e As EventArgs) Handles SplAjoutArticle.Click
        If Not String.IsNullOrEmpty(CStr(LkpArticle.EditValue)) Then
            GrvLigne.AddNewRow()
            GrvLigne.FocusedColumn = colart_code
            GrvLigne.SetFocusedRowCellValue("art_code!Key", LkpArticle.EditValue)
            GrvLigne.Focus()
            GrvLigne.FocusedColumn = coldol_quantite
        End If
    End Sub

    ''' <summary>
    ''' Opens the client creation form with LkpClient passed in, then reads LkpClient.EditValue as
    ''' the client to use. A header is created only when a client value is present. The client
    ''' collection is then reloaded so that a new client appears in the lookup.
    ''' </summary>
    Private Sub SplAjoutClient_Click(sender As Object, e As EventArgs) Handles SplAjoutClient.Click

        Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

        Dim Client As New XRUClientFiche("", m_typedoc, LkpClient)
        Client.Tag = "Nouveau client"
        Client.StartPosition = FormStartPosition.CenterScreen

        Client.ShowDialog()

        Ralnono.Core.waitForm.CloseWait(Me)

        If LkpClient.EditValue IsNot Nothing Then
            CreationEntete(m_typedoc, LkpClient.EditValue.ToString, doe_pieceTextEdit.Text)
        End If
        XpCollClient.Reload()
        ActualiseClient()

        Dim oclient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))

        ' Delivery addresses are filtered to the selected client. When it has none, the empty
        ' delivery lookup shows the billing address as its placeholder, for example "3 rue Haute -
        ' 69001 Lyon", or a generic billing text when the client row is not found.
        XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
        If XpVwLiv.Count = 0 Then
            If Not IsNothing(oclient) Then
                LkpLivraison.Properties.NullText = oclient.cli_facadresse1 + " - " + oclient.cli_faccodepostal + " " + oclient.cli_facville
            Else
                LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the client search form with LkpClient passed in. Unlike the creation button, no header
    ''' is created afterwards; only the delivery placeholder is refreshed for the client now in
    ''' LkpClient.
    ''' </summary>
    Private Sub Spl_LoupeClient_Click(sender As Object, e As EventArgs) Handles Spl_LoupeClient.Click

        Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

        Dim Client As New XRUClient("", m_typedoc, LkpClient)
        Client.StartPosition = FormStartPosition.CenterScreen
        Client.ShowDialog()

        Ralnono.Core.waitForm.CloseWait(Me)

        Dim oclient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))

        XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
        If XpVwLiv.Count = 0 Then
            If Not IsNothing(oclient) Then
                LkpLivraison.Properties.NullText = oclient.cli_facadresse1 + " - " + oclient.cli_faccodepostal + " " + oclient.cli_facville
            Else
                LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
            End If
        End If

    End Sub

    Private Sub Spl_Commentaire_Click(sender As Object, e As EventArgs) Handles Spl_Commentaire.Click
        ' A client must be selected first; focus returns to the lookup so the user can pick one.
        If LkpClient.EditValue Is Nothing OrElse String.IsNullOrEmpty(LkpClient.EditValue.ToString) Then
            XtraMessageBox.Show("Vous devez saisir le numéro de client", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            LkpClient.Focus()
            Exit Sub
        End If

        ' Type 10 opens the card in FOURNISSEUR mode and every other type in CLIENT mode; the wait
        ' form wraps each modal dialog.
        If m_typedoc = 10 Then
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim dlg As New XRUClientFiche(LkpClient.EditValue.ToString, "FOURNISSEUR")
            dlg.StartPosition = FormStartPosition.CenterScreen
            dlg.ShowDialog()
            Ralnono.Core.waitForm.CloseWait(Me)
        Else
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim dlg As New XRUClientFiche(LkpClient.EditValue.ToString, "CLIENT")
            dlg.StartPosition = FormStartPosition.CenterScreen
            dlg.ShowDialog()
            Ralnono.Core.waitForm.CloseWait(Me)
        End If

        Dim oEntete As ORDER.DOCENTETE = CType(TryCast(BindingContext(XpCollCommande), CurrencyManager).Current, ORDER.DOCENTETE)
        ActualiseClient()
        XpCollClient.Reload()

        Dim oclient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))

        XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
        ' Here the generic billing text is used only when no header is current. With a header but
        ' no matching client row, the placeholder keeps its previous text.
        If XpVwLiv.Count = 0 Then
            If Not IsNothing(oEntete) Then
                If Not IsNothing(oclient) Then
                    LkpLivraison.Properties.NullText = oclient.cli_facadresse1 + " - " + oclient.cli_faccodepostal + " " + oclient.cli_facville
                End If
            Else
                LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
            End If
        End If

        ' CreationEntete runs after every visit to the client card, with the client code and the
        ' current piece number.
        CreationEntete(m_typedoc, LkpClient.EditValue.ToString, doe_pieceTextEdit.Text)

    End Sub

    ''' <summary>
    ''' Transfers the form-level header to a following document type. An order (20) becomes an
    ''' invoice (100), and a validated invoice (100) produces a credit note (110). Both ask for
    ''' confirmation and a document date; other types do nothing.
    ''' </summary>
    Private Sub BarBtnTransfert_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnTransfert.ItemClick

        Dim ret = ""
        Dim pDate As Date = Nothing

        Try
            If Not IsNothing(ocom) Then
                ' m_typedoc is not changed in this handler, so at most one of the two blocks runs
                ' per click.
                If m_typedoc = 20 Then
                    ret = "Etes-vous sûr de vouloir transférer la commande N° " & ocom.doe_piece & " en facture ? " & vbNewLine & "Vous ne pourrez plus modifier cette commande."
                    Select Case XtraMessageBox.Show(ret, "Transfert", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Case DialogResult.Yes
                            ' displayDateDoc asks for the date of the target document type. The
                            ' transfer runs only when the returned date differs from the default
                            ' Date value, so a date left at its default cancels it.
                            pDate = Ralnono.Core.Messaging.displayDateDoc(100, ocom)
                            If Not IsNothing(pDate) And Date.Compare(Nothing, pDate) <> 0 Then
                                ocom.TransfererDoc(UnitOfWork1, Me, ocom.doe_code, 100, pDate)
                            End If
                    End Select
                End If

                If m_typedoc = 100 Then
                    ' Only a validated invoice can produce a credit note; an unvalidated one is
                    ' still editable and just gets an information message.
                    If ocom.doe_estDocValide Then
                        ret = "Etes-vous sûr de vouloir générer un avoir à partir de la facture N° " & ocom.doe_piece & " ? "
                        Select Case XtraMessageBox.Show(ret, "Transfert", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            Case DialogResult.Yes
                                pDate = Ralnono.Core.Messaging.displayDateDoc(110, ocom)
                                If Not IsNothing(pDate) And Date.Compare(Nothing, pDate) <> 0 Then
                                    ocom.TransfererDoc(UnitOfWork1, Me, ocom.doe_code, 110, pDate)
                                End If

                        End Select
                    Else
                        XtraMessageBox.Show("Cette facture n'est pas validée. Vous pouvez la modifier.", "Avoir", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the piece number for a new document only; for an existing one the button does nothing.
    ''' Typed text is passed to NumAuto with the XpVwVisuCde view and "Commande". An empty field
    ''' lets NumAutoDoc derive a number from the dossier, the document type and the header's site.
    ''' </summary>
    Private Sub doe_pieceTextEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles doe_pieceTextEdit.ButtonClick
        Dim w_piece As String
        Dim w_num = ""
        Try

            If (m_new = True) Then
                If Not String.IsNullOrEmpty(doe_pieceTextEdit.Text) Then
                    w_piece = Ralnono.Core.Process.NumAuto(doe_pieceTextEdit.Text, UnitOfWork1, XpVwVisuCde, "Commande")
                Else
                    Dim oSite As ORDER.SITE = Nothing

                    ' oSite stays Nothing when the header has no site, and NumAutoDoc then
                    ' receives Nothing.
                    If Not IsNothing(ocom.doe_site) Then
                        oSite = ocom.doe_site
                    End If
                    w_piece = Ralnono.Core.Process.NumAutoDoc(UnitOfWork1, oDossier, m_typedoc, oSite)
                End If
                ' The generated number is kept in m_numAuto as well as shown in the field.
                m_numAuto = w_piece
                doe_pieceTextEdit.Text = w_piece
                doe_pieceTextEdit.Focus()
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
