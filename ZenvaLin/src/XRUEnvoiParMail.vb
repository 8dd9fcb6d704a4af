' Shows a ready-made email for review and sends it. The constructor takes the sender, subject,
' body, recipients, attachments and SMTP settings, and fills two editable grids bound to XPO
' collections in the caller's unit of work. It also loads a DOSSIER record to get a signature. The
' mailSign flag then decides both the editor format (HTML with the signature appended, or Doc
' text) and which of two send routines the send button calls. Grid validation checks rows while
' they are edited, and the send handler checks attachments again just before sending.
Imports ZenvaLin.Ralnono
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo

Public Class XRUEnvoiParMail

    Private mailExpediteur As String
    Private m_Hote As String
    Private m_port As Integer
    Private m_authentification As Boolean
    Private m_envoiSecurise As Boolean
    Private m_sansSecurite As Boolean
    Private m_smtpUser As String
    Private m_smtpMdp As String

    ''' <summary>
    ''' OAuth client settings; only the SendMail branch of the send handler uses them.
    ''' </summary>
    Private m_smtpClientId As String
    Private m_smtpCleSecret As String
    Private m_smtpOptOauth As Boolean

    ''' <summary>
    ''' First DOSSIER matching dos_code &gt;= 1. It stays Nothing if none matches, and the signature
    ''' fields below then stay Nothing too.
    ''' </summary>
    Private m_dossier As ORDER.DOSSIER
    Private m_mailSign As Boolean
    Private m_sign As String
    Private m_fileImgSignature As String

    Public Sub New(ByVal oUow As UnitOfWork, ByVal sExpediteur As String, ByVal sSujet As String, PiecesJointes As ArrayList, ByVal sTexte As String, ByVal destinataire As ArrayList,
                   hote As String, port As Integer, authentification As Boolean, envoiSecurise As Boolean, smtpUser As String, smtpMdp As String,
                   smtpClientId As String, smtpCleSecret As String, smtpOptOauth2 As Boolean, mailSign As Boolean, sansSecurite As Boolean)

        InitializeComponent()

        UnitOfWork1 = oUow
        mailExpediteur = sExpediteur
        TextSujet.Text = sSujet

        m_Hote = hote
        m_port = port
        m_authentification = authentification
        m_envoiSecurise = envoiSecurise
        m_sansSecurite = sansSecurite

        m_smtpUser = smtpUser
        m_smtpMdp = smtpMdp
        m_smtpClientId = smtpClientId
        m_smtpCleSecret = smtpCleSecret
        m_smtpOptOauth = smtpOptOauth2

        m_mailSign = mailSign
        ' FindObject returns a single object for the criteria, so when several dossiers match,
        ' only one supplies the signature.
        m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))

        If Not IsNothing(m_dossier) Then
            ' Both branches read soc_signature. Only the non-signed branch keeps the signature
            ' image path, which is later passed to SendMail.
            If m_mailSign Then
                m_sign = m_dossier.soc_signature
            Else
                m_sign = m_dossier.soc_signature
                m_fileImgSignature = m_dossier.soc_imgSignature
            End If
        End If

        ' The editor format set here must match the send branch chosen later on the same
        ' m_mailSign flag, because the HTML branch sends RichEditControl1.HtmlText.
        If m_mailSign Then
            RichEditControl1.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
            RichEditControl1.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
            ' The signature HTML is appended after the body, so the user sees it and can edit it
            ' before sending.
            RichEditControl1.HtmlText = sTexte & m_sign
        Else
            RichEditControl1.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Doc
            RichEditControl1.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Doc
            ' In Doc mode the body is loaded as plain text with no signature appended.
            RichEditControl1.Text = sTexte
        End If

        XpCollDestinataire.Session = oUow
        ' Each element of the ArrayList must be a destinataire object, or the typed loop variable
        ' throws an InvalidCastException.
        For Each mail As destinataire In destinataire
            XpCollDestinataire.Add(mail)
        Next

        XpCollPieceJ.Session = oUow
        ' Each attachment goes into the grid's collection and into listePJ. Sending reads only
        ' XpCollPieceJ.
        For Each Fichier As pieceJointe In PiecesJointes
            XpCollPieceJ.Add(Fichier)
            listePJ.Add(Fichier)
        Next

    End Sub

    ''' <summary>
    ''' This initializer runs before the constructor body, so listePJ already exists when the
    ''' constructor adds to it.
    ''' </summary>
    Private listePJ As ArrayList = New ArrayList()

    Private Sub XRUEnvoiParMail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        Ralnono.skin.GridView.GridNoFilter(GrvDestinataire, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlDestinataire)

        Ralnono.skin.GridView.GridNoFilter(GrvPieceJ, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlPieceJ)
    End Sub

    ''' <summary>
    ''' The grid keeps the user on the row until its address passes EmailValide, and shows the
    ''' French error text.
    ''' </summary>
    Private Sub GrvDestinataire_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GrvDestinataire.ValidateRow
        Dim row As destinataire = DirectCast(e.Row, destinataire)
        If Ralnono.Core.Mail.EmailValide(row.mail) Then
            e.Valid = True
            Return
        End If

        e.Valid = False
        e.ErrorText = "L'adresse mail n'est pas valide."
    End Sub

    Private Sub RptBtnPJ_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RptBtnPJ.ButtonClick
        ' This is Nothing when no row has focus. A new attachment row is then created, but only
        ' after a file is chosen.
        Dim row As pieceJointe = GrvPieceJ.GetFocusedRow

        Dim openFileDialog As OpenFileDialog = New OpenFileDialog
        With openFileDialog
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            .Title = "Choisir un fichier"
            .Filter = "Fichier Texte(*.*)|*.*"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        ' Cancelling the dialog leaves the focused row, or the absence of one, unchanged.
        If (openFileDialog.ShowDialog() = DialogResult.OK) Then
            If row Is Nothing Then
                row = New pieceJointe(UnitOfWork1)
                XpCollPieceJ.Add(row)

                ' Refreshing makes the new row visible before its path is set.
                GrvPieceJ.RefreshData()
            End If

            row.chemin = openFileDialog.FileName
        End If
    End Sub

    Private Sub GrvPieceJ_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GrvPieceJ.ValidateRow
        Dim row As pieceJointe = DirectCast(e.Row, pieceJointe)
        ' File.Exists returns False for a null or empty path, so a row with no file chosen is
        ' rejected.
        If System.IO.File.Exists(row.chemin) Then
            e.Valid = True
            Return
        End If

        e.Valid = False
        e.ErrorText = "Le fichier n'existe pas."
    End Sub
    Private Sub BarBtnEnvoyer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnEnvoyer.ItemClick

        ' Sending needs aEnvoyer and fichierOK to both stay True. Only mailEnvoye decides whether
        ' the form closes at the end.
        Dim aEnvoyer As Boolean = True
        Dim monErreur As String = ""
        Dim fichierOK As Boolean = True
        Dim mailEnvoye As Boolean = False

        ' A missing subject only asks for confirmation. Answering No skips the send and keeps the
        ' form open.
        If TextSujet.Text.Length = 0 Then
            Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Votre message n'a pas de sujet. Voulez-vous continuer?", "Absence de sujet", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                aEnvoyer = False
            End If
        End If

        ' The loop does not stop at the first missing file. Each missing path gets its own
        ' message, and any one of them blocks the send.
        If XpCollPieceJ.Count > 0 Then
            For Each Fichier As pieceJointe In XpCollPieceJ
                If Not System.IO.File.Exists(Fichier.chemin) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier en pièce jointe est inexistant :" & ControlChars.NewLine & (Fichier.chemin), "Erreur pièce jointe", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    fichierOK = False
                End If
            Next
        End If

        If aEnvoyer = True And fichierOK = True Then
            ' The sender address is checked only here, at send time, not in the constructor.
            If Ralnono.Core.Mail.EmailValide(mailExpediteur) Then
                ' The send routines receive plain address strings and file paths taken from the
                ' current grid collections, so grid edits are included.
                Dim aDestinataire As ArrayList = New ArrayList
                For Each mail As destinataire In XpCollDestinataire
                    aDestinataire.Add(mail.mail)
                Next

                Dim aFichierJoint As ArrayList = New ArrayList
                For Each Fichier As pieceJointe In XpCollPieceJ
                    aFichierJoint.Add(Fichier.chemin)
                Next

                ' The wait form is closed in every branch below and once more after the inner If.
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                If m_mailSign Then
                    ' The HTML branch passes an empty second text argument and the HTML with the
                    ' signature. It passes no OAuth settings, image path or sansSecurite flag.
                    If Ralnono.Core.Mail.EnvoiEMail(m_Hote, m_port, m_authentification, m_envoiSecurise, m_smtpUser, m_smtpMdp, TextSujet.Text, "", mailExpediteur, aDestinataire, Nothing, Nothing, aFichierJoint, RichEditControl1.HtmlText, monErreur) Then
                        Ralnono.Core.waitForm.CloseWait(Me)
                        mailEnvoye = True
                        ' A successful send can still return text in monErreur. That text replaces
                        ' the usual confirmation.
                        If Not String.IsNullOrEmpty(monErreur) Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(monErreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show("Mail envoyé.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        Ralnono.Core.waitForm.CloseWait(Me)
                        DevExpress.XtraEditors.XtraMessageBox.Show("Le mail n'a pas été envoyé :" & vbNewLine & monErreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    ' SendMail receives both the plain text and the HTML of the editor, the OAuth
                    ' settings, the signature image path and the sansSecurite flag.
                    If Ralnono.Core.SSckTools.SMail.SendMail(m_Hote, m_port, m_authentification, m_envoiSecurise, m_smtpUser, m_smtpMdp, m_smtpClientId, m_smtpCleSecret, m_smtpOptOauth, TextSujet.Text, RichEditControl1.Text, mailExpediteur, aDestinataire, Nothing, Nothing, aFichierJoint, RichEditControl1.HtmlText, m_fileImgSignature, m_sansSecurite, monErreur) Then
                        Ralnono.Core.waitForm.CloseWait(Me)
                        mailEnvoye = True
                        If Not String.IsNullOrEmpty(monErreur) Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(monErreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show("Mail envoyé.", "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        Ralnono.Core.waitForm.CloseWait(Me)
                        DevExpress.XtraEditors.XtraMessageBox.Show("Le mail n'a pas été envoyé :" & vbNewLine & monErreur, "Envoi de mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                Ralnono.Core.waitForm.CloseWait(Me)
                DevExpress.XtraEditors.XtraMessageBox.Show("Votre adresse de messagerie " & mailExpediteur & " n'est pas valide.", "Données manquantes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' This runs after every inner branch, so the wait form is always closed once the send
            ' path ends.
            Ralnono.Core.waitForm.CloseWait(Me)
        End If

        ' The form closes only when a send routine returned True. After a rejection or failure it
        ' stays open with its content so the user can retry.
        If mailEnvoye Then Me.Close()
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
