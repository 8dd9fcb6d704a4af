' Code-behind for the order form's toolbar actions and its SMS and phone-number helpers, all
' working through the form's UnitOfWork1, the grid view GrvCommande, its collection XpCollCommande
' and the company settings held in oDossier. The "prepare" action moves each selected order to a
' "Préparée" status and can then email each customer, moving orders whose email went out to a
' second status. Other handlers clear the accounting-transfer flag on selected orders, refresh the
' list or open a recap-invoice filter dialog. send records and sends one SMS through the messaging
' SDK, and getCredit reads the remaining SMS balance over HTTP. getCredit calls Base64Encode,
' which calls Stream_StringToBinary, to build its Basic authorization header.
#Region "Imports"

Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.IO
Imports ZenvaLin.Ralnono.Core.SSckTools
Imports ZenvaLin.Ralnono.Core.DevX
Imports System.Collections.Generic
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports ZenvaLin.Ralnono.Common.Tools
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ZenvaLin.ORDER
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports System.Xml
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports Newtonsoft.Json
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.DataAccess.Sql
Imports System.Text
Imports DevExpress.Utils.Html
Imports DevExpress.XtraRichEdit
Imports com.esendex.sdk.messaging
Imports System.Net.Mail
Imports System.Security.Cryptography.X509Certificates
Imports System.Numerics
Imports System.Linq
Imports DevExpress.Xpo.DB
Imports DevExpress.Office.Utils
Imports DevExpress.XtraExport.Implementation
Imports System.Web

#End Region ' Imports

Partial Public Class XRUCommande
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaration des variables"

#End Region

