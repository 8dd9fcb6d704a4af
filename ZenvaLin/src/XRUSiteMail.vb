' Edits the mail settings of one site. The form loads the site by its code, then shows or creates
' that site's mail-settings record through a bound collection. From there the user can send a test
' mail, edit the signature, pick a signature image, delete the record or commit the changes. All
' changes go through the form's unit of work and stay pending until Valider, Supprimer or the
' signature dialog commits them. The record m_siteMail is set in Load and later read by the test
' and signature handlers, so Load must run before them.
Imports System.IO

Public Class XRUSiteMail

    Private m_site As ORDER.SITE
    Private m_codeSite As Integer
    Private m_siteMail As ORDER.SITE_MAIL

    Public Sub New(codeSite As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        If codeSite > 0 Then
            m_codeSite = codeSite
        End If

    End Sub

    Private Sub XRUSiteMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)

        ' If no site is found, a message is shown and the form closes without touching any mail
        ' record.
        m_site = UnitOfWork1.FindObject(Of ORDER.SITE)(New DevExpress.Data.Filtering.BinaryOperator("sit_code", m_codeSite))

        If Not IsNothing(m_site) Then

            ' The filter compares against the site object itself, so the collection holds only the
            ' mail records tied to this site.
            Me.XpCollSiteMail.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sit_code", m_site)
            Me.Text = "Paramètrages mail site : " & m_site.sit_libelle
            ' With no record yet, a new one is added through the binding context so the bound
            ' editors show it. It is then linked to the site and stays uncommitted until a commit
            ' runs.
            If XpCollSiteMail.Count = 0 Then

                Me.BindingContext(Me.XpCollSiteMail).AddNew()
                m_siteMail = CType((Me.BindingContext.Item(Me.XpCollSiteMail)), CurrencyManager).Current
                m_siteMail.sit_code = m_site
            Else
                ' With existing records, the currency manager's current item is the one edited and
                ' later read by the test and signature handlers.
                m_siteMail = CType((Me.BindingContext.Item(Me.XpCollSiteMail)), CurrencyManager).Current
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Site inconnu", "Paramètrages mail", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick

        Try

            If XpCollSiteMail.Count > 0 Then

                If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer ce paramétrage ?", "Supprimer", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    ' The record is fetched again through the unit of work by its site rather than
                    ' taken from the collection. The deletion is purged and committed at once, and
                    ' the form closes only if a record was found.
                    Dim siteMail = UnitOfWork1.FindObject(Of ORDER.SITE_MAIL)(New DevExpress.Data.Filtering.BinaryOperator("sit_code", m_site))
                    If Not IsNothing(siteMail) Then
                        UnitOfWork1.Delete(siteMail)
                        UnitOfWork1.PurgeDeletedObjects()
                        UnitOfWork1.CommitChanges()
                        Me.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub SplTest_Click(sender As Object, e As EventArgs) Handles SplTest.Click

        Dim corps_mail As String = "Mail envoyé par le logiciel RALNONO - Lumis traiteur"
        Dim obj_mail As String = "Test envoi de mail"
        Dim lstMail As ArrayList = New ArrayList
        Dim lstCC As ArrayList = New ArrayList
        Dim ErrMess As String = ""

        Try

            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

            ' The sender address is required. The test goes to the single address typed in the
            ' recipient field.
            If Not String.IsNullOrEmpty(sitm_mailTextEdit.Text) Then
                lstMail.Add(sitm_MailDestinataireTextEdit.Text)
                ' Server, account and security settings are read from the editors rather than the
                ' stored record, so unsaved edits can be tested. Only the signature text comes
                ' from m_siteMail.
                If Ralnono.Core.SSckTools.SMail.SendMail(sitm_hoteTextEdit.Text, sitm_portTextEdit.Text, sitm_authentificationCheckEdit.EditValue,
                                                  sitm_envoiSecuriseCheckEdit.EditValue, sitm_smptUserTextEdit.Text, sitm_smptMdpTextEdit.Text,
                                                  sitm_clientIdTextEdit.Text, sitm_cleSecretTextEdit.Text, sitm_optOauth2CheckEdit.EditValue, obj_mail, corps_mail, sitm_mailTextEdit.Text, lstMail, Nothing,
                                                  Nothing, Nothing, m_siteMail.sitm_signature, Me.sitm_imgSignatureTextEdit.Text, sitm_sansOptSecuriteCheckEdit.EditValue, ErrMess) Then
                    ' The wait form is closed on every branch, including the exception handler,
                    ' before any message box appears.
                    Ralnono.Core.waitForm.CloseWait(Me)
                    ' A send that returns True may still fill ErrMess, and that text is then shown
                    ' instead of the confirmation.
                    If Not String.IsNullOrEmpty(ErrMess) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ErrMess, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show("Mail envoyé.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                Else
                    Ralnono.Core.waitForm.CloseWait(Me)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le mail n'a pas été envoyé :" & vbNewLine & ErrMess, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Ralnono.Core.waitForm.CloseWait(Me)
                DevExpress.XtraEditors.XtraMessageBox.Show("Veuillez remplir le mail expéditeur.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Try

            ' Commits every pending change of the unit of work, including a record created in
            ' Load, then closes the form.
            UnitOfWork1.CommitChanges()
            Me.Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SplSignature_Click(sender As Object, e As EventArgs) Handles SplSignature.Click
        Try
            Dim f = New XParamSignatureMail()
            ' The current signature is handed to the dialog and copied back after it closes,
            ' whatever button closed it. It is then committed at once and the collection reloaded.
            f.m_signature = m_siteMail.sitm_signature
            f.StartPosition = FormStartPosition.CenterScreen
            f.ShowDialog()

            m_siteMail.sitm_signature = f.m_signature
            f.Dispose()
            UnitOfWork1.CommitChanges()
            Me.XpCollSiteMail.Reload()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub sitm_imgSignatureTextEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles sitm_imgSignatureTextEdit.ButtonClick

        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()
        Dim folderBrowserDialog1 As New FolderBrowserDialog()

        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = " Image Files (*.bmp, *.jpg, *.png)|*.bmp;*.jpg;*.png"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' Opening the file only checks that it can be read. Just its path is kept in the
                ' editor, and the stream is closed in Finally.
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    Me.sitm_imgSignatureTextEdit.Text = openFileDialog1.FileName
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

End Class
