' Sends one SMS text to a hand-picked set of clients and shows the remaining SMS credit of the
' account. The shared code list m_listeClient drives both grids: clients whose codes are in it
' appear in XpCollClientSelec, and XpCollClient shows every other client that has an SMS number
' and has not refused SMS. Sending turns the selected clients into a code/number table and posts
' one message per valid number through the messaging SDK. It records a header row and one line per
' message in UnitOfWork1. The credit is read from an XML account listing over HTTP, and every call
' depends on odossier, which the constructor loads.
Imports System.IO
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports com.esendex.sdk.messaging
Imports System.Collections.Generic
Imports System.Text
Imports ZenvaLin.Ralnono.Core

Public Class XRUCommunication

#Region "Declartation"
    Private m_typedoc As Integer
    Private TAB() As String
    ''' <summary>
    ''' Codes of the clients chosen for sending, kept across Ajouter and Supprimer clicks; it is the
    ''' only source for both collection criteria.
    ''' </summary>
    Private m_listeClient As New ArrayList
    ''' <summary>
    ''' Settings record that holds the SMS login, password, account reference and sender name used
    ''' by getCredit and send.
    ''' </summary>
    Private odossier As ORDER.DOSSIER

#End Region

#Region "Initialisation"
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        odossier = Me.UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1))
    End Sub

    Private Sub XRUCommunication_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_typedoc = 20

        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridFilterReadOnly(Me.GrvClient, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridFilterReadOnly(Me.GrvClientSelec, Me.UnitOfWork1)
        ' A credit lookup failure is only logged, so the form still opens without a network or
        ' with bad credentials.
        Try
            Call getCredit()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub Memo_Sms_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles Memo_Sms.EditValueChanging
        Dim m_TotalCarac = Memo_Sms.Properties.MaxLength
        ' Shows the current text length against the memo's MaxLength in the group caption, so the
        ' user sees the limit while typing.
        LayoutControlGroup4.Text = "SMS : (160 caractères minimum) " & Chr(13) + Chr(10) + "Nombre total de caractère : " & Memo_Sms.Text.Length & "/" & m_TotalCarac
    End Sub

    Private Sub BarBtnHistorique_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnHistorique.ItemClick
        Try
            waitForm.ShowWait(Me, String.Empty)
            Dim m_histoSMS As New XRUHistoriqueSMS
            ' Opens the history form as a child of the same MDI parent, beside this form rather
            ' than inside it.
            m_histoSMS.MdiParent = Me.MdiParent
            m_histoSMS.Show()
            waitForm.CloseWait(Me)
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub Spl_Envoyer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spl_Envoyer.Click
        ' Checks the connection before anything else, so no confirmation is asked and nothing is
        ' written when sending cannot happen.
        If Not Ralnono.Core.Web.CheckForInternetConnection() Then
            XtraMessageBox.Show("Envoi impossible. Votre connexion internet n'est pas valide.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Try

            If XtraMessageBox.Show("Vous avez sélectionné " & XpCollClientSelec.Count & " clients. Voulez vous envoyer le sms aux clients sélectionnés ? ", "Information", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Return
            End If

            If String.IsNullOrEmpty(Me.Memo_Sms.Text) Then
                XtraMessageBox.Show("Le message est vide", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            Dim message = Memo_Sms.EditValue.ToString()


            ' send reports True only when the whole loop finishes, and only then is the credit
            ' label refreshed.
            If send(Me.odossier.soc_loginSMS, Me.odossier.soc_mdpSMS, message) Then
                XtraMessageBox.Show("Le sms a été envoyé.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call getCredit()
            Else
                XtraMessageBox.Show("Problème lors de l'envoi du sms.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub Spl_RechercheClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Spl_Ajouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spl_Ajouter.Click
        Try
            waitForm.ShowWait(Me, String.Empty)

            ' Records the list size before appending, so a batch that goes over the limit can be
            ' undone without touching earlier choices.
            Dim nbAvant As Integer = m_listeClient.Count
            Dim listeClientSelec = getListeClientSelectionne()

            If listeClientSelec.Count >= 2600 Then
                XtraMessageBox.Show("La liste de client est égale ou supérieur à 2600.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' getListeClientSelectionne has already appended the new codes to m_listeClient,
                ' so the range added by this click is removed; e.g. 2590 codes plus 15 selected
                ' gives 2605, and the 15 are removed to leave 2590.
                m_listeClient.RemoveRange(nbAvant, m_listeClient.Count - nbAvant)
            Else
                ' The selected grid shows exactly the clients in the list, and the source grid
                ' shows the complement limited to clients with a non-empty SMS number who have not
                ' refused, so a client never appears in both.
                Me.XpCollClientSelec.Criteria = New InOperator("cli_code", listeClientSelec)

                Dim critInverse As CriteriaOperator = New NotOperator(New InOperator("cli_code", listeClientSelec))
                Dim critSms As CriteriaOperator = New BinaryOperator("telSMS", "", BinaryOperatorType.NotEqual)
                Dim critRefus As CriteriaOperator = New BinaryOperator("cli_refusSMS", False)
                Dim critBase = CriteriaOperator.And(critSms, critRefus)

                Me.XpCollClient.Criteria = CriteriaOperator.And(critBase, critInverse)
            End If

            ' Clears the source grid selection so a second click does not add the same rows again.
            Me.GrvClient.ClearSelection()
            waitForm.CloseWait(Me)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub Spl_supprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spl_supprimer.Click
        Try
            waitForm.ShowWait(Me, String.Empty)
            If Supp() Then
                ' Rebuilds both criteria from the shortened list, so removed clients go back to
                ' the source grid if they still pass the SMS filters.
                XpCollClientSelec.Criteria = New InOperator("cli_code", m_listeClient)

                Dim critInverse As CriteriaOperator = New NotOperator(New InOperator("cli_code", m_listeClient))
                Dim critSms As CriteriaOperator = New BinaryOperator("telSMS", "", BinaryOperatorType.NotEqual)
                Dim critRefus As CriteriaOperator = New BinaryOperator("cli_refusSMS", False)
                Dim critBase = CriteriaOperator.And(critSms, critRefus)

                XpCollClient.Criteria = CriteriaOperator.And(critBase, critInverse)
            End If

            waitForm.CloseWait(Me)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

#End Region

#Region "Format l'adresse "
    ''' <summary>
    ''' Builds one row per selected client: column 0 is the client code and column 1 is the
    ''' formatted number. A row keeps Nothing when the number is rejected, and i still advances, so
    ''' row indexes stay aligned with XpCollClientSelec for the loop in send.
    ''' </summary>
    Private Function getListePortable() As String(,)
        Try

            Dim portable As String
            Dim code As String
            Dim TAB(XpCollClientSelec.Count - 1, 1) As String
            Dim i = 0

            For Each client As ORDER.CLIENT In XpCollClientSelec
                portable = client.telSMS
                code = client.cli_code
                portable = FormatTEL(portable)
                If Not IsNothing(portable) Then
                    TAB(i, 0) = code
                    TAB(i, 1) = portable
                End If
                i = i + 1
            Next

            Return TAB
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Removes every non-digit character and keeps the result only when it is 10 digits starting
    ''' with 06 or 07. For example, "06 12-34.56 78" becomes "0612345678" and is kept, while
    ''' "+33612345678" becomes 11 digits and returns Nothing.
    ''' </summary>
    Function FormatTEL(ByVal num As String) As String
        Dim m_array As New ArrayList
        Try
            For i = 1 To Len(num)
                Dim m_string As String = Mid(num, i, 1)
                ' IsNumeric on a single character is True only for a digit here, so spaces, dots,
                ' dashes and plus signs are collected for removal.
                If IsNumeric(m_string) = False Then
                    m_array.Add(m_string)
                End If
            Next
            If m_array.Count > 0 Then
                For k = 0 To m_array.Count - 1
                    ' Replace removes every occurrence of the character, so a repeated separator
                    ' collected twice only needs the first pass.
                    num = Replace(num, m_array(k).ToString, "")
                Next
                num = Trim(num)
            Else
                num = Trim(num)
            End If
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
            Return Nothing
        End Try
    End Function
#End Region

#Region "Gestion de liste"
    Private Function getListeClientSelectionne() As ArrayList
        Try
            Dim m_row As Integer
            Dim m_code As String
            ' Appends to the shared m_listeClient rather than to a new list, so the returned list
            ' is the full accumulated selection, not just this click's rows.
            For i As Integer = 0 To GrvClient.GetSelectedRows().Count() - 1
                m_row = GrvClient.GetSelectedRows()(i)
                m_code = GrvClient.GetRowCellValue(m_row, "cli_code").ToString()
                m_listeClient.Add(m_code)
            Next
            Return m_listeClient
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return Nothing
        End Try
    End Function

    Private Function getListeclient() As ArrayList
        Try
            Dim listeClient As New ArrayList
            For Each obj As ORDER.CLIENT In XpCollClient
                listeClient.Add(obj.cli_code)
            Next
            Return listeClient
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Removes each client selected in the right-hand grid from m_listeClient. ArrayList.Remove
    ''' drops only the first match, so repeating it up to Count times also clears any repeated
    ''' copies of the code, and calls after the last match do nothing.
    ''' </summary>
    Private Function Supp() As Boolean
        Try
            Dim m_row As Integer
            Dim m_code As String
            For i As Integer = 0 To GrvClientSelec.GetSelectedRows().Count() - 1
                m_row = GrvClientSelec.GetSelectedRows()(i)
                m_code = GrvClientSelec.GetRowCellValue(m_row, "cli_code").ToString()

                For j = 0 To m_listeClient.Count - 1
                    m_listeClient.Remove(m_code)
                Next

            Next
            Return True
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

#End Region

#Region "Recupération crédit SMS"

    Public Sub getCredit()
        If Not Ralnono.Core.Web.CheckForInternetConnection Then
            Return
        End If

        Dim identifiantSMS As String = Me.odossier.soc_identifiantSMS
        ' Builds an HTTP Basic credential from "login:password" encoded in UTF-8 and then Base64.
        Dim loginPassword As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(Me.odossier.soc_loginSMS & ":" & Me.odossier.soc_mdpSMS))
        Dim requestUrl As String = "https://api.esendex.com/v1.0/accounts/"
        ' Uses the COM ServerXMLHTTP object with async set to False, so send blocks the UI thread
        ' until the response arrives.
        Dim request = CreateObject("MSXML2.ServerXMLHTTP")

        With request
            .Open("GET", requestUrl, False)
            If loginPassword <> vbNullString Then
                .setRequestHeader("Content-Type", "application/xml")
                .setRequestHeader("Host", "api.esendex.com")
                .setRequestHeader("Authorization", "Basic " & loginPassword)
            End If

            .send()
            Debug.Print(.responseText)
        End With

        Dim reponseserver = request.responseText
        ' readReponseXml returns the credit for the matching account, "Erreur" when no account
        ' matches, or "0" on a parse failure; "Erreur" shows the unknown text, while "0" is
        ' numeric and shows as 0 SMS left.
        Dim credit = readReponseXml(reponseserver, identifiantSMS)

        If Not IsNumeric(credit) Then
            Me.Label_credit.Text = "Crédit : nombre inconnu"
        Else
            Me.Label_credit.Text = "Crédit : Reste " & credit & " SMS"
        End If
        request = Nothing
    End Sub

    ''' <summary>
    ''' Produces Base64 through MSXML: a node typed bin.base64 is given the UTF-8 bytes as its typed
    ''' value, and its Text then reads back as the Base64 string.
    ''' </summary>
    Function Base64Encode(ByVal sText)
        Dim oXML, oNode
        oXML = CreateObject("Msxml2.DOMDocument.3.0")
        oNode = oXML.createElement("base64")
        oNode.DataType = "bin.base64"
        oNode.nodeTypedValue = Stream_StringToBinary((sText))
        Base64Encode = oNode.Text
        oNode = Nothing
        oXML = Nothing
    End Function

    Function Stream_StringToBinary(ByVal text)
        Dim BinaryStream
        BinaryStream = CreateObject("ADODB.Stream")
        ' Type 2 is text mode, which WriteText needs so the string is encoded with the Charset set
        ' on the next line.
        BinaryStream.Type = 2
        BinaryStream.Charset = "utf-8"
        'Open the stream And write text/string data To the object
        BinaryStream.Open()
        BinaryStream.WriteText(text)
        ' ADODB.Stream only lets Type change at position 0. The stream is rewound before switching
        ' from text (2) to binary (1), then moved past the utf-8 byte order mark before reading.
        BinaryStream.Position = 0
        BinaryStream.Type = 1
        BinaryStream.Position = 3
        ' Read with no argument returns all bytes from the current position to the end as a byte
        ' array.
        Stream_StringToBinary = BinaryStream.Read
        BinaryStream.Close()
        BinaryStream = Nothing
    End Function

    Private Function send(loginSms As String, mdpSms As String, messageTxt As String) As Boolean
        Dim result As MessagingResult
        Dim numMessageSend As Integer = 0
        Try
            waitForm.ShowWait(Me, String.Empty)
            Dim esendex As MessagingService = New MessagingService(loginSms, mdpSms)

            ' The header is committed before any message is sent, so every SMSLIGNE can reference
            ' a saved header; if the loop fails part way, the header and the lines already
            ' committed stay in the database.
            Dim enteteSms As New ORDER.SMSENTETE(Me.UnitOfWork1)
            enteteSms.smse_nomSMS = Me.odossier.soc_nomSMS
            enteteSms.smse_dateEnvoi = DateTime.Now
            Me.UnitOfWork1.CommitChanges()

            Dim portable(,) As String = Me.getListePortable()
            ' Indexes follow XpCollClientSelec, which matches the rows of the portable table built
            ' just above; rows with no valid number are skipped and are neither sent nor counted.
            For c As Integer = 0 To Me.XpCollClientSelec.Count - 1
                Dim m_portable = portable(c, 1)
                Dim m_code = portable(c, 0)
                If Not IsNothing(m_portable) Then
                    Dim message = New SmsMessage(m_portable, messageTxt, Me.odossier.soc_identifiantSMS)
                    message.Originator = Me.odossier.soc_nomSMS
                    result = esendex.SendMessage(message)

                    ' The client is looked up again by code so the line can link to the client
                    ' object and copy its billing name; a message is still counted when no client
                    ' is found, but no line is written.
                    Dim obj = Me.UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", m_code))
                    If Not IsNothing(obj) Then
                        Dim objLigneSMS As New ORDER.SMSLIGNE(Me.UnitOfWork1)
                        objLigneSMS.smse_id = enteteSms
                        objLigneSMS.cli_code = obj
                        objLigneSMS.cli_facintitule = obj.cli_facintitule
                        objLigneSMS.smsl_portable = m_portable
                        objLigneSMS.smsl_message = messageTxt
                        ' The batch id returned by the SDK is stored so each line can be matched
                        ' to the provider's send record.
                        objLigneSMS.smsl_idSms = result.BatchId.ToString
                        Me.UnitOfWork1.CommitChanges()
                    End If
                    numMessageSend += 1
                End If

            Next

            ' The header total counts the messages sent in this run, which can be fewer than the
            ' selected clients when numbers were rejected.
            enteteSms.smse_totalSMSenvoyes = numMessageSend
            Me.UnitOfWork1.CommitChanges()

            waitForm.CloseWait(Me)
            Return True
        Catch ex As Exception
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Walks every account element and reads its reference and messagesremaining children. It
    ''' returns the remaining count of the first account whose reference equals identifiantSMS.
    ''' </summary>
    Private Function readReponseXml(reponse As String, identifiantSMS As String) As String
        Dim message = ""
        Dim reference = ""
        Try

            If Not String.IsNullOrEmpty(reponse) Then
                Dim xml_doc As New Xml.XmlDocument
                xml_doc.LoadXml(reponse)

                Dim xml_nodes = xml_doc.DocumentElement.GetElementsByTagName("account")

                For Each xml_node As Xml.XmlNode In xml_nodes
                    For Each node As Xml.XmlNode In xml_node.ChildNodes
                        Select Case node.LocalName
                            Case "reference"
                                reference = node.InnerText
                            Case "messagesremaining"
                                message = node.InnerText
                        End Select
                    Next

                    If reference = identifiantSMS Then
                        Return message
                    End If

                Next
            End If

            ' Reached for an empty response or when no account reference matches; the caller
            ' treats it as non-numeric.
            Return "Erreur"
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return "0"
        End Try
    End Function
#End Region

End Class
