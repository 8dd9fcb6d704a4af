' Exports validated invoices and credit notes from a chosen date range into a semicolon-separated
' accounting text file. The Valider handler first checks the dossier settings and selects the
' documents. It then runs verificationAnomalie, and if that reports anything, the messages go to
' an anomalies file that is opened for the user and nothing is exported. Otherwise each document
' yields one header line from ecrireDoc, one line per document line from ecrireProduit and one per
' footer from ecrireTVA, all numbered by a shared running counter, and the document is then
' flagged as transferred and committed. All lookups go through the form's UnitOfWork1, and
' getCompteProduit resolves accounts in the same order that validation checks them.
Imports DevExpress.Xpo
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core

Public Class XRUTransfertComptable

    ''' <summary>
    ''' Applies the ribbon skin and preselects the current month, from its first day to its last, as
    ''' the export range.
    ''' </summary>
    Private Sub XRUTransfertComptable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        DateDeb.EditValue = FonctionsDate.GetFirstDateOfMonth(DateTime.Now)
        DateFin.EditValue = FonctionsDate.GetLastDateOfMonth(DateTime.Now)
    End Sub
    ''' <summary>
    ''' Runs the whole transfer in order: confirmation, date check, dossier checks, document
    ''' selection, validation, then writing. Every early exit taken after the wait form opens closes
    ''' it before showing its message.
    ''' </summary>
    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Try
            If XtraMessageBox.Show("Etes-vous sûr de vouloir faire un export de vos écritures ?", "Transfert",
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' A start date after the end date stops before any query; equal dates are allowed.
                If DateDeb.DateTime > DateFin.DateTime Then
                    XtraMessageBox.Show("Les dates sont incohérentes.", "Saisie manquante", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                Else
                    waitForm.ShowWait(Me, String.Empty)
                    Dim oDossier As DOSSIER
                    Dim sEcriture As String
                    Dim sEcritureERR As String
                    Dim msgErreur As String = ""
                    ' Takes the first dossier whose dos_code is at least 1, and all export
                    ' settings come from it: the output folder, the account prefix and the account
                    ' length.
                    oDossier = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                    If Not IsNothing(oDossier) Then
                        If Not String.IsNullOrEmpty(oDossier.soc_repertoireEcriture) Then
                            ' A missing output folder is created rather than reported, so only an
                            ' empty folder setting blocks the export.
                            If Not Directory.Exists(oDossier.soc_repertoireEcriture) Then
                                Directory.CreateDirectory(oDossier.soc_repertoireEcriture)
                            End If
                            ' Both file names carry a yyyyMMdd_HHmmss stamp, so runs made at
                            ' different seconds write distinct files in the same folder.
                            sEcriture = oDossier.soc_repertoireEcriture & "\" & "EBP_" & Now.ToString("yyyyMMdd_HHmmss") & ".txt"
                            sEcritureERR = oDossier.soc_repertoireEcriture & "\" & "Anomalies_" & Now.ToString("yyyyMMdd_HHmmss") & ".txt"
                        Else
                            waitForm.CloseWait(Me)
                            XtraMessageBox.Show("Veuillez renseigner dans l'écran dossier un répertoire des écritures", "Saisie manquante", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            Exit Sub
                        End If
                        ' An empty prefix is refused because it is needed whenever a customer has
                        ' no account of its own.
                        If String.IsNullOrEmpty(oDossier.soc_prefixComptable) Then
                            waitForm.CloseWait(Me)
                            XtraMessageBox.Show("Veuillez renseigner dans l'écran dossier un préfix comptable par défaut.", "Saisie manquante", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            Exit Sub
                        End If
                        ' An account length of 0 is refused because every length check in
                        ' verificationAnomalie compares against it, and with 0 any non-empty
                        ' account would be reported as too long.
                        If oDossier.soc_NbreCaractCompteComptable = 0 Then
                            waitForm.CloseWait(Me)
                            XtraMessageBox.Show("Veuillez renseigner dans l'écran dossier le nombre de caractère des comptes comptables.", "Saisie manquante", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            Exit Sub
                        End If
                    Else
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Dossier inexistant.", "Saisie manquante", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                    ' The type list feeds the InOperator on dot_code, which limits the export to
                    ' invoices and credit notes.
                    Dim listingTYDOM As New ArrayList
                    listingTYDOM.Add(SuiviProdEnum.TypeDoc.Facture)
                    listingTYDOM.Add(SuiviProdEnum.TypeDoc.Avoir)

                    ' The selection keeps documents dated within the range with both ends
                    ' included, of the listed types, marked valid and not yet transferred; the
                    ' last condition makes a rerun skip documents already exported.
                    Dim crDateDeb As BinaryOperator = New BinaryOperator("doe_date", DateDeb.EditValue, BinaryOperatorType.GreaterOrEqual)
                    Dim crDateFin As BinaryOperator = New BinaryOperator("doe_date", DateFin.EditValue, BinaryOperatorType.LessOrEqual)
                    Dim crInTYDOM As InOperator = New InOperator("dot_code", listingTYDOM)
                    Dim crBEstDocValide = New BinaryOperator("doe_estDocValide", True)
                    Dim crBestTransfertComptable = New BinaryOperator("doe_estTransfertComptable", False)
                    Dim xpcollentete As New XPCollection(Of DOCENTETE)(UnitOfWork1)
                    ' Sorting by doe_code fixes the order of documents in the file and therefore
                    ' the numbering of every line.
                    xpcollentete.Sorting.Add(New SortProperty("doe_code", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    xpcollentete.Criteria = CriteriaOperator.And(crDateDeb, crDateFin, crInTYDOM, crBEstDocValide, crBestTransfertComptable)

                    Try
                        ' Validation runs over the same collection before the export file is
                        ' opened; any message means nothing is written to the export and no
                        ' document is flagged.
                        If Not verificationAnomalie(UnitOfWork1, xpcollentete, oDossier, msgErreur) Then
                            ' Opened with False, the anomalies file is created or overwritten and
                            ' receives the full message list.
                            Dim file As New IO.StreamWriter(sEcritureERR, False)
                            file.WriteLine(msgErreur)
                            file.Close()
                            waitForm.CloseWait(Me)
                            XtraMessageBox.Show("Des anomalies ont été détectées. Veuillez consulter le fichier suivant...", "Export", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            ' The anomalies file is opened for the user to read, and the export is
                            ' abandoned.
                            Ralnono.Core.Process.Start(sEcritureERR, "")
                            Exit Sub
                        End If
                    Catch ex As Exception
                        ' An exception during validation or while writing the anomalies file is
                        ' only logged, and the export does not go on.
                        Messaging.LogMsg(ex)
                        waitForm.CloseWait(Me)
                        Exit Sub
                    End Try

                    ' An empty selection passes validation because there is nothing to check, and
                    ' it ends here with a no-line message.
                    If xpcollentete.Count > 0 Then
                        ' iCount numbers every output line across the whole file. Example: a first
                        ' document with two lines and one footer gets 1 for its header, 2 and 3
                        ' for its lines and 4 for its footer; the increment after the commit
                        ' brings the counter to 5 for the next header.
                        Dim iCount As Integer = 1

                        Using file As New IO.StreamWriter(sEcriture, False)
                            Dim ligne As String
                            ' The fixed header text already ends with vbNewLine, so it is written
                            ' with Write rather than WriteLine.
                            ligne = "###EBP v3" & vbNewLine
                            file.Write(ligne)
                            For Each oDocEntete As DOCENTETE In xpcollentete
                                ' The header line carries the customer side of the entry, and the
                                ' lines that follow carry the product and tax sides in the
                                ' opposite sense.
                                ligne = ecrireDoc(iCount, oDocEntete, oDossier)
                                file.WriteLine(ligne)
                                ' A document whose collection is empty simply produces no line of
                                ' that kind; validation has already reported documents without
                                ' footers.
                                If oDocEntete.DOCLIGNEs.Count > 0 Then
                                    For Each oDocLigne As DOCLIGNE In oDocEntete.DOCLIGNEs
                                        iCount += 1
                                        ligne = ecrireProduit(iCount, oDocLigne)
                                        file.WriteLine(ligne)
                                    Next
                                End If
                                If oDocEntete.DOCPIEDs.Count > 0 Then
                                    For Each oDocPied As DOCPIED In oDocEntete.DOCPIEDs
                                        iCount += 1
                                        ligne = ecrireTVA(iCount, oDocPied)
                                        file.WriteLine(ligne)
                                    Next
                                End If
                                ' Each document's lines are flushed to the file before it is committed.
                                ' If a later document fails, the earlier ones stay marked as transferred
                                ' and the next run will not pick them up again.
                                file.Flush()
                                ' CommitChanges saves every pending change held by UnitOfWork1,
                                ' the same unit that loaded the collection, not only this flag.
                                oDocEntete.doe_estTransfertComptable = True
                                UnitOfWork1.CommitChanges()
                                iCount += 1
                            Next
                            file.Close()
                        End Using
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Export des écritures réussi.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Aucune ligne trouvée", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End If
            End If
            waitForm.CloseWait(Me)
        Catch ex As Exception
            ' Any other exception closes the wait form and is logged without a message to the
            ' user.
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects every problem that would leave the export incomplete into msgErreur, one
    ''' CRLF-terminated line each, and returns True only when nothing was collected. The caller
    ''' passes msgErreur empty, so the result reflects this run alone. An exception is logged and
    ''' returns False, leaving whatever messages were gathered so far.
    ''' </summary>
    Private Function verificationAnomalie(uow As UnitOfWork, xpcollEntete As XPCollection(Of DOCENTETE), oDossier As DOSSIER, ByRef msgErreur As String) As Boolean
        Try
            Dim compte As String = ""
            Dim sLib As String
            Dim oTVA As TVA
            Dim fichCompta As CATEGORIE_COMPTABLE_VISU
            Dim critCC As BinaryOperator = Nothing
            ' Without a dossier, a single message is added and no document is checked.
            If Not IsNothing(oDossier) Then
                If xpcollEntete.Count > 0 Then
                    For Each oEntete As DOCENTETE In xpcollEntete
                        ' A dot_code of 100 gets the invoice wording, and any other type in the
                        ' selection is worded as a credit note.
                        If oEntete.dot_code = 100 Then
                            sLib = "La facture"
                        Else
                            sLib = "L'avoir"
                        End If

                        ' A document without a customer is reported, since ecrireDoc reads the
                        ' customer to build the account of its header line.
                        If Not IsNothing(oEntete.doe_tiers) Then
                            ' Follows the same rule as ecrireDoc: an empty customer account falls
                            ' back to the dossier prefix followed by cli_code, and that composed
                            ' value must fit the configured length. Example: prefix "C" and
                            ' cli_code "00042" give "C00042", six characters, which is reported
                            ' when the limit is 5.
                            If String.IsNullOrEmpty(oEntete.doe_tiers.compteComptable) Then
                                compte = oDossier.soc_prefixComptable & oEntete.doe_tiers.cli_code
                                If compte.Length > oDossier.soc_NbreCaractCompteComptable Then
                                    msgErreur &= sLib & " N° " & oEntete.doe_piece & " ayant pour client " & oEntete.doe_tiers.cli_facintitule & " ne possède pas de compte comptable et le compte comptable par défaut " & compte & " est trop long ( > " & oDossier.soc_NbreCaractCompteComptable & ")" & Chr(13) & Chr(10)
                                End If
                            Else
                                If oEntete.doe_tiers.compteComptable.Length > oDossier.soc_NbreCaractCompteComptable Then
                                    msgErreur &= sLib & " N° " & oEntete.doe_piece & " ayant pour client " & oEntete.doe_tiers.cli_facintitule & " possède un compte comptable (" & oEntete.doe_tiers.compteComptable & ") trop long ( > " & oDossier.soc_NbreCaractCompteComptable & ")" & Chr(13) & Chr(10)
                                End If
                            End If
                        Else
                            If oEntete.dot_code = 100 Then
                                msgErreur &= sLib & " N° " & oEntete.doe_piece & " n'a pas de client." & Chr(13) & Chr(10)
                            Else
                                msgErreur &= sLib & " N° " & oEntete.doe_piece & " n'a pas de client." & Chr(13) & Chr(10)
                            End If
                        End If

                        ' Each document line is checked along the same path that getCompteProduit
                        ' follows when writing.
                        If oEntete.DOCLIGNEs.Count > 0 Then
                            For Each oLigne As DOCLIGNE In oEntete.DOCLIGNEs
                                ' critCC is reset for each line so that one line's category filter
                                ' never carries over to the next. It restricts the lookups to the
                                ' accounting category of the line's document, and when it stays
                                ' Nothing, CriteriaOperator.And leaves the lookup unrestricted.
                                critCC = Nothing
                                If Not IsNothing(oLigne.doe_code) Then
                                    If Not IsNothing(oLigne.doe_code.cco_code) Then
                                        critCC = New BinaryOperator("cco_code!Key", oLigne.doe_code.cco_code.cco_code)
                                    End If
                                End If
                                If Not IsNothing(oLigne.art_code) Then
                                    ' A non-empty dol_compteArticle overrides every lookup, and
                                    ' only its length is checked.
                                    If String.IsNullOrEmpty(oLigne.dol_compteArticle) Then
                                        'Code article
                                        fichCompta = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(New BinaryOperator("ccv_codeStr", oLigne.art_code.art_code), critCC))
                                        If IsNothing(fichCompta) Then
                                            'Code sous-famille
                                            If Not IsNothing(oLigne.art_code.sfm_code) Then
                                                fichCompta = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(New BinaryOperator("ccv_codeNum", oLigne.art_code.sfm_code.sfm_code), critCC))
                                                If IsNothing(fichCompta) Then
                                                    If Not IsNothing(oLigne.art_code.fam_code) Then
                                                        fichCompta = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(New BinaryOperator("ccv_codeNum", oLigne.art_code.fam_code.fam_code), critCC))
                                                        If IsNothing(fichCompta) Then
                                                            msgErreur &= sLib & " N° " & oEntete.doe_piece & " article : " & oLigne.art_code.art_libelle & " possède aucun un compte comptable sur sa famille " & oLigne.art_code.fam_code.fam_libelle & Chr(13) & Chr(10)
                                                        Else
                                                            If fichCompta.ccv_compte.Length > oDossier.soc_NbreCaractCompteComptable Then
                                                                msgErreur &= sLib & " N° " & oEntete.doe_piece & " article : " & oLigne.art_code.art_libelle & " possède un compte comptable (" & fichCompta.ccv_compte & ") trop long ( > " & oDossier.soc_NbreCaractCompteComptable & ")" & Chr(13) & Chr(10)
                                                            End If
                                                        End If
                                                    Else
                                                        msgErreur &= sLib & " N° " & oEntete.doe_piece & " article : " & oLigne.art_code.art_libelle & " possède pas de famille." & Chr(13) & Chr(10)
                                                    End If
                                                Else
                                                    If fichCompta.ccv_compte.Length > oDossier.soc_NbreCaractCompteComptable Then
                                                        msgErreur &= sLib & " N° " & oEntete.doe_piece & " article : " & oLigne.art_code.art_libelle & " possède un compte comptable (" & fichCompta.ccv_compte & ") trop long ( > " & oDossier.soc_NbreCaractCompteComptable & ")" & Chr(13) & Chr(10)
                                                    End If
                                                End If
                                            Else
                                                msgErreur &= sLib & " N° " & oEntete.doe_piece & " article : " & oLigne.art_code.art_libelle & " possède pas de sous famille." & Chr(13) & Chr(10)
                                            End If
                                        Else
                                            If fichCompta.ccv_compte.Length > oDossier.soc_NbreCaractCompteComptable Then
                                                msgErreur &= sLib & " N° " & oEntete.doe_piece & " article : " & oLigne.art_code.art_libelle & " possède un compte comptable (" & fichCompta.ccv_compte & ") trop long ( > " & oDossier.soc_NbreCaractCompteComptable & ")" & Chr(13) & Chr(10)
                                            End If
                                        End If
                                    Else
                                        If oLigne.dol_compteArticle.Length > oDossier.soc_NbreCaractCompteComptable Then
                                            msgErreur &= sLib & " N° " & oEntete.doe_piece & " article : " & oLigne.art_code.art_libelle & " possède un compte comptable (" & oLigne.dol_compteArticle & ") trop long ( > " & oDossier.soc_NbreCaractCompteComptable & ")" & Chr(13) & Chr(10)
                                        End If
                                    End If
                                ElseIf String.IsNullOrEmpty(oLigne.dol_compteArticle) Then
                                    ' Reached for a line with neither an article nor its own
                                    ' account. A line without an article but with
                                    ' dol_compteArticle passes, because getCompteProduit returns
                                    ' that account before it reads the article.
                                    msgErreur &= sLib & " N° " & oEntete.doe_piece & " ligne sans article ne possède aucun compte comptable." & Chr(13) & Chr(10)
                                End If
                            Next

                        End If

                        ' Each footer's rate is looked up in TVA by equal tva_taux, as ecrireTVA
                        ' does, and the record must exist and carry an account of allowed length.
                        ' A document with no footer at all is reported, since its export would
                        ' have no tax line.
                        If oEntete.DOCPIEDs.Count > 0 Then
                            For Each oPied As DOCPIED In oEntete.DOCPIEDs
                                oTVA = UnitOfWork1.FindObject(Of TVA)(New BinaryOperator("tva_taux", oPied.tauxTva))
                                If Not IsNothing(oTVA) Then
                                    If Not String.IsNullOrEmpty(oTVA.tva_compte) Then
                                        If oTVA.tva_compte.Length > oDossier.soc_NbreCaractCompteComptable Then
                                            msgErreur &= sLib & " N° " & oEntete.doe_piece & " TVA : " & oTVA.tva_libelle & " possède un compte comptable (" & oTVA.tva_compte & ") trop long ( > " & oDossier.soc_NbreCaractCompteComptable & ")" & Chr(13) & Chr(10)
                                        End If
                                    Else
                                        msgErreur &= sLib & " N° " & oEntete.doe_piece & " TVA : " & oTVA.tva_libelle & " possède aucun un compte comptable" & Chr(13) & Chr(10)
                                    End If
                                Else
                                    msgErreur &= sLib & " N° " & oEntete.doe_piece & " TVA : " & oPied.tauxTva & " possède aucun paramètre de TVA." & Chr(13) & Chr(10)
                                End If
                            Next
                        Else
                            msgErreur &= sLib & " N° " & oEntete.doe_piece & " Pied de document vide. " & Chr(13) & Chr(10)
                        End If
                    Next
                End If
            Else
                msgErreur &= "Aucun dossier paramétré." & Chr(13) & Chr(10)
            End If
            ' Success depends only on whether any message was appended.
            If String.IsNullOrEmpty(msgErreur) Then
                verificationAnomalie = True
            Else
                verificationAnomalie = False
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
            verificationAnomalie = False
        End Try
    End Function

    ''' <summary>
    ''' Resolves the product account for one line in this order: dol_compteArticle, article code,
    ''' sub-family, then family, each lookup filtered by the document's accounting category when it
    ''' has one. An empty string means no account was found, and it is also returned after a logged
    ''' exception. ecrireProduit writes the result as is, so an empty account appears as an empty
    ''' column.
    ''' </summary>
    Private Function getCompteProduit(uow As UnitOfWork, oLigne As DOCLIGNE) As String
        Dim fichCompta As CATEGORIE_COMPTABLE_VISU
        Dim critCC As BinaryOperator = Nothing

        Try

            If Not IsNothing(oLigne.doe_code) Then
                If Not IsNothing(oLigne.doe_code.cco_code) Then
                    critCC = New BinaryOperator("cco_code!Key", oLigne.doe_code.cco_code.cco_code)
                End If
            End If
            ' The line's own account takes priority, and the article is read only when that
            ' account is empty.
            If String.IsNullOrEmpty(oLigne.dol_compteArticle) Then
                'Code article
                fichCompta = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(New BinaryOperator("ccv_codeStr", oLigne.art_code.art_code), critCC))
                If IsNothing(fichCompta) Then
                    'Code sous-famille
                    If Not IsNothing(oLigne.art_code.sfm_code) Then
                        fichCompta = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(New BinaryOperator("ccv_codeNum", oLigne.art_code.sfm_code.sfm_code), critCC))
                        If IsNothing(fichCompta) Then
                            'Code famille
                            If Not IsNothing(oLigne.art_code.fam_code) Then
                                fichCompta = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(New BinaryOperator("ccv_codeNum", oLigne.art_code.fam_code.fam_code), critCC))
                                If IsNothing(fichCompta) Then
                                    'Aucun compte
                                    Return ""
                                Else
                                    Return fichCompta.ccv_compte
                                End If
                            Else
                                Return ""
                            End If
                        Else
                            Return fichCompta.ccv_compte
                        End If
                    Else
                        Return ""
                    End If
                Else
                    Return fichCompta.ccv_compte
                End If
            Else
                Return oLigne.dol_compteArticle
            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the customer line of a document as 11 semicolon-separated fields: line number, date
    ''' as ddMMyy, journal VE, account, an empty field, label, piece, amount excluding tax, sense,
    ''' first due date and EUR.
    ''' </summary>
    Private Function ecrireDoc(i As Integer, oEntete As DOCENTETE, oDossier As DOSSIER) As String
        Dim sligne As String = ""
        Dim nature As String = ""
        Dim natureSens As String = ""
        Dim sep As String = ";"
        Try
            ' This line uses D for invoices and C for credit notes, while ecrireProduit and
            ' ecrireTVA use the opposite sense for the same document.
            If oEntete.dot_code = 100 Then
                nature = "FACTURE NO "
                natureSens = "D"
            Else
                nature = "AVOIR NO "
                natureSens = "C"
            End If
            sligne &= i.ToString
            sligne &= sep
            sligne &= oEntete.doe_date.ToString("ddMMyy")
            sligne &= sep
            sligne &= "VE"
            sligne &= sep
            ' Uses the account rule also checked in verificationAnomalie: prefix plus cli_code
            ' when the customer has no account of its own.
            If String.IsNullOrEmpty(oEntete.doe_tiers.compteComptable) Then
                sligne &= oDossier.soc_prefixComptable & oEntete.doe_tiers.cli_code
            Else
                sligne &= oEntete.doe_tiers.compteComptable
            End If
            sligne &= sep
            sligne &= ""
            sligne &= sep
            sligne &= nature & oEntete.doe_piece
            sligne &= sep
            sligne &= oEntete.doe_piece
            sligne &= sep
            ' The n2 format gives two decimals with the current culture's separators, including
            ' thousands group separators.
            sligne &= oEntete.doe_montantHT.ToString("n2")
            sligne &= sep
            sligne &= natureSens
            sligne &= sep
            If oEntete.DOCECHEANCIERs.Count > 0 Then
                ' Only the first entry of DOCECHEANCIERs supplies the due date. A DateTime
                ' compared with Nothing is compared with its default value, so an unset date
                ' leaves the field empty.
                If oEntete.DOCECHEANCIERs(0).deh_dateEcheance <> Nothing Then
                    sligne &= oEntete.DOCECHEANCIERs(0).deh_dateEcheance.ToString("ddMMyy")
                Else
                    sligne &= ""
                End If
            Else
                sligne &= ""
            End If
            sligne &= sep
            sligne &= "EUR"

            Return sligne
        Catch ex As Exception
            ' Any exception returns an empty string, which the export loop still writes as a blank
            ' line.
            Messaging.LogMsg(ex)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Builds the product line for one document line with the same 11 fields as ecrireDoc. The
    ''' sense and the label wording come from the owning document through doe_code, and the due-date
    ''' field is left empty so the column count stays the same.
    ''' </summary>
    Private Function ecrireProduit(i As Integer, oLigne As DOCLIGNE) As String
        Dim sligne As String = ""
        Dim nature As String = ""
        Dim natureSens As String = ""
        Dim sep As String = ";"

        Try
            If oLigne.doe_code.dot_code = 100 Then
                nature = "FACTURE NO "
                natureSens = "C"
            Else
                nature = "AVOIR NO "
                natureSens = "D"
            End If
            sligne &= i.ToString
            sligne &= sep
            sligne &= oLigne.doe_code.doe_date.ToString("ddMMyy")
            sligne &= sep
            sligne &= "VE"
            sligne &= sep
            ' The account is resolved through getCompteProduit using the form's UnitOfWork1.
            sligne &= getCompteProduit(UnitOfWork1, oLigne)
            sligne &= sep
            sligne &= ""
            sligne &= sep
            ' The label and piece fields take doe_piece from the line itself, while the date comes
            ' from the owning document.
            sligne &= nature & oLigne.doe_piece
            sligne &= sep
            sligne &= oLigne.doe_piece
            sligne &= sep
            ' The amount is the line's dol_montantReelHT, formatted like the header amount.
            sligne &= oLigne.dol_montantReelHT.ToString("n2")
            sligne &= sep
            sligne &= natureSens
            sligne &= sep
            sligne &= ""
            sligne &= sep
            sligne &= "EUR"

            Return sligne
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Builds the tax line for one footer with the same field layout. The account comes from the
    ''' TVA record whose tva_taux equals the footer's rate, and the amount comes from
    ''' dop_montantTVA.
    ''' </summary>
    Private Function ecrireTVA(i As Integer, oPied As DOCPIED) As String
        Dim sligne As String = ""
        Dim nature As String = ""
        Dim natureSens As String = ""
        Dim sep As String = ";"
        Dim oTVA As TVA

        Try
            If oPied.doe_code.dot_code = 100 Then
                nature = "FACTURE NO "
                natureSens = "C"
            Else
                nature = "AVOIR NO "
                natureSens = "D"
            End If
            sligne &= i.ToString
            sligne &= sep
            sligne &= oPied.doe_code.doe_date.ToString("ddMMyy")
            sligne &= sep
            sligne &= "VE"
            sligne &= sep
            oTVA = UnitOfWork1.FindObject(Of TVA)(New BinaryOperator("tva_taux", oPied.tauxTva))
            ' An unknown rate leaves the account column empty instead of failing;
            ' verificationAnomalie reports that case before any export.
            If Not IsNothing(oTVA) Then
                sligne &= oTVA.tva_compte
            Else
                sligne &= ""
            End If
            sligne &= sep
            sligne &= ""
            sligne &= sep
            sligne &= nature & oPied.doe_code.doe_piece
            sligne &= sep
            sligne &= oPied.doe_code.doe_piece
            sligne &= sep
            sligne &= oPied.dop_montantTVA.ToString("n2")
            sligne &= sep
            sligne &= natureSens
            sligne &= sep
            sligne &= ""
            sligne &= sep
            sligne &= "EUR"

            Return sligne
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Closes the form without exporting anything.
    ''' </summary>
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

End Class
