' Event handlers for the XRUdossier settings form, which edits the company record oDoss and saves
' it through UnitOfWork1. Mail can be tested in two ways: through the EnvoiEMail or STMailKit
' helpers, or directly with System.Net.Mail in sendMail. Both use the SMTP fields on the form and
' the HTML signature stored in oDoss.soc_signature. The other handlers fill path text boxes from
' file or folder pickers, show or hide layout items, and keep the shared flags
' globModeFacturation, globPrestashop and GlobTempo in step with their editors. Some run bulk
' updates over ARTICLE, ARTICLE_UNITE or DOCENTETE records. Long operations pair waitForm.ShowWait
' with CloseWait on their success, early-exit and Catch paths, and send exceptions to LogMsg.
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Filtering
Imports System.Drawing.Drawing2D
Imports DevExpress.Data.Filtering
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraRichEdit
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.SE.Cloud
Imports ZenvaLin.Ralnono.SE.BOExcel
Imports ZenvaLin.ORDER
Imports NetMail

Partial Public Class XRUdossier
    Inherits XtraForm


    ''' <summary>
    ''' soc_mailTextEdit is required; the address in TextMailDestinataire travels in the destinataires list.
    ''' When the signature box is checked, EnvoiEMail is used without the OAuth2 fields. Otherwise
    ''' STMailKit.SendMail gets the client id, secret, OAuth2 flag and the no-security-option flag.
    ''' Both paths pass oDoss.soc_signature.
    ''' </summary>
    Private Sub SplTestMail_Click(sender As Object, e As EventArgs) Handles SplTestMail.Click

        Dim sujet As String = "Mail envoyé par le logiciel RALNONO - Lumis traiteur"
        Dim corpsMsg As String = "Test envoi de mail"
        Dim destinataires As ArrayList = New ArrayList()
        Dim pj As ArrayList = New ArrayList()
        Dim erreur As String = ""


        ' A non-numeric port makes CInt throw. Control then jumps to the Catch, which closes the
        ' wait form and logs the error without showing a message.
        Try
            waitForm.ShowWait(Me, String.Empty)

            ' Only the sender address is checked here. The recipient box is added to destinataires
            ' as it stands, so an empty recipient is passed on to the send helper.
            If Not String.IsNullOrEmpty(soc_mailTextEdit.Text) Then
                destinataires.Add(TextMailDestinataire.Text)
                If soc_mailAvecSignatureCheckEdit.Checked = True Then
                    ' The fields after destinataires are passed as Nothing. The helper receives no
                    ' extra recipient lists and no attachments, and the signature is passed
                    ' separately.
                    If EnvoiEMail(soc_hoteTextEdit.Text, CInt(soc_portTextEdit.Text), CBool(soc_authentificationCheckEdit.EditValue), CBool(soc_envoiSecuriseCheckEdit.EditValue), soc_smptUserTextEdit.Text, soc_smptMdpTextEdit.Text, sujet, corpsMsg, soc_mailTextEdit.Text, destinataires, Nothing, Nothing, Nothing, oDoss.soc_signature, erreur) Then
                        waitForm.CloseWait(Me)
                        ' A non-empty erreur is shown instead of the success text; a False return
                        ' shows the failure with erreur.
                        If Not String.IsNullOrEmpty(erreur) Then
                            XtraMessageBox.Show(erreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            XtraMessageBox.Show("Mail envoyé.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Le mail n'a pas été envoyé :" & vbNewLine & erreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else


                    ' Only this branch attaches a file, built from the application's install
                    ' directory. The signature branch above sends none.
                    Dim fichiersJoints As ArrayList = New ArrayList()
                    fichiersJoints.Add(My.Application.Info.DirectoryPath & "\ZenvaLin.pdb")

                    ' This overload also takes the OAuth2 client id and secret and the flag from
                    ' soc_optOauth2CheckEdit, which also controls whether those fields are
                    ' visible. The result text comes back through erreur, exactly as in the other
                    ' branch.
                    If Ralnono.Core.MailKit.STMailKit.SendMail(soc_hoteTextEdit.Text, CInt(soc_portTextEdit.Text), CBool(soc_authentificationCheckEdit.EditValue), CBool(soc_envoiSecuriseCheckEdit.EditValue), soc_smptUserTextEdit.Text, soc_smptMdpTextEdit.Text, soc_clientIdTextEdit.Text, soc_cleSecretTextEdit.Text, CBool(soc_optOauth2CheckEdit.EditValue),
                                                             sujet, corpsMsg, soc_mailTextEdit.Text, destinataires, Nothing, Nothing, fichiersJoints,
                                                             oDoss.soc_signature, "", CBool(soc_sansOptSecuriteCheckEdit.EditValue), erreur) Then
                        waitForm.CloseWait(Me)
                        If Not String.IsNullOrEmpty(erreur) Then
                            XtraMessageBox.Show(erreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            XtraMessageBox.Show("Mail envoyé.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        waitForm.CloseWait(Me)
                        XtraMessageBox.Show("Le mail n'a pas été envoyé :" & vbNewLine & erreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If


                End If

                ' This runs on every path through the branch, so the wait form always closes.
                waitForm.CloseWait(Me)
            Else
                waitForm.CloseWait(Me)
                XtraMessageBox.Show("Veuillez remplir le mail expéditeur.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the signature editor on a copy of oDoss.soc_signature, writes the result back, commits
    ''' and reloads the dossier collection. The bound editors then show the saved value.
    ''' </summary>
    Private Sub SplSignature_Click(sender As Object, e As EventArgs) Handles SplSignature.Click
        Try
            ' The wait form is shown before the modal dialog and closed only after ShowDialog
            ' returns. It stays up the whole time the signature is being edited.
            waitForm.ShowWait(Me, String.Empty)

            Dim FsignatureMail As New XParamSignatureMail()
            FsignatureMail.m_signature = oDoss.soc_signature
            FsignatureMail.StartPosition = FormStartPosition.CenterScreen
            FsignatureMail.ShowDialog()

            waitForm.CloseWait(Me)
            ' The value is copied back whatever way the dialog was closed, so m_signature must
            ' still hold the original text if the user cancels.
            oDoss.soc_signature = FsignatureMail.m_signature
            FsignatureMail.Dispose()

            ' The commit happens after Dispose, so the string must already be copied into oDoss.
            ' Reloading XpCollDossier refreshes the form's bound data from the saved state.
            UnitOfWork1.CommitChanges()
            XpCollDossier.Reload()

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick an image file. The file is opened only to check that it can be read; the
    ''' stream is closed in Finally and only the full path is kept in the text box.
    ''' </summary>
    Private Sub TxtCheminImage_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TxtCheminImage.ButtonClick
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim dialog As New FolderBrowserDialog()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = " Image Files (*.bmp, *.jpg, *.png)|*.bmp;*.jpg;*.png"

        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True


        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    TxtCheminImage.Text = openFileDialog1.FileName
                End If
            Catch Ex As Exception
                ' Any failure to open the file lands here, not only a sharing conflict. The text
                ' box then keeps its previous value.
                MessageBox.Show("Le fichier est déjà ouvert : " & Ex.Message)
            Finally

                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same pick, open-check and close sequence as the image picker, limited to .lbx template
    ''' files, storing the chosen path in TextCheminEtiquette.
    ''' </summary>
    Private Sub TextCheminEtiquette_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TextCheminEtiquette.ButtonClick
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim dialog As New FolderBrowserDialog()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = " Template (*.lbx)|*.lbx"

        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True


        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    TextCheminEtiquette.Text = openFileDialog1.FileName
                End If
            Catch Ex As Exception
                MessageBox.Show("Le fichier est déjà ouvert : " & Ex.Message)
            Finally

                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Blocks characters that Char.IsPunctuation reports, such as a period, comma or apostrophe.
    ''' Symbols outside that category, for example '+' or '$', still get through. Setting Handled
    ''' drops the key before it reaches the editor, but text pasted in does not raise KeyPress.
    ''' </summary>
    Private Sub soc_nomSMSTextEdit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles soc_nomSMSTextEdit.KeyPress
        If Char.IsPunctuation(e.KeyChar) Then
            XtraMessageBox.Show("Les signes de ponctuation sont interdits dans le Titre du SMS. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The folder pickers in this file all store the selected folder with a trailing backslash.
    ''' Code that uses these settings can then append a file name directly.
    ''' </summary>
    Private Sub TxtRepertoireSauv_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TxtRepertoireSauv.ButtonClick

        Dim dialog As New FolderBrowserDialog()
        Try


            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                TxtRepertoireSauv.Text = dialog.SelectedPath & "\"
            End If

        Catch Ex As Exception
            MessageBox.Show("Le fichier est déjà ouvert :  " & Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Same folder picker pattern, writing to the web photo directory setting.
    ''' </summary>
    Private Sub soc_repertoirePhotoWebTextEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles soc_repertoirePhotoWebTextEdit.ButtonClick

        Dim dialog As New FolderBrowserDialog()
        Try


            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                soc_repertoirePhotoWebTextEdit.Text = dialog.SelectedPath & "\"
            End If

        Catch Ex As Exception
            MessageBox.Show("Le fichier est déjà ouvert :  " & Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Same folder picker pattern, writing to the écriture directory setting.
    ''' </summary>
    Private Sub soc_repertoireEcritureButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles soc_repertoireEcritureButtonEdit.ButtonClick

        Dim dialog As New FolderBrowserDialog()
        Try


            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                soc_repertoireEcritureButtonEdit.Text = dialog.SelectedPath & "\"
            End If

        Catch Ex As Exception
            MessageBox.Show("Le fichier est déjà ouvert :  " & Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Same folder picker pattern, writing to the grille directory setting.
    ''' </summary>
    Private Sub soc_repertoireGrilleButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles soc_repertoireGrilleButtonEdit.ButtonClick
        Dim dialog As New FolderBrowserDialog()
        Try


            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                soc_repertoireGrilleButtonEdit.Text = dialog.SelectedPath & "\"
            End If

        Catch Ex As Exception
            MessageBox.Show("Le fichier est déjà ouvert :  " & Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Same folder picker pattern, writing to the photo directory setting.
    ''' </summary>
    Private Sub soc_repertoirePhotoButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles soc_repertoirePhotoButtonEdit.ButtonClick
        Dim dialog As New FolderBrowserDialog()
        Try


            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                soc_repertoirePhotoButtonEdit.Text = dialog.SelectedPath & "\"
            End If

        Catch Ex As Exception
            MessageBox.Show("Le fichier est déjà ouvert :  " & Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Picks the image used when a web photo is missing. It follows the same open-check-close
    ''' sequence as the other image pickers.
    ''' </summary>
    Private Sub cheminPhotomanquantWebTextEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles cheminPhotomanquantWebTextEdit.ButtonClick

        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim dialog As New FolderBrowserDialog()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = " Image Files (*.bmp, *.jpg, *.png)|*.bmp;*.jpg;*.png"

        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True


        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    cheminPhotomanquantWebTextEdit.Text = openFileDialog1.FileName
                End If
            Catch Ex As Exception
                MessageBox.Show("Le fichier est déjà ouvert : " & Ex.Message)
            Finally

                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Picks the signature image path, using the same open-check-close sequence.
    ''' </summary>
    Private Sub soc_imgSignatureTextEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles soc_imgSignatureTextEdit.ButtonClick
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim dialog As New FolderBrowserDialog()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = " Image Files (*.bmp, *.jpg, *.png)|*.bmp;*.jpg;*.png"

        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True


        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    soc_imgSignatureTextEdit.Text = openFileDialog1.FileName
                End If
            Catch Ex As Exception
                MessageBox.Show("Le fichier est déjà ouvert : " & Ex.Message)
            Finally

                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' One-way dependency: turning on supply display per site forces site display on. Turning it
    ''' off leaves soc_afficheSiteCheckEdit unchanged.
    ''' </summary>
    Private Sub soc_afficheApproParSiteCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles soc_afficheApproParSiteCheckEdit.CheckedChanged
        If soc_afficheApproParSiteCheckEdit.Checked Then
            soc_afficheSiteCheckEdit.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The prepa-order folder and its délestage field can be edited only while saving is enabled.
    ''' The values already in them are kept when it is disabled.
    ''' </summary>
    Private Sub soc_sauvegarderPrepaCdeCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles soc_sauvegarderPrepaCdeCheckEdit.CheckedChanged
        soc_repertoirePrepaCdeButtonEdit.ReadOnly = Not (soc_sauvegarderPrepaCdeCheckEdit.Checked)
        soc_delestageRepertoirePrepaCdeTextEdit.ReadOnly = Not (soc_sauvegarderPrepaCdeCheckEdit.Checked)
    End Sub

    Private Sub soc_repertoirePrepaCdeButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles soc_repertoirePrepaCdeButtonEdit.ButtonClick

        Dim dialog As New FolderBrowserDialog()
        Try
            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                soc_repertoirePrepaCdeButtonEdit.Text = dialog.SelectedPath & "\"
            End If

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the global billing flag and the visibility of the billing tab and accounting prefix in
    ''' step with the check box. VerifConfigFacturation runs only when billing is switched on, not
    ''' when it is switched off.
    ''' </summary>
    Private Sub soc_optFacturationCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles soc_optFacturationCheckEdit.CheckedChanged
        If soc_optFacturationCheckEdit.Checked Then
            globModeFacturation = True
            tabFacture.Visibility = LayoutVisibility.Always
            ItemForsoc_prefixComptable.Visibility = LayoutVisibility.Always
            oDoss.VerifConfigFacturation(UnitOfWork1, Me)
        Else
            globModeFacturation = False
            tabFacture.Visibility = LayoutVisibility.Never
            ItemForsoc_prefixComptable.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Continuous stock sets a fixed, very wide date range. Unchecking replaces it with the first
    ''' and last day of the current month. For example, unchecking on any day of March gives March 1
    ''' to March 31.
    ''' </summary>
    Private Sub soc_stockContinueCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles soc_stockContinueCheckEdit.CheckedChanged
        If soc_stockContinueCheckEdit.Checked Then
            soc_dateDebStockDateEdit.EditValue = DateSerial(2000, 1, 1)
            soc_dateFinStockDateEdit.EditValue = DateSerial(2050, 12, 31)
        Else
            soc_dateDebStockDateEdit.EditValue = FonctionsDate.GetFirstDateOfMonth(Now.Date)
            soc_dateFinStockDateEdit.EditValue = FonctionsDate.GetLastDateOfMonth(Now.Date)
        End If

    End Sub

    Private Sub soc_activePrestashopCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles soc_activePrestashopCheckEdit.CheckedChanged
        If soc_activePrestashopCheckEdit.Checked Then
            globPrestashop = True
            TabPrestashop.Visibility = LayoutVisibility.Always
        Else
            globPrestashop = False
            TabPrestashop.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Keeps GlobTempo equal to the editor's value. An emptied field is refilled with 3000 and
    ''' GlobTempo falls back to that same default.
    ''' </summary>
    Private Sub soc_temporequeteTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles soc_temporequeteTextEdit.EditValueChanged
        If String.IsNullOrEmpty(soc_temporequeteTextEdit.Text) Then
            soc_temporequeteTextEdit.Text = "3000"
            GlobTempo = 3000
        Else
            GlobTempo = CInt(soc_temporequeteTextEdit.Text)
        End If
    End Sub

    ''' <summary>
    ''' Offers to copy art_prixVente into art_prixVentePoidsTTC for web-published articles whose
    ''' unit has art_type POIDS. The question is asked only when the box is checked after
    ''' validation.
    ''' </summary>
    Private Sub soc_libelleWebCheckEdit_Validated(sender As Object, e As EventArgs) Handles soc_libelleWebCheckEdit.Validated

        Try
            ' m_load marks the first validation after loading. That pass only clears the flag, so
            ' the data loaded into the form does not trigger the bulk update.
            If Not m_load Then

                If soc_libelleWebCheckEdit.Checked Then
                    If XtraMessageBox.Show("Voulez-vous ajouter le prix TTC automatiquement dans le champs prix de vente poids pour les articles Web de type Kg ?", "Maj article", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        waitForm.ShowWait(Me, String.Empty)

                        Dim xpCollArticle As New XPCollection(Of ARTICLE)(UnitOfWork1)
                        xpCollArticle.Criteria = New BinaryOperator("art_publicationWeb", True)
                        If xpCollArticle.Count > 0 Then
                            For Each art As ARTICLE In xpCollArticle
                                ' Articles with no unit, or with a unit of another type, are left
                                ' unchanged. They still pass through the commit below.
                                If Not IsNothing(art.art_unite) Then
                                    If art.art_unite.art_type = "POIDS" Then
                                        art.art_prixVentePoidsTTC = art.art_prixVente
                                    End If
                                End If

                                ' Commits once per article inside the loop. Each change is saved
                                ' as it is made, so an exception part way through keeps the
                                ' articles already updated.
                                UnitOfWork1.CommitChanges()
                            Next
                        End If

                        waitForm.CloseWait(Me)

                        XtraMessageBox.Show("Maj des articles terminée", "Maj article", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
                End If

            Else
                m_load = False
            End If

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the type typed in soc_typeTextEdit to every ARTICLE and ARTICLE_UNITE whose art_type
    ''' is STANDARD. When at least one record changes, it marks dossier 1 with soc_typeAppliquer. It
    ''' returns True on completion and False on an empty type or an exception.
    ''' </summary>
    Private Function getMajType(type As String) As Boolean


        Dim xpCollArticle As New XPCollection(Of ARTICLE)(UnitOfWork1)
        Dim xpCollUn As New XPCollection(Of ARTICLE_UNITE)(UnitOfWork1)

        Try
            waitForm.ShowWait(Me, String.Empty)

            Dim ds As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))

            ' The type argument is always replaced by the editor's text, so the value passed by
            ' the caller has no effect.
            type = soc_typeTextEdit.Text

            ' An empty type stops before any record is touched. The caller receives False.
            If String.IsNullOrEmpty(type) Then
                waitForm.CloseWait(Me)
                Return False
            End If


            xpCollArticle.Criteria = New BinaryOperator("art_type", "STANDARD")
            If xpCollArticle.Count > 0 Then
                For Each art As ARTICLE In xpCollArticle
                    ' Each record is committed as soon as its type changes. Records already
                    ' renamed stay renamed if a later one fails.
                    art.art_type = type
                    UnitOfWork1.CommitChanges()
                Next

                ds.soc_typeAppliquer = True
                UnitOfWork1.CommitChanges()
                xpCollArticle.Dispose()
            End If

            ' Units are filtered on the original STANDARD value. Renaming the articles first does
            ' not change which unit rows match.
            xpCollUn.Criteria = New BinaryOperator("art_type", "STANDARD")
            If xpCollUn.Count > 0 Then
                For Each art As ARTICLE_UNITE In xpCollUn
                    art.art_type = type
                    UnitOfWork1.CommitChanges()
                Next

                ds.soc_typeAppliquer = True
                UnitOfWork1.CommitChanges()
                xpCollUn.Dispose()
            End If

            waitForm.CloseWait(Me)
            Return True

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Sends a test mail with System.Net.Mail. The body comes from the stored HTML signature loaded
    ''' into an off-screen RichEditControl. The MailMessage constructor takes the sender and the
    ''' recipient, so both address boxes must hold valid addresses or the constructor throws into
    ''' the Catch.
    ''' </summary>
    Public Sub sendMail()

        Dim sujet As String = "Mail envoyé par le logiciel RALNONO - Lumis traiteur"
        Dim corpsMsg As String = "Test envoi de mail"

        Dim ctrl As New RichEditControl
        Try
            waitForm.ShowWait(Me, String.Empty)


            ' The control must hold the signature before the exporter below reads from it.
            ctrl.HtmlText = oDoss.soc_signature

            If Not String.IsNullOrEmpty(soc_mailTextEdit.Text) Then
                'Le nouvel objet MailMessage 
                Using message As Net.Mail.MailMessage = New Net.Mail.MailMessage(soc_mailTextEdit.Text, TextMailDestinataire.Text)

                    'Renseignement de l'objet 
                    message.Subject = sujet

                    ' The exporter is built from the control and the message and fills the message
                    ' body from the loaded signature. The subject is set before this step.
                    Dim exporter As RichEditMailMessageExporter = New RichEditMailMessageExporter(ctrl, message)
                    exporter.Export()

                    'Renseignement du serveur SMTP 
                    Using client As Net.Mail.SmtpClient = New Net.Mail.SmtpClient(soc_hoteTextEdit.Text, CInt(soc_portTextEdit.Text))

                        'Renseignement des crédentials 
                        If CBool(soc_authentificationCheckEdit.EditValue) Then
                            ' Credentials and EnableSsl are set only when authentication is
                            ' checked. Without authentication the client keeps its default SSL
                            ' setting, whatever the secure-send box says.
                            client.Credentials = New System.Net.NetworkCredential(soc_smptUserTextEdit.Text, soc_smptMdpTextEdit.Text)
                            'renseigner cette ligne si votre compte lors de l'envoi demande particulierement une connexion SSL 
                            client.EnableSsl = CBool(soc_envoiSecuriseCheckEdit.EditValue)
                        End If

                        'Envoi du mail 
                        client.Send(message)
                    End Using
                End Using

                ' Reached only after Send returns without throwing. The two Using blocks have
                ' already disposed the client and the message.
                waitForm.CloseWait(Me)
                XtraMessageBox.Show("Mail envoyé.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                waitForm.CloseWait(Me)
                XtraMessageBox.Show("Veuillez remplir le mail expéditeur.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        Finally
            ' The off-screen control is disposed on every path, including after an exception.
            ctrl.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' After confirmation, loads every DOCENTETE with doe_cloture False into a fresh UnitOfWork. It
    ''' calls majMontantHT on each one with that unit and True, and reports the current piece number
    ''' in the wait form.
    ''' </summary>
    Private Sub BarButAffectationPRixLib_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButAffectationPRixLib.ItemClick
        Dim rep As DialogResult = Messaging.ShowQuestionMsg("Voulez vous réaffecter les libellés et les prix sur les commandes non cloturées?", "confirmation")
        If rep = DialogResult.Yes Then

            waitForm.ShowWait(Me, String.Empty)
            ' The Using block disposes this unit of work on every exit, including the Return
            ' inside the Catch.
            Using unit As New UnitOfWork
                Dim xpDocEntete As New XPCollection(Of DOCENTETE)(unit, New BinaryOperator("doe_cloture", False))
                Try
                    ' An exception on one document ends the loop. Documents already processed keep
                    ' their results; the error is shown and the end message is not.
                    If xpDocEntete.Count > 0 Then

                        For Each doc As DOCENTETE In xpDocEntete
                            waitForm.UpdateMessage("Recalcul pièce " & doc.doe_piece & " ...")
                            doc.majMontantHT(unit, True)
                        Next

                    End If
                    ' Disposed only on the normal path. After an exception, the collection is left
                    ' for the surrounding unit to end.
                    xpDocEntete.Dispose()


                Catch ex As Exception
                    LogMsg(ex)
                    waitForm.CloseWait(Me)
                    Return
                End Try

                waitForm.CloseWait(Me)

            End Using
            ' Shown only when the loop finished without an exception, because the Catch returns
            ' before reaching this line.
            Messaging.ShowInfoMsg("Fin de la mise a jour", "Traitement")
        End If
    End Sub

    ''' <summary>
    ''' Shows the client id and secret fields only for the fully checked state. Unchecked and
    ''' indeterminate both hide them, but their stored values are not cleared.
    ''' </summary>
    Private Sub soc_optOauth2CheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles soc_optOauth2CheckEdit.CheckedChanged

        If soc_optOauth2CheckEdit.CheckState = CheckState.Checked Then
            ItemForsoc_clientId.Visibility = LayoutVisibility.Always
            ItemForsoc_cleSecret.Visibility = LayoutVisibility.Always
        Else
            ItemForsoc_clientId.Visibility = LayoutVisibility.Never
            ItemForsoc_cleSecret.Visibility = LayoutVisibility.Never
        End If

    End Sub

End Class