#Region "Méthodes"

    ''' <summary>
    ''' Asks two separate Yes/No questions. The second is asked even when the first is declined, so
    ''' emails go to whatever rows are selected, whatever their current status. Each order is
    ''' fetched again from UnitOfWork1 by its doe_code, and changes are committed one order at a
    ''' time.
    ''' </summary>
    Private Sub BarBtnPreparer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnPreparer.ItemClick
        Dim oCDE As DOCENTETE
        ' Recipient list passed to the mail senders. It gets one address per order and is cleared
        ' after that order is handled, so each email goes to a single customer.
        Dim oCODESMAIL As New ArrayList
        Dim oDico As New Dictionary(Of String, String)
        Dim cliEmailTo As String = ""
        Dim cliContact As String = ""
        Dim cliMessage As String = ""
        Dim cliRaisonSociale As String = ""
        Dim soc_mail As String = ""
        Dim soc_hote As String = ""
        ' Assigning Nothing to an Integer gives 0, and the check before sending treats a port of 0
        ' as missing mail settings.
        Dim soc_port As Integer = Nothing
        Dim soc_authentification As Boolean = True
        Dim soc_envoiSecurise As Boolean = True
        Dim soc_sanOptSecurite As Boolean = False
        Dim soc_smptUser As String = ""
        Dim soc_smptMdp As String = ""
        Dim soc_secretKey As String = ""
        Dim soc_clientId As String = ""
        Dim soc_optOauth2 As Boolean
        Dim MsgSig As Boolean = False
        Dim imgSignature As String = ""
        Dim Signature As String = ""
        Dim SignatureMail As String = ""
        ' One editor is reused for every order: the plain message is put in its Text and read back
        ' as HTML for the mail body.
        Dim rtf As New RichEditControl
        Dim sErreur As String = ""
        Try
            If XtraMessageBox.Show("Voulez-vous passer vos commandes sélectionnées en statut Préparé ?", "Préparée", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Waitform.ShowWait(Me, String.Empty)
                If GrvCommande.GetSelectedRows.Count > 0 Then
                    Dim ihandle As Integer
                    Dim Code As Integer
                    Dim oStatut As DOCSTATUT
                    ' The selection is read again from the grid on each pass. The handle gives the
                    ' row, and its doe_code cell identifies the order.
                    For i = 0 To GrvCommande.GetSelectedRows().Count - 1
                        ihandle = GrvCommande.GetSelectedRows()(i)

                        Code = GrvCommande.GetRowCellValue(ihandle, "doe_code")
                        'on va update le statut de cette commande en "Préparé"
                        oCDE = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", Code))
                        If Not IsNothing(oCDE) Then
                            ' The status with dst_code 10 is created the first time it is needed
                            ' and committed at once, so later rows and later runs find it instead
                            ' of creating another.
                            oStatut = UnitOfWork1.FindObject(Of DOCSTATUT)(New BinaryOperator("dst_code", 10))
                            If IsNothing(oStatut) Then
                                oStatut = New DOCSTATUT(UnitOfWork1)
                                oStatut.dst_code = 10
                                oStatut.dst_libelle = "Préparée"
                                oStatut.dot_code = 20
                                UnitOfWork1.CommitChanges()
                            End If
                            oCDE.doe_statut = oStatut
                            ' Committing inside the loop means that if an exception stops the
                            ' loop, the orders already handled keep their new status.
                            UnitOfWork1.CommitChanges()
                        End If

                    Next
                End If
                ' Reloading makes the grid show the statuses just committed.
                XpCollCommande.Reload()
                Waitform.CloseWait(Me)
            End If
            If XtraMessageBox.Show("Voulez-vous envoyer un email à vos clients pour prévenir que leur commande est prête ?", "Email", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim oStatut As DOCSTATUT
                Waitform.ShowWait(Me, String.Empty)

                ' The "Préparée - Mail envoyé" status (dst_code 20) is fetched or created once,
                ' before the loop, and given to each order whose email is sent.
                oStatut = UnitOfWork1.FindObject(Of DOCSTATUT)(New BinaryOperator("dst_code", 20))
                If IsNothing(oStatut) Then
                    oStatut = New DOCSTATUT(UnitOfWork1)
                    oStatut.dst_code = 20
                    oStatut.dst_libelle = "Préparée - Mail envoyé"
                    oStatut.dot_code = 20
                    UnitOfWork1.CommitChanges()
                End If

                If GrvCommande.GetSelectedRows.Count > 0 Then
                    Dim ihandle As Integer
                    Dim Code As Integer
                    For i = 0 To GrvCommande.GetSelectedRows().Count - 1
                        ihandle = GrvCommande.GetSelectedRows()(i)

                        Code = GrvCommande.GetRowCellValue(ihandle, "doe_code")

                        Dim oDoc As DOCENTETE = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", Code))
                        If Not IsNothing(oDoc) Then
                            ''récupérer le mail du contact de la commande
                            If Not IsNothing(oDoc.doe_tiers) Then
                                ' Orders with no customer, an empty email or an address that
                                ' EmailValide rejects are skipped without any message.
                                If Not String.IsNullOrEmpty(oDoc.doe_tiers.cli_email) Then
                                    If Ralnono.Core.Mail.EmailValide(oDoc.doe_tiers.cli_email) Then

                                        cliEmailTo = oDoc.doe_tiers.cli_email
                                        oCODESMAIL.Add(cliEmailTo)
                                        ' The sender settings come from the SITE_MAIL record whose
                                        ' sit_code matches the order's site. If the order has no
                                        ' site, or no such record exists, they come from oDossier.
                                        ' The variables are overwritten for every order, so each
                                        ' order uses its own sender.
                                        If Not IsNothing(oDoc.doe_site) Then
                                            'Si on a un site à la commande on prend les informations de l’expéditeur des mails paramétrés dans ce site
                                            Dim oSite As SITE_MAIL = UnitOfWork1.FindObject(Of SITE_MAIL)(New BinaryOperator("sit_code", oDoc.doe_site))
                                            If Not IsNothing(oSite) Then
                                                cliRaisonSociale = oDoc.doe_site.sit_raisonsociale
                                                soc_mail = oSite.sitm_mail
                                                soc_hote = oSite.sitm_hote
                                                soc_port = oSite.sitm_port
                                                soc_authentification = oSite.sitm_authentification
                                                soc_envoiSecurise = oSite.sitm_envoiSecurise
                                                soc_sanOptSecurite = oSite.sitm_sansOptSecurite
                                                soc_smptUser = oSite.sitm_smptUser
                                                soc_smptMdp = oSite.sitm_smptMdp
                                                Signature = oSite.sitm_signature
                                                MsgSig = oSite.sitm_MailAvecSignature
                                                soc_optOauth2 = oSite.sitm_optOauth2
                                                soc_secretKey = oSite.sitm_cleSecret
                                                soc_clientId = oSite.sitm_clientId
                                                SignatureMail = oSite.sitm_signature
                                                imgSignature = oSite.sitm_imgSignature
                                            Else
                                                'rechercher dans le paramétrage du dossier
                                                cliRaisonSociale = oDossier.soc_raisonsociale
                                                soc_mail = oDossier.soc_mail
                                                soc_hote = oDossier.soc_hote
                                                soc_port = oDossier.soc_port
                                                soc_clientId = oDossier.soc_clientId
                                                soc_secretKey = oDossier.soc_cleSecret
                                                soc_optOauth2 = oDossier.soc_optOauth2
                                                soc_authentification = oDossier.soc_authentification
                                                soc_envoiSecurise = oDossier.soc_envoiSecurise
                                                soc_sanOptSecurite = oDossier.soc_sansOptSecurite
                                                soc_smptUser = oDossier.soc_smptUser
                                                soc_smptMdp = oDossier.soc_smptMdp
                                                Signature = oDossier.soc_signature
                                                MsgSig = oDossier.soc_mailAvecSignature
                                                SignatureMail = oDossier.soc_signature
                                                imgSignature = oDossier.soc_imgSignature
                                            End If
                                        Else
                                            'rechercher dans le paramétrage du dossier
                                            cliRaisonSociale = oDossier.soc_raisonsociale
                                            soc_mail = oDossier.soc_mail
                                            soc_hote = oDossier.soc_hote
                                            soc_port = oDossier.soc_port
                                            soc_authentification = oDossier.soc_authentification
                                            soc_envoiSecurise = oDossier.soc_envoiSecurise
                                            soc_sanOptSecurite = oDossier.soc_sansOptSecurite
                                            soc_clientId = oDossier.soc_clientId
                                            soc_secretKey = oDossier.soc_cleSecret
                                            soc_optOauth2 = oDossier.soc_optOauth2
                                            soc_smptUser = oDossier.soc_smptUser
                                            soc_smptMdp = oDossier.soc_smptMdp
                                            Signature = oDossier.soc_signature
                                            MsgSig = oDossier.soc_mailAvecSignature
                                            SignatureMail = oDossier.soc_signature
                                            imgSignature = oDossier.soc_imgSignature
                                        End If
                                        ' The web reference is used when present. For example,
                                        ' doe_refCdeWeb "W12" and doe_piece "BC7" give the subject
                                        ' "Votre commande W12 - (BC7) est prête", and without a
                                        ' web reference the subject is "Votre commande BC7 est
                                        ' prête". The body always signs with
                                        ' oDossier.soc_raisonsociale.
                                        If Not String.IsNullOrEmpty(oDoc.doe_refCdeWeb) Then
                                            cliContact = "Votre commande " & oDoc.doe_refCdeWeb & " - (" & oDoc.doe_piece & ") est prête"
                                            cliMessage = "Bonjour," & vbCrLf & "Vous pouvez venir récupérer votre commande N° " & oDoc.doe_refCdeWeb & " à la date et aux horaires choisis." & vbCrLf & "Cordialement" & vbCrLf & oDossier.soc_raisonsociale & vbCrLf
                                        Else
                                            cliContact = "Votre commande " & oDoc.doe_piece & " est prête"
                                            cliMessage = "Bonjour," & vbCrLf & "Vous pouvez venir récupérer votre commande N° " & oDoc.doe_piece & " à la date et aux horaires choisis." & vbCrLf & "Cordialement" & vbCrLf & oDossier.soc_raisonsociale & vbCrLf
                                        End If

                                        ' All three conditions are needed: sender address,
                                        ' non-zero port and host. If any is missing, the run stops
                                        ' for all remaining orders, and orders already emailed
                                        ' keep status 20.
                                        If Not String.IsNullOrEmpty(soc_mail) And soc_port <> 0 And Not String.IsNullOrEmpty(soc_hote) Then
                                            If Ralnono.Core.Mail.EmailValide(soc_mail) Then

                                                ' The signature flag chooses the sender.
                                                ' Mail.EnvoiEMail gets only the basic SMTP settings.
                                                ' SMail.SendMail also gets the OAuth2 client id,
                                                ' secret and flag, the signature image and the
                                                ' security option.
                                                If MsgSig Then
                                                    ' The HTML format settings come before Text is
                                                    ' assigned. HtmlText, read in the call below, gives
                                                    ' the HTML body.
                                                    rtf.Options.DocumentSaveOptions.CurrentFormat = DocumentFormat.Html
                                                    rtf.Options.DocumentSaveOptions.DefaultFormat = DocumentFormat.Html
                                                    rtf.Text = cliMessage

                                                    If Mail.EnvoiEMail(soc_hote, soc_port, soc_authentification, soc_envoiSecurise, soc_smptUser, soc_smptMdp, cliContact, cliMessage, soc_mail, oCODESMAIL, Nothing, Nothing, Nothing, rtf.HtmlText, sErreur) Then
                                                        ' The status moves to "Mail envoyé" only when the
                                                        ' send call returns True. A failed send leaves the
                                                        ' order at its earlier status.
                                                        oDoc.doe_statut = oStatut
                                                        UnitOfWork1.CommitChanges()
                                                    End If
                                                Else
                                                    rtf.Options.DocumentSaveOptions.CurrentFormat = DocumentFormat.Doc
                                                    rtf.Options.DocumentSaveOptions.DefaultFormat = DocumentFormat.Doc
                                                    rtf.Text = cliMessage
                                                    If SMail.SendMail(soc_hote, soc_port, soc_authentification, soc_envoiSecurise, soc_smptUser, soc_smptMdp, soc_clientId, soc_secretKey, soc_optOauth2, cliContact, cliMessage, soc_mail, oCODESMAIL, Nothing, Nothing, Nothing, rtf.HtmlText, imgSignature, soc_sanOptSecurite, sErreur) Then
                                                        oDoc.doe_statut = oStatut
                                                        UnitOfWork1.CommitChanges()
                                                    End If
                                                End If

                                            Else
                                                ' An invalid sender address ends the whole run here,
                                                ' so the completion message below is not shown.
                                                Waitform.CloseWait(Me)
                                                XtraMessageBox.Show("Veuillez vérifier vos paramétrages email. Mail expéditeur invalide", "Email", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                                Exit Sub
                                            End If
                                        Else
                                            Waitform.CloseWait(Me)
                                            XtraMessageBox.Show("Veuillez vérifier vos paramétrages email.", "Email", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                            Exit Sub
                                        End If
                                        ' The list is cleared after each order, so the next
                                        ' order's email does not also go to earlier customers.
                                        oCODESMAIL.Clear()
                                    End If
                                End If
                            End If
                        End If
                    Next
                    ' The completion message and the grid refresh happen only when at least one
                    ' row was selected.
                    Waitform.CloseWait(Me)
                    XtraMessageBox.Show("Envoie de mail terminé.", "Email", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    XpCollCommande.Reload()
                    GrvCommande.RefreshData()
                End If
                Waitform.CloseWait(Me)
            End If


        Catch ex As Exception
            ' Any exception closes the wait form and is logged. The orders committed before the
            ' failure keep their changes.
            Waitform.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the web-orders toolbar value reloads the list through Actualiser.
    ''' </summary>
    Private Sub BarEditItemCmdWeb_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemCmdWeb.EditValueChanged
        Actualiser()
    End Sub

    ''' <summary>
    ''' Sets doe_estTransfertComptable back to False on each selected order and commits each one
    ''' separately. This lets those orders go through the accounting transfer again.
    ''' </summary>
    Private Sub BarBtnDeverouiller_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnDeverouiller.ItemClick
        Dim ihandle As Integer = Nothing
        Dim Code As Integer = Nothing
        Dim oDoc As DOCENTETE
        Try
            If XtraMessageBox.Show("Voulez vous réinitialiser le transfert comptable des lignes sélectionnées ?", "Déverrouiller", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Waitform.ShowWait(Me, String.Empty)
                If GrvCommande.GetSelectedRows.Count > 0 Then
                    For i = 0 To GrvCommande.GetSelectedRows().Count - 1
                        ihandle = GrvCommande.GetSelectedRows()(i)
                        Code = GrvCommande.GetRowCellValue(ihandle, "doe_code")
                        oDoc = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", Code))
                        If Not IsNothing(oDoc) Then
                            oDoc.doe_estTransfertComptable = False
                            UnitOfWork1.CommitChanges()
                        End If
                    Next
                End If
            End If
            ' The reload and the wait-form close run whether or not the prompt was accepted.
            XpCollCommande.Reload()
            Waitform.CloseWait(Me)
        Catch ex As Exception
            Waitform.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the recap-invoice filter dialog modally. Nothing from it is read back here.
    ''' </summary>
    Private Sub BarSupFactureRecap_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSupFactureRecap.ItemClick
        Dim frm As New XRUFacturationRecapFiltre
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sends one SMS to one number and logs it. An SMSENTETE batch header is committed before
    ''' sending, and an SMSLIGNE detail is added when the customer is found. Returns True unless an
    ''' exception occurs. On an exception the header may already be saved.
    ''' </summary>
    Private Function send(ByVal loginSms As String, ByVal mdpSms As String, ByVal messageTxt As String, ByVal portable As String, ByVal codeClient As String) As Boolean
        Dim nbMsg As Integer = 0
        Try
            Waitform.ShowWait(Me, String.Empty)

            ' The service is built from the login and password passed in, while the sender name
            ' and account reference come from oDossier.
            Dim service As New MessagingService(loginSms, mdpSms)
            'création de l'entete du lot de SMS
            Dim oEnteteSms As New SMSENTETE(UnitOfWork1)
            oEnteteSms.smse_nomSMS = oDossier.soc_nomSMS
            oEnteteSms.smse_dateEnvoi = Date.Now
            UnitOfWork1.CommitChanges()

            ' With a Nothing number, nothing is sent and the header is saved with a total of 0,
            ' yet the function still returns True.
            If Not IsNothing(portable) Then
                Dim message As New SmsMessage(portable, messageTxt, oDossier.soc_identifiantSMS)
                message.Originator = oDossier.soc_nomSMS
                ' SendMessage runs before the customer lookup, so the SMS goes out even when
                ' codeClient matches no CLIENT.
                Dim result As MessagingResult = service.SendMessage(message)
                Dim oCli As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", codeClient))
                ' A detail line is written only when the customer exists, but the counter below
                ' goes up either way. The header total can therefore be 1 with no detail line.
                If Not IsNothing(oCli) Then
                    ''ajout de l'entete SMS dan le detail pou connaitre le client et le numero de portable
                    Dim oDetailSms As New SMSLIGNE(UnitOfWork1)
                    oDetailSms.smse_id = oEnteteSms
                    oDetailSms.cli_code = oCli
                    oDetailSms.cli_facintitule = oCli.cli_facintitule
                    oDetailSms.smsl_portable = portable
                    oDetailSms.smsl_message = messageTxt
                    ' The batch id returned by the service is stored as text, which links the
                    ' detail line to that send.
                    oDetailSms.smsl_idSms = result.BatchId.ToString
                    UnitOfWork1.CommitChanges()
                End If
                nbMsg += 1
            End If
            ' Only one message can be sent per call, so the total is 0 or 1.
            oEnteteSms.smse_totalSMSenvoyes = nbMsg
            UnitOfWork1.CommitChanges()
            Waitform.CloseWait(Me)
            Return True
        Catch ex As Exception
            Waitform.CloseWait(Me)
            Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the remaining SMS balance. It makes a blocking GET (the third Open argument is False)
    ''' to the accounts endpoint, using Basic authentication built from the login and password in
    ''' oDossier.
    ''' </summary>
    Public Sub getCredit()
        'API REST
        ' Pour avoir soldes sms ESENDEX
        Dim idCompte As String = oDossier.soc_identifiantSMS
        Dim sLogin As String = oDossier.soc_loginSMS
        Dim sPassword As String = oDossier.soc_mdpSMS
        ' Basic authentication uses the base64 form of "login:password". For example, "a:b"
        ' becomes "YTpi".
        Dim sBase As String = Base64Encode(sLogin & ":" & sPassword)
        Dim sUrl As String = "https://api.esendex.com/v1.0/accounts/"

        Dim objHTTP = CreateObject("MSXML2.ServerXMLHTTP")
        With objHTTP
            Call .Open("GET", sUrl, False)
            ' sBase is only tested here. The header encodes the credentials again rather than
            ' reusing sBase.
            If sBase <> vbNullString Then
                Call .setRequestHeader("Content-Type", "application/xml")
                Call .setRequestHeader("Host", "api.esendex.com") 'hostname renseigné dans le setup
                Call .setRequestHeader("Authorization", "Basic " + Base64Encode(sLogin & ":" & sPassword))
            End If
            Call .Send()
            Debug.Print(.responseText)

            Dim sResultat As String
            Dim sSolde As String
            ' The balance is the text between these tags. For example,
            ' "<messagesremaining>250</messagesremaining>" leaves "250".
            Dim zStart As String = "<messagesremaining>", zEnd As String = "</messagesremaining>"
            sResultat = .responseText
            ' If the opening tag is missing, the whole response is kept. If only the closing tag
            ' is missing, everything after the opening tag is kept.
            If sResultat.Contains(zStart) Then
                sResultat = sResultat.Substring(sResultat.IndexOf(zStart) + zStart.Length)
                If sResultat.Contains(zEnd) Then
                    sResultat = sResultat.Substring(0, sResultat.IndexOf(zEnd))
                End If
            End If
            sSolde = sResultat

        End With
        objHTTP = Nothing
    End Sub

    ''' <summary>
    ''' Encodes through an MSXML DOM node. Setting the node's data type to bin.base64 and giving it
    ''' bytes makes its text the base64 form of those bytes. The untyped parameter and return value
    ''' are late-bound.
    ''' </summary>
    Public Function Base64Encode(ByVal sText)
        'to :base64 
        Dim oXML As Object, oNode As Object

        oXML = CreateObject("Msxml2.DOMDocument.3.0")
        oNode = oXML.createElement("base64")
        oNode.DataType = "bin.base64"
        ' The bytes come from Stream_StringToBinary, so the text is encoded as UTF-8 without a
        ' byte order mark.
        oNode.nodeTypedValue = Stream_StringToBinary(sText)
        Base64Encode = oNode.text
        'set object references 
        oNode = Nothing
        oXML = Nothing
    End Function

    ''' <summary>
    ''' Converts a string to a UTF-8 byte array by writing it as text into an ADODB stream, then
    ''' reading the same stream back as binary.
    ''' </summary>
    Public Function Stream_StringToBinary(text)
        Dim BinaryStream As Object '/*As Stream*/
        'building ADODB.Stream object 
        BinaryStream = CreateObject("ADODB.Stream")
        ' The text is written with the utf-8 charset; the byte order mark it adds is skipped before
        ' the bytes that get base64-encoded are read.
        BinaryStream.Type = 2 '/*adTypeText*/
        ' The charset must be set before WriteText so the text is stored as UTF-8.
        BinaryStream.Charset = "utf-8"
        BinaryStream.Open()
        ' The stream's Type can only be changed while Position is 0, which is why the position is
        ' reset before switching to binary.
        BinaryStream.WriteText(text)
        'rewind 
        BinaryStream.Position = 0
        '/*adTypeBinary*/
        BinaryStream.Type = 1
        'and ignore BOM 
        BinaryStream.Position = 3
        ' Read with no count returns every byte from the current position. For example, "a:b"
        ' gives three bytes.
        Stream_StringToBinary = BinaryStream.Read
        'Closing and releasing resources 
        BinaryStream.Close()
        BinaryStream = Nothing
    End Function

    ''' <summary>
    ''' Keeps only the digits of num and accepts the result only when it has 10 digits and starts
    ''' with 06 or 07. Any other result, or an exception, gives Nothing.
    ''' </summary>
    Public Function FormatTEL(num As String) As String
        Dim ca As New ArrayList
        Dim c As String
        Try
            ' Each character that IsNumeric rejects is collected, and every occurrence of it is
            ' then removed. Duplicates in the list do no harm.
            For i = 1 To Len(num)
                c = Mid(num, i, 1)
                If Not IsNumeric(c) Then
                    ca.Add(c)
                End If
            Next
            If ca.Count > 0 Then
                For intCurItem = 0 To ca.Count - 1
                    num = Replace(num, ca.Item(intCurItem).ToString, "")
                Next
                num = Trim(num)
            Else
                num = Trim(num)
            End If
            ' Examples: "06 12-34.56.78" becomes "0612345678" and is returned. "+33612345678"
            ' becomes "33612345678", which has 11 digits, so Nothing is returned. "0123456789" has
            ' 10 digits but starts with 01, so Nothing is returned.
            If Len(num) = 10 Then
                If Mid(num, 1, 2) = "06" Or Mid(num, 1, 2) = "07" Then
                    FormatTEL = num
                Else
                    FormatTEL = Nothing
                End If
            Else
                FormatTEL = Nothing
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
            FormatTEL = Nothing
        End Try
    End Function

#End Region

End Class
