' These handlers keep an order-document form's editors in step with its header object ocom and the
' client record, all through the shared UnitOfWork1. Choosing a client filters the delivery
' addresses, may create the header through CreationEntete, and loads the contact fields; those
' fields are written back to the client as soon as each one is validated. Choosing a family
' narrows the sub-families, and a sub-family narrows the articles. Most edits commit at once, so
' the client and the header are saved one field at a time. Validation copies the edited dates,
' time and comment into ocom, recomputes the amount and commits. It then either validates a type
' 100 or 110 document for good, or releases the piece lock and closes the form.
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Skin
Imports ZenvaLin.ACT.DATA
Imports ZenvaLin.ACT.MAIL
Imports ZenvaLin.ACT.WEB
Imports ZenvaLin.Ralnono
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports MailKit
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class XRUCommandeFiche
    Inherits XtraForm

    ''' <summary>
    ''' Does nothing until ocom exists and a client is shown. When that client has no delivery
    ''' addresses, the delivery lookup's empty text shows the client's billing address instead, or a
    ''' placeholder if the client record is not found.
    ''' </summary>
    Private Sub LkpClient_EditValueChanged(sender As Object, e As EventArgs) Handles LkpClient.EditValueChanged
        Dim t As ORDER.CLIENT
        Dim adr As String
        If Not IsNothing(ocom) Then
            If Not String.IsNullOrEmpty(LkpClient.Text) Then
                t = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
                XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
                If XpVwLiv.Count = 0 Then
                    If Not IsNothing(t) Then
                        ' For example, "12 Main St", "1000" and "Town" give "12 Main St - 1000
                        ' Town".
                        adr = t.cli_facadresse1 + " - " + t.cli_faccodepostal + " " + t.cli_facville
                        LkpLivraison.Properties.NullText = adr
                    Else
                        LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
                    End If
                End If
                ' CreationEntete receives the document type, the client code and the typed piece
                ' number. ValidCommande runs only when it returns True.
                If CreationEntete(m_typedoc, LkpClient.EditValue, doe_pieceTextEdit.Text) Then ValidCommande()
                'Affectation des information du client dans la fiche client
                Dim x As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
                If Not IsNothing(x) Then
                    TxtTel.Text = x.cli_telephone
                    TxtPortable.Text = x.cli_portable
                    TxtEmail.Text = x.cli_email
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' With exactly one sub-family the lookup is filled in for the user. With zero or several it is
    ''' cleared. Either change raises LkpSsFam_EditValueChanged, which refilters the articles.
    ''' </summary>
    Private Sub LkpFamille_EditValueChanged(sender As Object, e As EventArgs) Handles LkpFamille.EditValueChanged
        XpCollSousFam.Criteria = New BinaryOperator("fam_code", LkpFamille.EditValue)
        If XpCollSousFam.Count = 1 Then
            Dim f As ORDER.ARTICLE_FAMILLE_SSFAM = XpCollSousFam(0)
            LkpSsFam.EditValue = f.sfm_code
        Else
            LkpSsFam.EditValue = Nothing
        End If

    End Sub

    Private Sub LkpSsFam_EditValueChanged(sender As Object, e As EventArgs) Handles LkpSsFam.EditValueChanged
        ' Lists only the sub-family's articles whose art_isSupp is False. The chosen article is
        ' cleared because it may not belong to the new list.
        XpCollArt2.Criteria = CriteriaOperator.And(New BinaryOperator("sfm_code", LkpSsFam.EditValue), New BinaryOperator("art_isSupp", False))
        LkpArticle.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Writes the phone back to the selected client only when it differs, so leaving the field
    ''' unchanged causes no commit. Failures are logged, not shown.
    ''' </summary>
    Private Sub TxtTel_Validated(sender As Object, e As EventArgs) Handles TxtTel.Validated
        Try
            Dim client As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If Not IsNothing(client) Then
                If TxtTel.Text = client.cli_telephone Then Exit Sub
                client.cli_telephone = TxtTel.Text
                UnitOfWork1.CommitChanges()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same write-back as the phone handler, for the mobile number.
    ''' </summary>
    Private Sub TxtPortable_Validated(sender As Object, e As EventArgs) Handles TxtPortable.Validated
        Try
            Dim client As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If Not IsNothing(client) Then
                If TxtPortable.Text = client.cli_portable Then Exit Sub
                client.cli_portable = TxtPortable.Text
                UnitOfWork1.CommitChanges()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same write-back as the phone handler, for the email.
    ''' </summary>
    Private Sub TxtEmail_Validated(sender As Object, e As EventArgs) Handles TxtEmail.Validated
        Try
            Dim client As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If Not IsNothing(client) Then
                If TxtEmail.Text = client.cli_email Then Exit Sub
                client.cli_email = TxtEmail.Text
                UnitOfWork1.CommitChanges()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every key release. The piece list is narrowed to numbers that start with the typed
    ''' text, so "A12" matches "A123", and at most 10 records come back. An empty box leaves the
    ''' previous filter in place. The wait form is closed on both the normal and the error path.
    ''' </summary>
    Private Sub doe_pieceTextEdit_KeyUp(sender As Object, e As KeyEventArgs) Handles doe_pieceTextEdit.KeyUp
        Try
            waitForm.ShowWait(Me, String.Empty)
            If Not String.IsNullOrEmpty(doe_pieceTextEdit.Text) Then
                XpVwVisuCde.Criteria = New BinaryOperator("doe_piece", doe_pieceTextEdit.Text & "%", BinaryOperatorType.Like)
                XpVwVisuCde.TopReturnedRecords = 10
            End If
            waitForm.CloseWait(Me)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the client and the typed piece number on ocom and commits, but only when both the
    ''' piece text and the client text are non-empty.
    ''' </summary>
    Private Sub doe_pieceTextEdit_Validated(sender As Object, e As EventArgs) Handles doe_pieceTextEdit.Validated
        If Not String.IsNullOrEmpty(doe_pieceTextEdit.Text) And Not String.IsNullOrEmpty(LkpClient.Text) Then
            Dim client As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            ocom.doe_tiers = client
            ocom.doe_piece = doe_pieceTextEdit.Text
            UnitOfWork1.CommitChanges()
        End If
    End Sub


    ''' <summary>
    ''' Opens the client card modally. After it closes, ActualiseClient and the reload of
    ''' XpCollClient pick up any edits made in that dialog.
    ''' </summary>
    Private Sub LayoutControlClient_DoubleClick(sender As Object, e As EventArgs) Handles LayoutControlClient.DoubleClick
        If Not String.IsNullOrEmpty(LkpClient.EditValue) Then
            Dim frm = New XRUClientFiche(LkpClient.EditValue.ToString, m_type) With {
                .Tag = "Client " + LkpClient.Text,
                .StartPosition = FormStartPosition.CenterScreen
            }
            frm.ShowDialog()

            Dim DoEntete As ORDER.DOCENTETE = TryCast(BindingContext(XpCollCommande), CurrencyManager).Current
            ActualiseClient()
            XpCollClient.Reload()
        End If
    End Sub

    ''' <summary>
    ''' Ignored while the document is new. Otherwise the close flag goes to the header matching the
    ''' piece number and m_typedoc, and is committed at once.
    ''' </summary>
    Private Sub doe_clotureCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles doe_clotureCheckEdit.CheckedChanged
        Try
            If m_new Then Exit Sub
            ' The header is found by piece number and type, so the number must be saved before the
            ' flag can be stored.
            Dim doc As ORDER.DOCENTETE = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(CriteriaOperator.And(New BinaryOperator("doe_piece", doe_pieceTextEdit.Text), New BinaryOperator("dot_code", m_typedoc)))
            If Not IsNothing(doc) Then
                doc.doe_cloture = doe_clotureCheckEdit.Checked
                UnitOfWork1.CommitChanges()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers only a new document that has no lines yet, and only when the company option
    ''' soc_afficheSite is on. Changing the site then gives the piece a number from that site's
    ''' sequence.
    ''' </summary>
    Private Sub LkpSite_Validated(sender As Object, e As EventArgs) Handles LkpSite.Validated
        Dim doc As ORDER.SITE_NUMAUTO
        Dim num As String = ""
        Dim docPiece As String = ""
        If m_new Then
            Dim xpColl As New XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1, CriteriaOperator.And(New BinaryOperator("doe_code.dot_code", m_typedoc), New BinaryOperator("doe_piece", doe_pieceTextEdit.Text)))
            If xpColl.Count = 0 Then
                If oDossier.soc_afficheSite Then
                    If Not IsNothing(ocom) Then
                        If Not String.IsNullOrEmpty(ocom.doe_piece) Then
                            docPiece = ocom.doe_piece
                            ' The lock on the old number is released first; its key is the type
                            ' and piece joined by an underscore, for example "20_A123". It is
                            ' released only when a number was already assigned.
                            Ralnono.Core.Verrouillage.supprimerVerrou(m_typedoc & "_" & docPiece)
                        End If
                    End If
                    ' Looks for the site's numbering row for this type that has a prefix. If none
                    ' is found, the piece number stays as it was.
                    doc = UnitOfWork1.FindObject(Of ORDER.SITE_NUMAUTO)(CriteriaOperator.And(New BinaryOperator("sit_code", LkpSite.EditValue), New BinaryOperator("dot_code", m_typedoc), Not New NullOperator("sitnum_prefixe")))
                    If Not IsNothing(doc) Then
                        'Nouveau numéro
                        num = Ralnono.Core.Process.NumAutoDoc(UnitOfWork1, oDossier, m_typedoc, doc.sit_code)
                        ' The new number goes to both the header and the editor, so the two stay
                        ' in agreement.
                        If Not IsNothing(ocom) Then ocom.doe_piece = num
                        doe_pieceTextEdit.Text = num
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the date as it was before each change, skipping DBNull, so that
    ''' doe_dateDateEdit_Validated can put it back.
    ''' </summary>
    Private Sub doe_dateDateEdit_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles doe_dateDateEdit.EditValueChanging
        If Not IsDBNull(e.OldValue) Then
            oldDate = e.OldValue
        End If
    End Sub

    ''' <summary>
    ''' Checks only types 100 and 110. When verifDateFactureAvoir rejects the date, both the editor
    ''' and ocom get back the last value kept in oldDate.
    ''' </summary>
    Private Sub doe_dateDateEdit_Validated(sender As Object, e As EventArgs) Handles doe_dateDateEdit.Validated
        Try
            If IsNothing(ocom) Then Exit Sub
            If m_typedoc <> 100 And m_typedoc <> 110 Then Exit Sub
            If ocom.verifDateFactureAvoir(UnitOfWork1, CDate(doe_dateDateEdit.EditValue)) = False Then
                XtraMessageBox.Show("Vous ne pouvez-pas antidater ce document", "Date", MessageBoxButtons.OK, MessageBoxIcon.Information)
                doe_dateDateEdit.EditValue = oldDate
                ocom.doe_date = oldDate
                ' The restored date is committed only when the header already has a client.
                If Not IsNothing(ocom.doe_tiers) Then
                    UnitOfWork1.CommitChanges()
                End If
                Exit Sub
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The "add" button opens the user list modally, then reloads the user view so any newly
    ''' created seller appears in the combo.
    ''' </summary>
    Private Sub CmbVendeur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles CmbVendeur.ButtonClick
        If e.Button.Caption = "add" Then
            Dim frm = New XUtilisateursListe(False) With {
                .StartPosition = FormStartPosition.CenterScreen
            }
            frm.ShowDialog()
            XpVwUser.Reload()
            CmbVendeur.Refresh()
        End If
    End Sub

    Private Sub doe_prestaExterieurCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles doe_prestaExterieurCheckEdit.CheckedChanged
    End Sub

    ''' <summary>
    ''' Expanding or collapsing the info group does the same to the client and comment groups.
    ''' </summary>
    Private Sub GroupInfo_Click(sender As Object, e As EventArgs) Handles GroupInfo.Click
        If (GroupInfo.Expanded) Then
            GroupClient.Expanded = True
            GroupCommentaire.Expanded = True
        Else
            GroupClient.Expanded = False
            GroupCommentaire.Expanded = False
        End If
    End Sub

    Private Sub BarBtnDupliquer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnDupliquer.ItemClick
        Dim cliCode As String = ""
        Dim codeLiv As Integer = 0
        Dim Mesg As String = ""

        Try
            ' Type 30 gets the quotation wording; every other type gets the order wording.
            Select Case m_typedoc
                Case 30
                    Mesg = "Voulez-vous dupliquer ce devis ?"
                Case Else
                    Mesg = "Voulez-vous dupliquer cette commande ?"
            End Select
            If XtraMessageBox.Show(Mesg, "Dupliquer", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If IsNothing(ocom) Then Exit Sub
                ' Only types 20 and 30 are duplicated. For any other type, answering Yes does
                ' nothing.
                If ocom.dot_code <> 20 And ocom.dot_code <> 30 Then Exit Sub
                Dim frm As XDuplication = New XDuplication(ocom) With {
                    .StartPosition = FormStartPosition.CenterScreen
                }
                frm.ShowDialog()
                ' The dialog counts as cancelled when it returns no client, or a delivery date
                ' still equal to the default Date, which is what Nothing compares as.
                If frm.m_oclient Is Nothing Or IsNothing(frm.m_DateLiv) Or Date.Compare(frm.m_DateLiv, Nothing) = 0 Then Exit Sub
                cliCode = frm.m_oclient.cli_code
                ' codeLiv stays 0 when no delivery address was chosen.
                If Not IsNothing(frm.m_oLiv) Then codeLiv = frm.m_oLiv.clv_code
                waitForm.ShowWait(Me, String.Empty)
                ' Dupliquer returns the new piece number, and any value above 0 counts as success.
                ' The copy opens as a child of the same MDI parent, and this form then closes.
                Dim DocPiece As Integer = ocom.Dupliquer(UnitOfWork1, oDossier, cliCode, codeLiv, frm.m_DateLiv, frm.m_HeureLiv)
                If DocPiece > 0 Then
                    Dim MyChildFrm As New XRUCommandeFicheTactileV3(DocPiece, m_typedoc) With {
                        .Tag = "Commande " & DocPiece.ToString,
                        .MdiParent = MdiParent
                    }
                    MyChildFrm.Show()
                    waitForm.CloseWait(Me)
                    Close()
                Else
                    waitForm.CloseWait(Me)
                    XtraMessageBox.Show("Erreur lors de la duplication.", "Dupliquer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the date only when soc_optExportCdeFourn is on, the type is 10 and a client is
    ''' chosen.
    ''' </summary>
    Private Sub doe_datelivraisonDateEdit_Validated(sender As Object, e As EventArgs) Handles doe_datelivraisonDateEdit.Validated
        Dim c As ORDER.CLIENT
        Dim jours As String = ""
        Dim sem As Integer = 0
        Try
            If Not oDossier.soc_optExportCdeFourn Then Exit Sub
            If m_typedoc <> 10 Then Exit Sub
            If IsNothing(LkpClient.EditValue) Then Exit Sub
            c = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If IsNothing(c) Then Exit Sub
            ' The week number is computed only for the message text.
            sem = NumSemaine(CDate(doe_datelivraisonDateEdit.EditValue))
            ' On rejection the message lists jours, as the check left it, and the date is cleared
            ' so it must be entered again.
            If c.verifDateLivFournisseur(UnitOfWork1, CDate(doe_datelivraisonDateEdit.EditValue), jours) = False Then
                XtraMessageBox.Show("Vos jours de livraison pour la semaine n° " & sem & " sont le(s) : " & jours, "Date livraison", MessageBoxButtons.OK, MessageBoxIcon.Information)
                doe_datelivraisonDateEdit.EditValue = Nothing
                Exit Sub
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The form's save path. definitive selects final validation for types 100 and 110; otherwise
    ''' the form saves, releases its lock and closes.
    ''' </summary>
    Sub Validation(definitive As Boolean)
        Try
            If XpCollCommande.Count = 0 Then Exit Sub
            ' ocom is refreshed from the bound current row, so edits made through binding are
            ' included.
            ocom = TryCast(BindingContext(XpCollCommande), CurrencyManager).Current
            ' Piece number, client and delivery date are checked in that order. The first missing
            ' one gets the focus, and nothing is saved.
            If IsNothing(ocom.doe_piece) Then
                XtraMessageBox.Show("Vous devez saisir le numéro de pièce", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                doe_pieceTextEdit.Focus()
                Exit Sub
            End If
            If IsNothing(ocom.doe_tiers) Then
                XtraMessageBox.Show("Vous devez saisir le numéro de client", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LkpClient.Focus()
                Exit Sub
            End If
            If IsNothing(doe_datelivraisonDateEdit.EditValue) Then
                XtraMessageBox.Show("Vous devez saisir une date de livraison.", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                doe_datelivraisonDateEdit.Focus()
                Exit Sub
            Else
                If String.IsNullOrEmpty(doe_datelivraisonDateEdit.EditValue.ToString) <> True Then
                    ' A Date left at Nothing equals the default Date, so an unset value is never
                    ' copied onto the header. The document date below is treated the same way.
                    If Date.Compare(Nothing, CDate(doe_datelivraisonDateEdit.EditValue)) <> 0 Then
                        ocom.doe_datelivraison = CDate(doe_datelivraisonDateEdit.EditValue)
                    End If
                End If
            End If

            If String.IsNullOrEmpty(Convert.ToString(doe_dateDateEdit.EditValue)) <> True Then
                If Date.Compare(Nothing, CDate(doe_dateDateEdit.EditValue)) <> 0 Then
                    ocom.doe_date = CDate(doe_dateDateEdit.EditValue)
                End If
            End If

            If String.IsNullOrEmpty(Convert.ToString(TimeHeureLivraison.EditValue)) <> True Then
                ocom.doe_heurelivraison = CDate(TimeHeureLivraison.EditValue)
            End If

            ocom.doe_commentaire = doe_commentaireTextEdit.Text

            ' Joins the delivery day with the hour and minute of the delivery time; for example
            ' day D and time 14:35:50 give D at 14:35, with the seconds dropped. The result goes
            ' back into both the header and the time editor.
            Dim d As Date = Nothing
            If Not IsNothing(ocom.doe_datelivraison) And Date.Compare(Nothing, ocom.doe_datelivraison) <> 0 Then
                d = DateSerial(ocom.doe_datelivraison.Year, ocom.doe_datelivraison.Month, ocom.doe_datelivraison.Day)
                d = d.AddHours(ocom.doe_heurelivraison.Hour)
                d = d.AddMinutes(ocom.doe_heurelivraison.Minute)
                ocom.doe_heurelivraison = d
                TimeHeureLivraison.EditValue = d
            End If

            ' The HT amount is recomputed before the commit. The PDF is printed afterwards when
            ' soc_sauvegarderCde is on, so it reflects the saved values.
            ocom.majMontantHT(UnitOfWork1, False)
            UnitOfWork1.CommitChanges()
            If oDossier.soc_sauvegarderCde Then
                ocom.imprimerPDF(UnitOfWork1, Me)
            End If
            If definitive Then
                ' Type 100 after confirmation: the schedule is reloaded, recomputed and checked.
                ' If the check fails, the document stays unvalidated, although the earlier commit
                ' has already saved it.
                If m_typedoc = 100 Then
                    If XtraMessageBox.Show("Etes-vous sûr de valider votre facture ? Vous ne pourrez plus la modifier.", "Valider", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ocom.DOCECHEANCIERs.Reload()
                        ocom.calculEcheance(UnitOfWork1)
                        If Not ocom.verifEcheance(UnitOfWork1) Then Exit Sub
                        ocom.doe_estDocValide = True
                        ocom.doe_cloture = True

                        UnitOfWork1.CommitChanges()
                        ' addblock runs after the commit that stores the valid and closed flags.
                        ' The form is then made read-only: the groups, ribbon actions and line
                        ' grid are locked and the ticket menu is hidden.
                        ocom.addblock(UnitOfWork1, "Validation FACTURE")
                        BarBtnValidDef.Enabled = False
                        GroupInfo.Enabled = False
                        GroupClient.Enabled = False
                        GroupCommentaire.Enabled = False
                        GroupRechArt.Enabled = False
                        GridNoFilterReadonly(GrvLigne,UnitOfWork1)
                        RibbonGrpAction.Enabled = False
                        BarSubTicket.Visibility = BarItemVisibility.Never
                    End If
                End If
                ' Type 110 goes through the same confirmation, schedule check, commit, addblock
                ' and locking as type 100.
                If m_typedoc = 110 Then
                    If XtraMessageBox.Show("Etes-vous sûr de valider votre avoir ? Vous ne pourrez plus la modifier.", "Valider", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ocom.DOCECHEANCIERs.Reload()
                        ocom.calculEcheance(UnitOfWork1)
                        If Not ocom.verifEcheance(UnitOfWork1) Then Exit Sub
                        ocom.doe_estDocValide = True
                        ocom.doe_cloture = True
                        UnitOfWork1.CommitChanges()
                        ocom.addblock(UnitOfWork1, "Validation AVOIR")
                        BarBtnValidDef.Enabled = False
                        GroupInfo.Enabled = False
                        GroupClient.Enabled = False
                        GroupCommentaire.Enabled = False
                        GroupRechArt.Enabled = False
                        GridNoFilterReadonly(GrvLigne,UnitOfWork1)
                        RibbonGrpAction.Enabled = False
                        BarSubTicket.Visibility = BarItemVisibility.Never
                    End If
                End If
            Else
                ' In invoicing mode, types 20, 100 and 110 must pass the schedule check before the
                ' lock is released and the form closes. If the check fails, the form stays open.
                ' Every other case releases the lock and closes.
                If globModeFacturation Then
                    If m_typedoc = 20 Or m_typedoc = 100 Or m_typedoc = 110 Then
                        ocom.calculEcheance(UnitOfWork1)
                        If ocom.verifEcheance(UnitOfWork1) Then
                            Verrouillage.SupprimerVerrou(m_typedoc & "_" & ocom.doe_piece)
                            Me.Close()
                        End If
                    Else
                        Verrouillage.SupprimerVerrou(m_typedoc & "_" & ocom.doe_piece)
                        Me.Close()
                    End If
                Else
                    Verrouillage.SupprimerVerrou(m_typedoc & "_" & ocom.doe_piece)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

End Class
