''' <summary>
''' Composes and sends an email from a form. The constructor fills the subject, the body and two
''' grid collections (recipients and attachments) that share the caller's UnitOfWork. Grid row
''' validation rejects bad addresses and missing files while the user edits. The send button checks
''' the subject and attachments again, then turns the recipients and attachment paths into string
''' lists. It takes the SMTP settings from the first DOSSIER whose dos_code is above zero and passes
''' everything to SendMail. The form closes itself only after a successful send.
''' </summary>
Public Class XEnvoiParMail
    ''' <summary>
    ''' Sender address, which is checked with EmailValide only when sending, not in the constructor.
    ''' </summary>
    Dim mailExpediteur As String

    Public Sub New(oUow As DevExpress.Xpo.UnitOfWork, sExpediteur As String, sSujet As String, PiecesJointes As System.Collections.ArrayList, sTexte As String, destinataire As System.Collections.ArrayList)
        Me.InitializeComponent()
        Me.UnitOfWork1 = oUow
        Me.mailExpediteur = sExpediteur
        Me.TextSujet.Text = sSujet
        Me.MemoCorps.Text = sTexte

        ' The session is set before items are added, so the collection uses the same UnitOfWork as
        ' the objects passed in.
        XpCollDestinataire.Session = oUow
        ' Every item must be a ZenvaLin.destinataire, or the cast in For Each throws.
        For Each oDestinataire As ZenvaLin.destinataire In destinataire
            Me.XpCollDestinataire.Add(oDestinataire)
        Next

        Me.XpCollPieceJ.Session = oUow
        ' The same cast rule applies here: each item of PiecesJointes must be a pieceJointe.
        For Each oPieceJointe As ZenvaLin.pieceJointe In PiecesJointes
            Me.XpCollPieceJ.Add(oPieceJointe)
        Next
    End Sub
    Private Sub XEnvoiParMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ZenvaLin.Ralnono.skin.GridView.GridNoFilter(GrvDestinataire, UnitOfWork1)
        ZenvaLin.Ralnono.skin.GridView.GridNoFilter(GrvPieceJ, UnitOfWork1)
    End Sub
    Private Sub GrvDestinataire_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GrvDestinataire.ValidateRow
        Dim oDestinataire As ZenvaLin.destinataire = CType(e.Row, ZenvaLin.destinataire)
        ' A row whose address fails EmailValide cannot be committed, and the grid shows the error
        ' text.
        If ZenvaLin.Ralnono.Core.Mail.EmailValide(oDestinataire.mail) Then
            e.Valid = True
        Else
            e.Valid = False
            e.ErrorText = "L'adresse mail n'est pas valide."
        End If
    End Sub
    Private Sub RptBtnPJ_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RptBtnPJ.ButtonClick
        ' This is Nothing when no existing row is focused, and in that case a new attachment is
        ' created below once a file is chosen.
        Dim oPj As ZenvaLin.pieceJointe = CType(GrvPieceJ.GetFocusedRow(), ZenvaLin.pieceJointe)
        Dim openFileDialog1 As New OpenFileDialog

        With openFileDialog1
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            .Title = "Choisir un fichier"
            .Filter = "Fichier Texte(*.*)|*.*"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' For example, with an empty grid the user picks a file, a new pieceJointe joins
            ' XpCollPieceJ, and the grid is refreshed so the row appears.
            If oPj Is Nothing Then
                oPj = New ZenvaLin.pieceJointe(UnitOfWork1)
                Me.XpCollPieceJ.Add(oPj)
                Me.GrvPieceJ.RefreshData()
            End If
            ' The path is assigned only when the dialog returns OK, so cancelling leaves the row
            ' unchanged.
            oPj.chemin = openFileDialog1.FileName

        End If
    End Sub
    Private Sub GrvPieceJ_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GrvPieceJ.ValidateRow
        Dim oPj As ZenvaLin.pieceJointe = CType(e.Row, ZenvaLin.pieceJointe)
        ' File.Exists returns False for an empty or Nothing path, so a row with no file chosen
        ' fails validation.
        If System.IO.File.Exists(oPj.chemin) Then
            e.Valid = True
        Else
            e.Valid = False
            e.ErrorText = "Le fichier n'existe pas."
        End If
    End Sub
    Private Sub SplFermer_Click(sender As Object, e As EventArgs) Handles SplFermer.Click
        Me.Close()
    End Sub
    Private Sub SplEnvoiMail_Click(sender As Object, e As EventArgs) Handles SplEnvoiMail.Click
        Dim sujetValide As Boolean = True
        Dim pjValide As Boolean = True
        Dim erreurSmtp As String = ""

        If TextSujet.Text.Length = 0 Then
            ' An empty subject only blocks sending if the user answers No.
            If DevExpress.XtraEditors.XtraMessageBox.Show("Votre message n'a pas de sujet. Voulez-vous continuer?", "Absence de sujet", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                sujetValide = False
            End If
        End If

        If Me.XpCollPieceJ.Count > 0 Then
            ' The loop does not stop at the first missing file: with two missing paths, two
            ' messages appear and pjValide stays False.
            For Each pj As ZenvaLin.pieceJointe In XpCollPieceJ
                If Not System.IO.File.Exists(pj.chemin) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier en pièce jointe est inexistant :" & vbNewLine & pj.chemin, "Erreur pièce jointe", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    pjValide = False
                End If
            Next
        End If

        If sujetValide = True And pjValide = True Then
            If ZenvaLin.Ralnono.Core.Mail.EmailValide(mailExpediteur) Then
                Dim destinataire As New System.Collections.ArrayList
                ' Recipients are read from the grid's data source, so rows added in the grid are
                ' included.
                For Each email As ZenvaLin.destinataire In CType(GrdCtlDestinataire.DataSource, IEnumerable)
                    destinataire.Add(email.mail)
                Next
                Dim PieceJointe As New System.Collections.ArrayList
                For Each pj As ZenvaLin.pieceJointe In Me.XpCollPieceJ
                    PieceJointe.Add(pj.chemin)
                Next

                Me.Cursor = Cursors.WaitCursor
                ' SMTP settings come from the first DOSSIER with dos_code greater than zero; if
                ' none exists, nothing is sent and no message is shown.
                Dim oDos As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.Greater))
                If Not oDos Is Nothing Then
                    ' erreurSmtp receives the SMTP error text shown when sending fails; on success
                    ' the form closes.
                    If ZenvaLin.Ralnono.Core.SSckTools.SMail.SendMail(oDos.soc_hote, oDos.soc_port, oDos.soc_authentification, oDos.soc_envoiSecurise, oDos.soc_smptUser, oDos.soc_smptMdp, oDos.soc_clientId, oDos.soc_cleSecret, oDos.soc_optOauth2, TextSujet.Text, MemoCorps.Text, mailExpediteur, destinataire, Nothing, Nothing, PieceJointe, oDos.soc_signature, oDos.soc_imgSignature, oDos.soc_sansOptSecurite, erreurSmtp) Then
                        Me.Cursor = Cursors.Default
                        DevExpress.XtraEditors.XtraMessageBox.Show("Mail envoyé.", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        Me.Cursor = Cursors.Default
                        DevExpress.XtraEditors.XtraMessageBox.Show("Le mail n'a pas été envoyé :" & vbNewLine & erreurSmtp, "Erreur envoi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
                ' This resets the cursor on the path where no DOSSIER was found.
                Me.Cursor = Cursors.Default
            Else
                ' An invalid sender address stops the send before any list is built.
                DevExpress.XtraEditors.XtraMessageBox.Show("Votre adresse de messagerie " & mailExpediteur & " n'est pas valide.", "Données manquantes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub
End Class
