' Event handlers for a touch-screen order form: header fields (piece number, client, contact
' details, dates, sites, closure flag), the ticket list of order lines, and transfer of the
' document to another type. The handlers share the form's state: the current header ocom, the
' document type m_typedoc, the new-document flag m_new, the header key m_code, and UnitOfWork1,
' which all lookups and commits go through. Several handlers change an entity and call
' UnitOfWork1.CommitChanges right away, which saves every pending change in that unit of work, not
' only the edited field. Client changes go through CreationEntete and ActualiseClient, and the
' delivery-address lookup falls back to showing the client's billing address when the client has
' no delivery address.
Imports ZenvaLin.Ralnono.ClasseGlobaleConstantes
Imports DevExpress.Utils
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.SqlExpress
Imports ZenvaLin.Ralnono.Configuration
Imports ZenvaLin.ErrManagement
Imports ZenvaLin.Ralnono.Droit
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports ZenvaLin.CommandeLigneVerif
Imports DevExpress.XtraRichEdit.Commands

Partial Public Class XRUCommandeFicheTactileV3

#Region "Controles"
    ''' <summary>
    ''' Asks for confirmation, then asks for a document date for the target type through
    ''' displayDateDoc. The transfer only runs when that date is not Date.MinValue, so a MinValue
    ''' result cancels it. Going by the confirmation texts, type 20 (order) goes to 100 (invoice)
    ''' and type 100 goes to 110 (credit note).
    ''' </summary>
    Private Sub BarBtnTransfert_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnTransfert.ItemClick
        Dim msg As String = ""
        Dim DateDoc As Date
        Try
            If Not IsNothing(ocom) Then
                If m_typedoc = 20 Then
                    msg = "Etes-vous sûr de vouloir transférer la commande N° " & ocom.doe_piece & " en facture ? " & vbNewLine & "Vous ne pourrez plus modifier cette commande."
                    Dim reslt As DialogResult = XtraMessageBox.Show(msg, "Transfert", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If reslt = DialogResult.Yes Then
                        DateDoc = ZenvaLin.Ralnono.Core.Messaging.displayDateDoc(100, ocom)
                        If Not IsNothing(DateDoc) And (Date.Compare(Date.MinValue, DateDoc) <> 0) Then
                            ' Lines are recalculated before an order becomes an invoice; the
                            ' credit-note path below transfers without this recalculation.
                            ocom.recalculLigne(UnitOfWork1)
                            ocom.TransfererDoc(UnitOfWork1, Me, ocom.doe_code, 100, DateDoc)
                        End If
                    End If
                End If
                If m_typedoc = 100 Then
                    msg = "Etes-vous sûr de vouloir générer un avoir à partir de la facture N° " & ocom.doe_piece & " ? "
                    Dim reslt As DialogResult = XtraMessageBox.Show(msg, "Transfert", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If reslt = DialogResult.Yes Then
                        DateDoc = ZenvaLin.Ralnono.Core.Messaging.displayDateDoc(110, ocom)
                        If Not IsNothing(DateDoc) And (Date.Compare(Date.MinValue, DateDoc) <> 0) Then
                            ocom.TransfererDoc(UnitOfWork1, Me, ocom.doe_code, 110, DateDoc)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are only logged, so a failed transfer leaves the form open with no message
            ' beyond the log.
            Messaging.LogMsg(ex)
        End Try
    End Sub


    'Evènements sur la partie d'entête
    Private Sub doe_pieceTextEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles doe_pieceTextEdit.ButtonClick
        ' Only acts on a new document. Text already typed is passed to NumAuto together with the
        ' XpVwVisuCde view. An empty box gets a fresh number from the dossier, the document type
        ' and the header's site, after VerrouLibereOldPiece has run on the old piece.
        Dim numAuto As String
        Dim zSql As String = ""
        Dim ztmp As String = ""
        Dim zCode As Integer = 0

        Try
            If m_new = True Then
                If Not String.IsNullOrEmpty(doe_pieceTextEdit.Text) Then
                    numAuto = Ralnono.Core.Process.NumAuto(doe_pieceTextEdit.Text, UnitOfWork1, XpVwVisuCde, "Commande")
                Else
                    Dim siteDoc As SITE = Nothing
                    ' The site passed stays Nothing when the header has none.
                    If Not IsNothing(ocom.doe_site) Then siteDoc = ocom.doe_site
                    VerrouLibereOldPiece()
                    numAuto = Ralnono.Core.Process.NumAutoDoc(UnitOfWork1, oDossier, m_typedoc, siteDoc)
                End If
                ' m_numAuto keeps the generated number apart from the text box, which the user can
                ' still edit.
                m_numAuto = numAuto
                doe_pieceTextEdit.Text = numAuto
                doe_pieceTextEdit.Focus()
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives type-ahead on the piece number: typing "CM" filters XpVwVisuCde with doe_piece Like
    ''' "CM%" and keeps only the first 10 matches. An empty box leaves the previous filter in place.
    ''' </summary>
    Private Sub doe_pieceTextEdit_KeyUp(sender As Object, e As KeyEventArgs) Handles doe_pieceTextEdit.KeyUp
        Try
            waitForm.ShowWait(Me, String.Empty)
            Dim rechPiece As String = doe_pieceTextEdit.Text
            If Not String.IsNullOrEmpty(rechPiece) Then
                XpVwVisuCde.Criteria = New BinaryOperator("doe_piece", rechPiece & "%", BinaryOperatorType.Like)
                XpVwVisuCde.TopReturnedRecords = 10
            End If
            waitForm.CloseWait(Me)

        Catch ex As Exception
            ' The wait form is closed here as well, so an error does not leave it on screen.
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only warns; an empty piece number is not blocked or corrected here.
    ''' </summary>
    Private Sub doe_pieceTextEdit_Validated(sender As Object, e As EventArgs) Handles doe_pieceTextEdit.Validated
        ' The early exit is needed because an empty binding has no Current item to cast.
        If (XpCollCommande.Count = 0) Then Exit Sub
        Dim bs As CurrencyManager = TryCast(Me.BindingContext(XpCollCommande), CurrencyManager)
        Dim ocomGrid As ORDER.DOCENTETE = CType(bs.Current, ORDER.DOCENTETE)
        If ocomGrid.doe_piece = "" Then
            XtraMessageBox.Show("Veuillez entrer un numero de pièce.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs only when a header exists and a client is shown. It filters the delivery addresses by
    ''' client key, rebuilds the header for the new client, then copies the client's phone, mobile
    ''' and email into the contact boxes.
    ''' </summary>
    Private Sub LkpClient_EditValueChanged(sender As Object, e As EventArgs) Handles LkpClient.EditValueChanged
        Dim zCode As Integer = 0
        Dim sqlCli As String

        If Not IsNothing(ocom) Then
            If Not String.IsNullOrEmpty(LkpClient.Text) Then
                Dim ocli As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
                XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
                ' With no delivery address, the lookup's empty text shows the billing address as
                ' "address1 - postcode town", or a fixed label when the client record is not
                ' found.
                If XpVwLiv.Count = 0 Then
                    If Not IsNothing(ocli) Then
                        LkpLivraison.Properties.NullText = ocli.cli_facadresse1 & " - " & ocli.cli_faccodepostal & " " & ocli.cli_facville

                    Else
                        LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
                    End If
                End If
                CreationEntete(m_typedoc, LkpClient.EditValue, doe_pieceTextEdit.Text)

                Dim oT As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
                If Not IsNothing(oT) Then
                    TxtTel.Text = oT.cli_telephone
                    TxtPortable.Text = oT.cli_portable
                    TxtEmail.Text = oT.cli_email
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes an edited phone number back to the client record and commits it at once. An unchanged
    ''' value exits without a commit; DBNull in the client lookup skips everything.
    ''' </summary>
    Private Sub TxtTel_Validated(sender As Object, e As EventArgs) Handles TxtTel.Validated
        'verif si le tel deja present
        If LkpClient.EditValue Is DBNull.Value Then Exit Sub
        Try

            Dim oclitel As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If TxtTel.Text = oclitel.cli_telephone Then Exit Sub
            oclitel.cli_telephone = TxtTel.Text
            UnitOfWork1.CommitChanges()

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same write-back as TxtTel_Validated, for the mobile number.
    ''' </summary>
    Private Sub TxtPortable_Validated(sender As Object, e As EventArgs) Handles TxtPortable.Validated
        'verif si le portable deja present
        If LkpClient.EditValue Is DBNull.Value Then Exit Sub
        Try
            Dim oclitel As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If TxtPortable.Text = oclitel.cli_portable Then Exit Sub
            oclitel.cli_portable = TxtPortable.Text
            UnitOfWork1.CommitChanges()

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Same write-back as TxtTel_Validated, for the email address.
    ''' </summary>
    Private Sub TxtEmail_Validated(sender As Object, e As EventArgs) Handles TxtEmail.Validated
        'verif si le mail deja present
        If LkpClient.EditValue Is DBNull.Value Then Exit Sub
        Try
            Dim oclimail As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If TxtEmail.Text = oclimail.cli_email Then Exit Sub
            oclimail.cli_email = TxtEmail.Text
            UnitOfWork1.CommitChanges()

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    'Evènements sur la partie grille
    Private Sub TextQte_TextChanged(sender As Object, e As EventArgs) Handles TextQte.TextChanged
    End Sub

    'Evènement sur le Layout principal
    Private Sub LayoutControlClient_DoubleClick(sender As Object, e As EventArgs) Handles LayoutControlClient.DoubleClick
        ' Convert.ToString turns Nothing or DBNull into an empty string, so without a client the
        ' double-click does nothing.
        If Not String.IsNullOrEmpty(Convert.ToString(LkpClient.EditValue)) Then
            Dim mSaisiecli As New XRUClientFiche(LkpClient.EditValue.ToString(), "CLIENT")
            mSaisiecli.Tag = ("Client " & LkpClient.Text)
            mSaisiecli.StartPosition = FormStartPosition.CenterScreen
            mSaisiecli.ShowDialog()
            Dim bs As CurrencyManager = TryCast(Me.BindingContext(XpCollCommande), CurrencyManager)
            Dim ocomGrid As ORDER.DOCENTETE = CType(bs.Current, ORDER.DOCENTETE) 'permet De recuperer le tag

            ' After the modal client card closes, the client data and the client collection are
            ' refreshed so edits made in the card show on this form.
            ActualiseClient()
            XpCollClient.Reload()
        End If
    End Sub

    ''' <summary>
    ''' Only existing documents are updated. The header is found by the piece number in the text
    ''' box, so for a new document the flag is not stored by this handler.
    ''' </summary>
    Private Sub doe_clotureCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles doe_clotureCheckEdit.CheckedChanged
        Try
            If m_new = False Then
                Dim doccom As ORDER.DOCENTETE = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_piece", doe_pieceTextEdit.Text))
                If Not IsNothing(doccom) Then
                    doccom.doe_cloture = doe_clotureCheckEdit.EditValue
                    UnitOfWork1.CommitChanges()
                End If

            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub


#Region "img loupe client"
    ''' <summary>
    ''' Opens the client list as a modal dialog and passes it LkpClient. Once it closes, the
    ''' delivery-address filter and the fallback text are rebuilt for whatever client the lookup now
    ''' holds.
    ''' </summary>
    Private Sub Spl_LoupeClient_Click(sender As System.Object, e As System.EventArgs) Handles Spl_LoupeClient.Click
        Try
            waitForm.ShowWait(Me, String.Empty)
            Dim mListeCli As New XRUClient("", m_typedoc, LkpClient)
            mListeCli.StartPosition = FormStartPosition.CenterScreen
            mListeCli.ShowDialog()
            waitForm.CloseWait(Me)

            'Actualisation du lookupedit lorsque l'evènement de mise à jour a été activé
            Dim oFact As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            'gestion adresse de livraison
            XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
            If XpVwLiv.Count = 0 Then
                If Not IsNothing(oFact) Then
                    LkpLivraison.Properties.NullText = oFact.cli_facadresse1 & " - " & oFact.cli_faccodepostal & " " & oFact.cli_facville
                Else
                    LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
                End If
            End If

        Catch ex As Exception
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub
#End Region
#Region "img +client"


    ''' <summary>
    ''' Opens an empty client card for a new client. After it closes, the header is rebuilt with the
    ''' lookup's value and the client data is reloaded. If the lookup holds no value, ToString
    ''' raises, and the catch closes the wait form and logs the error.
    ''' </summary>
    Private Sub Spl_AjoutClient_Click(sender As System.Object, e As System.EventArgs) Handles Spl_AjoutClient.Click
        Dim zCode As Integer = 0

        Try
            waitForm.ShowWait(Me, String.Empty)
            Dim mSaisiecli As New XRUClientFiche("", m_typedoc, LkpClient)
            mSaisiecli.Tag = "Nouveau client"
            mSaisiecli.StartPosition = FormStartPosition.CenterScreen
            mSaisiecli.ShowDialog()
            waitForm.CloseWait(Me)
            CreationEntete(m_typedoc, LkpClient.EditValue.ToString, doe_pieceTextEdit.Text)
            XpCollClient.Reload()
            ActualiseClient()

            'Actualisation du lookupedit lorsque l'evènement de mise à jour a été activé
            Dim oFact As CLIENT = UnitOfWork1.FindObject(Of CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            'gestion adresse de livraison
            XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
            If XpVwLiv.Count = 0 Then
                If Not IsNothing(oFact) Then
                    LkpLivraison.Properties.NullText = oFact.cli_facadresse1 & " - " & oFact.cli_faccodepostal & " " & oFact.cli_facville
                Else
                    LkpLivraison.Properties.NullText = "- Adresse de Facturation -"
                End If
            End If

        Catch ex As Exception
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

#End Region
#Region "img supprimer ligne"
    ''' <summary>
    ''' The selected ticket item's Tag holds the order line code (dol_code), not the article code.
    ''' The matching line among the header's lines (m_code) is confirmed and then deleted with its
    ''' attached components. After that the allergen alert is recomputed and the ticket list is
    ''' rebuilt.
    ''' </summary>
    Private Sub Spl_SupprimerLigne_Click(sender As System.Object, e As System.EventArgs) Handles Spl_SupprimerLigne.Click
        Dim vindex As String
        Dim i As Integer = 1

        Dim dolMontant As Decimal
        Dim dolqte As Decimal
        Dim dolremise As Decimal
        Dim doleco_tarif As Decimal
        Dim dolNumCmdeCent As String
        Dim num_com_DE_ligne As String
        Dim code_dol_select As Integer
        Dim vartcode As String
        Dim coll_lignes As New DevExpress.Xpo.XPCollection(Of DOCLIGNE)(UnitOfWork1)
        Dim vBrut As Double
        Dim vqte As Double
        Dim vitem As ListBoxItem
        Dim vart_code_ligne As Integer
        Dim nbAllerg As Integer = 0

        Try
            'Récuperation du tag de la ligne sélectionnée
            vindex = ImageTicket.SelectedIndex.ToString()

            'INIT tag -> +contrôle si pas de tag sur des images ajoutées
            'vItem.Tag = 0 si image ajouté

            'Récupère le code de la ligne (non de l'article) cliquée
            If Not IsNothing(CType(ImageTicket.Items(CInt(vindex)), DevExpress.XtraEditors.Controls.ListBoxItem).Tag) Then
                ' Items added without a Tag carry no line code and get the message below instead.
                code_dol_select = CInt((CType(ImageTicket.Items(CInt(vindex)), DevExpress.XtraEditors.Controls.ListBoxItem).Tag).ToString)
            Else
                XtraMessageBox.Show("Veuillez sélectionner une ligne d'article", "Supprimer", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

            Dim olignedoc As ORDER.DOCLIGNE
            ' Limits the loop to the lines of the current header.
            XpCollLigne.Criteria = New BinaryOperator("doe_code!Key", m_code)

            'boucle qui va supprimer UNIQUEMENT LA LIGNE article correspondante au code DOL_CODE selectionnée 
            'Suppression de la ligne correspondante au code dol_code (ligne article) selectionnée
            For Each oligne As ORDER.DOCLIGNE In XpCollLigne
                If oligne.dol_code = code_dol_select Then
                    olignedoc = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(New BinaryOperator("dol_code", oligne.dol_code))
                    If Not IsNothing(olignedoc) Then
                        If XtraMessageBox.Show("Voulez-vous supprimer la ligne " & olignedoc.art_code.art_libelle & " de cette commande ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            Try

                                'Suppression de la ligne corresponante + Composant rattaché 
                                Dim numcommande As String
                                ' The piece number is read before deletion because the line object
                                ' is no longer usable for it afterwards.
                                numcommande = olignedoc.doe_piece
                                ORDER.DOCLIGNE.SupprimeLigneEtComposant(UnitOfWork1, olignedoc)

                                'MAJ de l'allergene
                                nbAllerg = getNombreAllerg(numcommande)
                                ' The alert shows the count of allergen articles left, e.g. 3
                                ' gives "ALLERGENE : 3 articles.", and hides when the count
                                ' reaches 0.
                                If nbAllerg = 0 Then
                                    Alerte.Visibility = LayoutVisibility.Never
                                Else
                                    Alerte.Visibility = LayoutVisibility.Always
                                    LabelAlerte.Text = "ALLERGENE : " & nbAllerg & " articles."
                                End If

                                XpCollLigne.Reload()
                                'Génére la liste de l'affichage des articles
                                TicketListBox()

                            Catch ex As Exception
                                Messaging.LogMsg(ex)
                            End Try
                        End If
                        ' Leaves the loop after the first match, whether confirmed or not, so
                        ' enumeration does not go on over a collection that was just reloaded.
                        Exit For
                    End If
                End If
                i = i + 1
            Next
            ' Header totals, and due dates in invoicing mode, are recomputed after the loop, even
            ' when no line was deleted.
            If Not IsNothing(ocom) Then
                ocom.majMontantHT(UnitOfWork1, False)
                If globModeFacturation = True Then ocom.calculEcheance(UnitOfWork1)
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checking SelectedIndex &gt;= 0 with AndAlso keeps Items(-1) from being read when nothing is
    ''' selected. The line is found by its dol_code, and the allergen detail opens only for articles
    ''' flagged as allergens.
    ''' </summary>
    Private Sub Spl_VoirAllergene_Click(sender As System.Object, e As System.EventArgs) Handles Spl_VoirAllergene.Click
        Dim vindex As String

        vindex = ImageTicket.SelectedIndex.ToString()

        If ImageTicket.SelectedIndex >= 0 AndAlso Not IsNothing(CType(ImageTicket.Items(CInt(vindex)), DevExpress.XtraEditors.Controls.ListBoxItem).Tag) Then
            Dim idLigne As Integer = CInt((CType(ImageTicket.Items(CInt(vindex)), DevExpress.XtraEditors.Controls.ListBoxItem).Tag).ToString)
            Dim lig As ORDER.DOCLIGNE = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(New BinaryOperator("dol_code", idLigne))
            If Not IsNothing(lig) Then
                If (lig.art_code.art_estAllergene = True) Then
                    Dim frm As XDetailAllergene = New XDetailAllergene(lig.art_code.art_code, 0)
                    frm.StartPosition = FormStartPosition.CenterScreen
                    frm.ShowDialog()
                Else
                    XtraMessageBox.Show("Cet article est lié à aucun allergène", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        Else
            XtraMessageBox.Show("Veuillez sélectionner une ligne article", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Despite the handler name, this opens the third-party card: as a supplier when m_typedoc is
    ''' 10, otherwise as a client. The header is then rebuilt so changes made in the card are picked
    ''' up.
    ''' </summary>
    Private Sub Spl_Commentaire_Click(sender As System.Object, e As System.EventArgs) Handles Spl_Commentaire.Click

        ' EditValue.ToString assumes the lookup holds a value; DBNull gives an empty string and
        ' stops here with a warning.
        If String.IsNullOrEmpty(LkpClient.EditValue.ToString()) Then
            XtraMessageBox.Show("Vous devez saisir le numéro de client", "Donnée manquante", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            LkpClient.Focus()
            Exit Sub
        Else
            ' ouvre la fiche client
            If m_typedoc = 10 Then
                Dim mSaisiecli As New XRUClientFiche(LkpClient.EditValue.ToString(), "FOURNISSEUR")
                mSaisiecli.StartPosition = FormStartPosition.CenterScreen
                mSaisiecli.ShowDialog()
            Else
                Dim mSaisiecli As New XRUClientFiche(LkpClient.EditValue.ToString(), "CLIENT")
                mSaisiecli.StartPosition = FormStartPosition.CenterScreen
                mSaisiecli.ShowDialog()
            End If
            CreationEntete(m_typedoc, LkpClient.EditValue.ToString, doe_pieceTextEdit.Text)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Each date field saves the piece through EnregistrePiece as soon as it is validated.
    ''' </summary>
    Private Sub doe_datelivraisonDateEdit_Validated(sender As Object, e As EventArgs) Handles doe_datelivraisonDateEdit.Validated
        EnregistrePiece()
    End Sub

    Private Sub doe_dateDateEdit_Validated(sender As Object, e As EventArgs) Handles doe_dateDateEdit.Validated
        EnregistrePiece()
    End Sub

    Private Sub doe_dateActionDateEdit_Validated(sender As Object, e As EventArgs) Handles doe_dateActionDateEdit.Validated
        EnregistrePiece()
    End Sub

    ''' <summary>
    ''' When the requesting site is linked to a client, that client becomes the header's third party
    ''' and the client lookup's value. Assigning LkpClient.EditValue raises
    ''' LkpClient_EditValueChanged when the value changes, which rebuilds the header and the contact
    ''' fields.
    ''' </summary>
    Private Sub LkpSiteDemandeur_Validated(sender As Object, e As EventArgs) Handles LkpSiteDemandeur.Validated
        If LkpSiteDemandeur.EditValue Is DBNull.Value Then Exit Sub
        Dim osite As SITE = UnitOfWork1.FindObject(Of SITE)(New BinaryOperator("sit_code", LkpSiteDemandeur.EditValue))
        If Not osite Is Nothing Then
            If Not osite.cli_code Is Nothing Then
                ' Without a bound header there is no Current item to update.
                If (XpCollCommande.Count = 0) Then Exit Sub
                Dim bs As CurrencyManager = TryCast(Me.BindingContext(XpCollCommande), CurrencyManager)
                Dim ocomGrid As ORDER.DOCENTETE = CType(bs.Current, ORDER.DOCENTETE)
                ocomGrid.doe_tiers = osite.cli_code
                lkpClient.EditValue = osite.cli_code.cli_code
                ActualiseClient()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Renumbers a new document when its site changes. This only happens while the header is not
    ''' yet validated and before any line exists for this type and piece number.
    ''' </summary>
    Private Sub LkpSite_Validated(sender As Object, e As EventArgs) Handles LkpSite.Validated
        Dim oSiteNum As SITE_NUMAUTO
        Dim numAuto As String = ""
        Dim zSql As String = ""

        If m_new Then

            If Not m_enteteEstValide Then
                Dim ocoll As New DevExpress.Xpo.XPCollection(Of DOCLIGNE)(UnitOfWork1, CriteriaOperator.And(New BinaryOperator("doe_code.dot_code", m_typedoc), New BinaryOperator("doe_piece", doe_pieceTextEdit.Text)))
                If ocoll.Count = 0 Then
                    If oDossier.soc_afficheSite Then
                        ' A site equal to the initial site keeps the current number.
                        If Not (m_initSite.sit_code = CInt(LkpSite.EditValue)) Then
                            ' Only a numbering entry with a prefix for this site and document type
                            ' triggers renumbering. A site without one keeps the existing number.
                            oSiteNum = UnitOfWork1.FindObject(Of SITE_NUMAUTO)(CriteriaOperator.And(New BinaryOperator("sit_code", LkpSite.EditValue), New BinaryOperator("dot_code", m_typedoc), Not New NullOperator("sitnum_prefixe")))
                            If Not IsNothing(oSiteNum) Then
                                ' The old piece is released before the new number is generated.
                                ' The new number is then written into both the header and the text
                                ' box so they stay in step.
                                VerrouLibereOldPiece()
                                numAuto = Ralnono.Core.Process.NumAutoDoc(UnitOfWork1, oDossier, m_typedoc, oSiteNum.sit_code)
                                ocom.doe_piece = numAuto
                                doe_pieceTextEdit.Text = numAuto
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region

End Class
