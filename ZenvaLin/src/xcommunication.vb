' Lets the user pick clients and send them one SMS through the Esendex service, recording each
' send through XPO. The left grid (XpCollClient) lists clients that have a mobile number and have
' not refused SMS. The add and remove buttons move client codes into and out of m_listeClient, and
' both collections' criteria are rebuilt from that list so the right grid (XpCollClientSelec)
' shows the chosen clients and the left grid hides them. Sending reads the DOSSIER record loaded
' in the constructor for credentials and sender name, normalises each chosen number, sends, stores
' a header plus one line per message, then refreshes the remaining-credit label.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Text

Public Class XCommunication
    Private m_typedoc As Integer
    Private TAB As String()
    ''' <summary>
    ''' Client codes chosen for sending. Both grids' criteria are built from it, and
    ''' getListeClientSelectionne and Supp change it in place.
    ''' </summary>
    Private m_listeClient As ArrayList = New ArrayList
    ''' <summary>
    ''' Settings record holding the SMS login, password, account identifier and sender name used by
    ''' getCredit and send.
    ''' </summary>
    Dim odossier As ORDER.DOSSIER

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        odossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
    End Sub

    Private Sub XCommunication_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        m_typedoc = 20
        Ralnono.skin.GridView.GridFilterReadOnly(GrvClient, UnitOfWork1)
        Ralnono.skin.GridView.GridFilterReadOnly(GrvClientSelec, UnitOfWork1)

        ' A failed credit query is only logged, so the form still opens with the label unchanged.
        Try
            getCredit()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub Memo_Sms_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles Memo_Sms.EditValueChanging
        ' Caption shows the message length against the memo's MaxLength so the user can see how
        ' close the text is to the limit.
        LayoutControlGroup4.Text = "SMS : (160 caractères minimum) " & vbCrLf & "Nombre total de caractère : " & Memo_Sms.Text.Length & "/" & Memo_Sms.Properties.MaxLength
    End Sub

    Private Sub Spl_Quitter_Click(sender As Object, e As EventArgs) Handles Spl_Quitter.Click
        Me.Close()
    End Sub

    Private Sub Spl_Envoyer_Click(sender As Object, e As EventArgs) Handles Spl_Envoyer.Click
        Dim resultat As Boolean
        Dim message As String

        ' Checked before any dialog so nothing is sent or logged while offline.
        If Not Ralnono.Core.Web.CheckForInternetConnection() Then
            message = "Envoi impossible. Votre connexion internet n'est pas valide."
            XtraMessageBox.Show(message, "Information",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try

            If XtraMessageBox.Show("Vous avez sélectionné " & XpCollClientSelec.Count & " clients. Voulez vous envoyer le sms aux clients sélectionnés ? ", "Information",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Checked only after the user confirms. An empty message stops here without
                ' touching the database.
                If String.IsNullOrEmpty(Memo_Sms.Text) Then
                    XtraMessageBox.Show("Le message est vide", "Information",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Dim monMessage As String = Memo_Sms.EditValue.ToString
                ' Credit is refreshed only on success, since send returns False when any step
                ' throws.
                resultat = send(odossier.soc_loginSMS, odossier.soc_mdpSMS, monMessage)
                If resultat Then
                    XtraMessageBox.Show("Le sms a été envoyé.", "Information",
            MessageBoxButtons.OK, MessageBoxIcon.Information)
                    getCredit()
                Else
                    XtraMessageBox.Show("Problème lors de l'envoi du sms.", "Information",
            MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub Spl_RechercheClient_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Spl_Ajouter_Click(sender As Object, e As EventArgs) Handles Spl_Ajouter.Click
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            ' getListeClientSelectionne appends to m_listeClient itself, so the count taken before
            ' the call marks where the new codes start.
            Dim nbAvant As Integer = m_listeClient.Count
            Dim listeCodeClientSelect As ArrayList = getListeClientSelectionne()
            ' The limit is on the whole list after appending, not on the rows just selected.
            If listeCodeClientSelect.Count >= 2600 Then
                XtraMessageBox.Show("La liste de client est égale ou supérieur à 2600.", "Information",
                         MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Rolls back only the codes appended by this click, leaving earlier choices and
                ' both grids as they were.
                m_listeClient.RemoveRange(nbAvant, m_listeClient.Count - nbAvant)
            Else
                XpCollClientSelec.Criteria = New DevExpress.Data.Filtering.InOperator("cli_code", listeCodeClientSelect)
                Dim cri_not As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.NotOperator(New DevExpress.Data.Filtering.InOperator("cli_code", listeCodeClientSelect))
                ' The left grid keeps only clients whose mobile field is not empty and whose
                ' refusal flag is False, minus those already chosen.
                Dim cri_critere As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("cli_portable", "", DevExpress.Data.Filtering.BinaryOperatorType.NotEqual),
                                                                                                                               New DevExpress.Data.Filtering.BinaryOperator("cli_refusSMS", False))

                XpCollClient.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(cri_critere, cri_not)
            End If
            ' Clears the selection so a second click on Ajouter does not append the same rows
            ' again.
            GrvClient.ClearSelection()

            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub Spl_supprimer_Click(sender As Object, e As EventArgs) Handles Spl_supprimer.Click
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            ' Supp removes the selected right-grid codes from m_listeClient; both criteria are
            ' then rebuilt the same way Ajouter builds them, so removed clients reappear on the
            ' left.
            Dim bresult As Boolean = Supp()

            If bresult Then

                ' InOperator is handed the list itself, so the criteria reflect its contents when
                ' built.
                Dim cri_in As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.InOperator("cli_code", m_listeClient)
                XpCollClientSelec.Criteria = cri_in

                Dim cri_not As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.NotOperator(New DevExpress.Data.Filtering.InOperator("cli_code", m_listeClient))
                Dim cri_critere As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("cli_portable", "", DevExpress.Data.Filtering.BinaryOperatorType.NotEqual),
                                                                                                                               New DevExpress.Data.Filtering.BinaryOperator("cli_refusSMS", False))
                XpCollClient.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(cri_critere, cri_not)
            End If
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub


    Private Function getListePortable() As String(,)
        Try
            ' One row per chosen client, column 0 the code and column 1 the normalised number.
            ' With zero clients the array is empty and send's loop does not run.
            Dim MonTab(XpCollClientSelec.Count - 1, 1) As String
            Dim TelStr As String
            Dim idClient As String
            Dim index As Integer = 0
            For Each CLIENT As ORDER.CLIENT In XpCollClientSelec
                TelStr = CLIENT.cli_portable
                idClient = CLIENT.cli_code

                TelStr = FormatTEL(TelStr)
                If Not IsNothing(TelStr) Then
                    MonTab(index, 0) = idClient
                    MonTab(index, 1) = TelStr
                End If

                ' The index advances even for rejected numbers, so row i always matches the i-th
                ' client and rejected rows stay Nothing for send to skip.
                index += 1
            Next
            Return MonTab
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Strips every non-digit character, then accepts only ten-digit numbers starting with 06 or
    ''' 07. For example "06 12.34.56 78" becomes "0612345678" and is returned. A number with a
    ''' country prefix, such as "+33612345678", becomes eleven digits and gives Nothing. Empty or
    ''' Nothing input has length 0 and gives Nothing.
    ''' </summary>
    Function FormatTEL(ByVal num As String) As String
        Dim TabCar As New ArrayList
        Dim myChar As String
        Try
            For x = 1 To Len(num)
                myChar = Mid(num, x, 1)
                If Not IsNumeric(myChar) Then
                    TabCar.Add(myChar)
                End If
            Next
            If TabCar.Count > 0 Then
                For x = 0 To TabCar.Count - 1
                    num = Replace(num, TabCar(x).ToString, "")
                Next
                num = Trim(num)
            Else
                num = Trim(num)
            End If
            ' Any other length, or a ten-digit number with a different prefix, yields Nothing,
            ' which getListePortable and send treat as "do not send".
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
            Ralnono.Core.Messaging.LogMsg(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Appends the code of each selected left-grid row to m_listeClient and returns that same list,
    ''' not a copy, which is what lets Spl_Ajouter_Click roll back by index.
    ''' </summary>
    Private Function getListeClientSelectionne() As ArrayList

        Try
            Dim rowHandle As Int32

            For i = 0 To GrvClient.GetSelectedRows.Count - 1
                rowHandle = GrvClient.GetSelectedRows(i)

                Dim idClient As String = GrvClient.GetRowCellValue(rowHandle, "cli_code").ToString

                m_listeClient.Add(idClient)
            Next

            Return m_listeClient
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return Nothing
        End Try
    End Function

    Private Function getListeclient() As ArrayList

        Dim liste = New ArrayList

        Try
            For Each CLIENT As ORDER.CLIENT In XpCollClient
                liste.Add(CLIENT.cli_code)
            Next

            Return liste
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Removes every selected right-grid code from m_listeClient. Returns False only when reading
    ''' the grid throws, in which case the caller leaves the criteria unchanged.
    ''' </summary>
    Private Function Supp() As Boolean

        Try
            Dim rowHandle As Int32
            For i = 0 To GrvClientSelec.GetSelectedRows.Count - 1
                rowHandle = GrvClientSelec.GetSelectedRows(i)

                Dim idClient As String = GrvClientSelec.GetRowCellValue(rowHandle, "cli_code").ToString
                ' ArrayList.Remove drops one occurrence per call, so repeating it Count times
                ' clears any duplicates of the code.
                For x = 0 To m_listeClient.Count - 1
                    m_listeClient.Remove(idClient)
                Next

            Next
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks the Esendex accounts endpoint for the remaining message count and shows it in
    ''' Label_credit. Returns silently when offline.
    ''' </summary>
    Sub getCredit()
        If Not Ralnono.Core.Web.CheckForInternetConnection() Then Exit Sub
        Dim Identifiant As String = odossier.soc_identifiantSMS
        Dim Login As String = odossier.soc_loginSMS
        Dim Pass As String = odossier.soc_mdpSMS
        ' Basic authentication value built from login and password joined by a colon.
        Dim Cle As String = Base64Encode(Login & ":" & Pass)
        Dim URL As String = "https://api.esendex.com/v1.0/accounts/"

        Dim XML_HTTP As Object

        XML_HTTP = CreateObject("MSXML2.ServerXMLHTTP")

        ' The third argument False makes the request synchronous, so the form waits for the reply.
        Call XML_HTTP.Open("GET", URL, False)

        If Cle <> Nothing Then
            Call XML_HTTP.setRequestHeader("Content-Type", "application/xml")
            Call XML_HTTP.setRequestHeader("Host", "api.esendex.com")
            Call XML_HTTP.setRequestHeader("Authorization", "Basic " + Base64Encode(Login & ":" & Pass))
        End If

        Call XML_HTTP.send
        Debug.Print(XML_HTTP.responseText)

        Dim StartTag As String = "<messagesremaining>"
        Dim EndTag As String = "</messagesremaining>"

        Dim strReponse As String
        strReponse = XML_HTTP.responseText
        ' Keeps the text between the two tags. A reply containing
        ' "<messagesremaining>120</messagesremaining>" gives "120" and the label "Crédit : Reste
        ' 120 SMS". Without the tags the whole reply stays and is not numeric.
        If strReponse.Contains(StartTag) Then
            strReponse = strReponse.Substring(strReponse.IndexOf(StartTag) + StartTag.Length)
            If strReponse.Contains(EndTag) Then
                strReponse = strReponse.Substring(0, strReponse.IndexOf(EndTag))
            End If
        End If

        Dim credit As String = strReponse

        If Not IsNumeric(credit) Then
            Label_credit.Text = "Crédit : nombre inconnu"
        Else
            Label_credit.Text = "Crédit : Reste " & credit & " SMS"
        End If
        XML_HTTP = Nothing

    End Sub

    ''' <summary>
    ''' Base64 through an MSXML bin.base64 node. "ab:cd" gives "YWI6Y2Q=". The text is written as
    ''' utf-8 and its byte order mark skipped, so non-ASCII characters survive.
    ''' </summary>
    Function Base64Encode(ByVal sText)
        Dim oXML, oNode

        oXML = CreateObject("Msxml2.DOMDocument.3.0")
        oNode = oXML.createElement("base64")
        oNode.DataType = "bin.base64"
        oNode.nodeTypedValue = Stream_StringToBinary(sText)
        Base64Encode = oNode.text
        oNode = Nothing
        oXML = Nothing
    End Function

    Function Stream_StringToBinary(text As Object)
        ' The text is written in text mode, then the position is reset to 0 so the stream type can
        ' be switched to binary and read back as bytes.
        Dim [Object] As Object = CreateObject("ADODB.Stream")
        [Object].Type = 2 'adTypeText = 2
        [Object].Charset = "utf-8"
        [Object].Open()
        [Object].WriteText(text)
        [Object].Position = 0 'Set Position to 0 To allow read the whole stream Next read
        [Object].Type = 1 'adTypeBinary = 1
        [Object].Position = 3 'skip the BOM
        Stream_StringToBinary = [Object].Read
        [Object].Close()
        [Object] = Nothing
    End Function

    ''' <summary>
    ''' Sends one message per chosen client with a valid number and stores the batch. Returns True
    ''' when every step completes and False when any exception occurs.
    ''' </summary>
    Private Function send(loginSms As String, mdpSms As String, messageTxt As String) As Boolean
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim messagingservice As New com.esendex.sdk.messaging.MessagingService(loginSms, mdpSms)
            Dim resultatEnvoi As com.esendex.sdk.messaging.MessagingResult

            Dim oClient As ORDER.CLIENT

            Dim SmsEntete As New ORDER.SMSENTETE(UnitOfWork1)
            Dim SmsLigne As ORDER.SMSLIGNE
            SmsEntete.smse_nomSMS = odossier.soc_nomSMS
            SmsEntete.smse_dateEnvoi = Date.Now
            ' The header is committed first so each line committed in the loop can reference it.
            UnitOfWork1.CommitChanges()
            Dim numEtendu As String
            Dim idClient As String
            Dim totalEtendu As Integer = 0
            ' If this returns Nothing, the first index access throws and the catch returns False
            ' after the header was already saved.
            Dim TabPortable(,) As String = getListePortable()
            For i = 0 To XpCollClientSelec.Count - 1
                numEtendu = TabPortable(i, 1)
                idClient = TabPortable(i, 0)
                ' Clients whose number FormatTEL rejected are skipped, so they are neither sent to
                ' nor counted.
                If Not IsNothing(numEtendu) Then
                    Dim smsAEnvoyer As New com.esendex.sdk.messaging.SmsMessage(numEtendu, messageTxt, odossier.soc_identifiantSMS)
                    smsAEnvoyer.Originator = odossier.soc_nomSMS
                    resultatEnvoi = messagingservice.SendMessage(smsAEnvoyer)

                    oClient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_code", idClient))
                    If Not IsNothing(oClient) Then
                        SmsLigne = New ORDER.SMSLIGNE(UnitOfWork1)
                        SmsLigne.smse_id = SmsEntete
                        SmsLigne.cli_code = oClient
                        SmsLigne.cli_facintitule = oClient.cli_facintitule
                        SmsLigne.smsl_portable = numEtendu
                        SmsLigne.smsl_message = messageTxt
                        ' Every line stores the BatchId returned by the service for its own send.
                        SmsLigne.smsl_idSms = resultatEnvoi.BatchId.ToString
                        UnitOfWork1.CommitChanges()
                    End If

                    ' Counted even when no CLIENT record matches the code, since the message was
                    ' already sent.
                    totalEtendu += 1

                End If
            Next
            ' The total is written only after the loop. If a send throws midway, earlier messages
            ' and lines remain saved and the header keeps its initial total.
            SmsEntete.smse_totalSMSenvoyes = totalEtendu
            UnitOfWork1.CommitChanges()
            Ralnono.Core.waitForm.CloseWait(Me)
            Return True
        Catch ex As Exception
            ' The wait form is closed here too, so it does not stay open after a failure.
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function
End Class
