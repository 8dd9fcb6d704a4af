' Drives the editing form for one client record; every save goes through the shared UnitOfWork1,
' and the client being edited is always the current item of XpCollClient's CurrencyManager.
' Validating, closing and filling in the invoice name each release the same lock key, built from
' 60 and m_codeclient. Naming the client can also create a default settlement condition copied
' from a condition model. Delivery days are edited in their own grid, which commits each row by
' itself. City and postal-code searches fill m_arrayCommune, ActualiseCommune lists it, and a
' click in the list copies the chosen commune back into the fields.
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data

Partial Public Class XRUClientFiche
    Inherits DevExpress.XtraEditors.XtraForm

    ' Variable m_RechercheVille pour tester si le préférence est activée.


    ''' <summary>
    ''' Permet de définir le règlement par défaut lorsqu'il est spécifié dans la société
    ''' </summary>
    Public Sub ReglementParDefaut()
        ' A default is created only if the company record has soc_echeanceParDefaut and the client
        ' has no condition yet; if any lookup in the chain finds nothing, no default is created.
        Try
            ' recherche si un réglement par defaut existe sur le client 
            ' sinon enregistre le réglement par défaut si existant
            Dim oSoc As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(oSoc) Then
                If Not IsNothing(oSoc.soc_echeanceParDefaut) Then
                    ' Creating only when the collection is empty stops a second default row from
                    ' appearing when this method runs again.
                    If XpCollClientCondition.Count = 0 Then
                        Dim oCond As ORDER.CONDITION_MODELE = UnitOfWork1.FindObject(Of ORDER.CONDITION_MODELE)(New DevExpress.Data.Filtering.BinaryOperator("cmd_code", oSoc.soc_echeanceParDefaut))
                        If Not IsNothing(oCond) Then
                            ' FindObject returns a single object, so only one settlement row of
                            ' the model is copied, even if the model has several.
                            Dim oCondRegle As ORDER.CONDITION_MODELE_REGLEMENT = UnitOfWork1.FindObject(Of ORDER.CONDITION_MODELE_REGLEMENT)(New DevExpress.Data.Filtering.BinaryOperator("cmd_code", oCond.cmd_code))
                            If Not IsNothing(oCondRegle) Then
                                Dim oclientReglement As ORDER.CLIENT_MODELE_REGLEMENT
                                Dim oClient As ORDER.CLIENT = TryCast(BindingContext.Item(XpCollClient), CurrencyManager).Current
                                If IsNothing(oClient) = False Then
                                    ' The new row copies the model's settlement terms field by
                                    ' field (cre_ values go into ccr_ fields) and is flagged as
                                    ' the client's default.
                                    oclientReglement = New ORDER.CLIENT_MODELE_REGLEMENT(UnitOfWork1)
                                    oclientReglement.cli_code = oClient
                                    oclientReglement.cmd_code = oCond.cmd_code
                                    oclientReglement.mre_code = oCondRegle.mre_code
                                    oclientReglement.cte_code = oCondRegle.cte_code
                                    oclientReglement.ccr_nbJour = oCondRegle.cre_nbJour
                                    oclientReglement.ccr_leJour = oCondRegle.cre_leJour
                                    oclientReglement.ccr_solde = oCondRegle.cre_solde
                                    oclientReglement.ccr_repartition = oCondRegle.cre_repartition
                                    oclientReglement.ccr_pardefaut = True
                                    ' The commit also saves any other change still pending in the
                                    ' shared unit of work, not only the new row.
                                    UnitOfWork1.CommitChanges()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Filtering the conditions on m_codeclient and reloading makes the grid show the row
            ' just committed; this runs even when nothing was created.
            XpCollClientCondition.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", m_codeclient)
            XpCollClientCondition.Reload()
        Catch ex As Exception
            ' Errors go to Messaging.LogMsg and are not rethrown, so the form stays open.
            Messaging.LogMsg(ex)
        End Try
    End Sub

#Region "Grid Jour de livraison"
    'Grid jour de livraison
    Private Sub GrvJourLiv_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GrvJourLiv.InitNewRow
        Try
            ' A new delivery-day row is tied to the client shown on the form through cli_code!Key;
            ' if there is no current client, the row stays unlinked.
            Dim oClient As ORDER.CLIENT = TryCast(Me.BindingContext.Item(XpCollClient), CurrencyManager).Current
            If IsNothing(oClient) = False Then
                GrvJourLiv.SetFocusedRowCellValue("cli_code!Key", oClient.cli_code)
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvJourLiv_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvJourLiv.CellValueChanged
        Dim mydesignation As String = ""
        Dim myFieldName As String = e.Column.FieldName

        ' Only clj_numJour is handled: the stored day name clj_jour is taken from the image
        ' combo's display text for the chosen number, which keeps the two columns in step.
        Select Case myFieldName
            Case "clj_numJour"
                mydesignation = RptImgeCmbJour.GetDisplayText(GrvJourLiv.GetFocusedRowCellValue("clj_numJour"))
                GrvJourLiv.SetFocusedRowCellValue("clj_jour", mydesignation)
            Case Else
        End Select
    End Sub

    Private Sub GrvJourLiv_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvJourLiv.RowUpdated
        Try
            ' Each finished row edit is committed at once, so delivery days are saved without the
            ' Validate button.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SplAddJour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplAddJour.Click
        Try
            ' Committing first saves any pending edit before the new row is added; focus then
            ' moves to the day column and its editor opens, so typing starts there.
            UnitOfWork1.CommitChanges()
            GrvJourLiv.AddNewRow()
            GrvJourLiv.FocusedColumn = colclj_numJour
            GrvJourLiv.ShowEditor()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SplSuppJour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplSuppJour.Click
        Dim myJour As ORDER.CLIENT_JOUR_LIVRAISON
        ' The object is found by the focused row's clj_code; if nothing matches, the click does
        ' nothing and no confirmation is asked.
        myJour = UnitOfWork1.FindObject(Of ORDER.CLIENT_JOUR_LIVRAISON)(New DevExpress.Data.Filtering.BinaryOperator("clj_code", GrvJourLiv.GetFocusedRowCellValue("clj_code")))
        If IsNothing(myJour) = False Then
            If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette élément", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    ' PurgeDeletedObjects removes the deleted record for good instead of leaving
                    ' it marked as deleted; the reload then refreshes the grid.
                    UnitOfWork1.Delete(myJour)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    XpCollJourLiv.Reload()
                Catch ex As Exception
                    Messaging.LogMsg(ex)
                End Try
            End If
        End If
    End Sub
#End Region

    Private Sub BarBtnValider_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Try
            Dim oClient As ORDER.CLIENT
            ' The type is stamped from m_type on the bound client before any check, so it is set
            ' even when the save is refused.
            oClient = TryCast(Me.BindingContext.Item(XpCollClient), CurrencyManager).Current
            oClient.cli_type = m_type

            'on vérifie si le code client est rempli
            If String.IsNullOrEmpty(cli_codeButtonEdit.Text) Then
                XtraMessageBox.Show("Le code client n'est pas renseigné. Veuillez saisir le code client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cli_codeButtonEdit.SelectAll()
                cli_codeButtonEdit.Focus()
            Else
                ' For a new client, the pair of code and type must not exist yet; oClient is
                ' reused for this lookup, so in this branch it no longer holds the edited object.
                If m_new Then
                    oClient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(DevExpress.Data.Filtering.CriteriaOperator.And(
                                                (New DevExpress.Data.Filtering.BinaryOperator("cli_code", cli_codeButtonEdit.EditValue)),
                                                (New DevExpress.Data.Filtering.BinaryOperator("cli_type", cli_typeTextEdit.EditValue))
                                                 )
                                                )
                    If IsNothing(oClient) = False Then
                        XtraMessageBox.Show("Il existe déjà le client " & oClient.cli_facintitule & " avec le code " & oClient.cli_code & vbNewLine & "Veuillez le modifier.", "code client existant", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        cli_codeButtonEdit.SelectAll()
                        cli_codeButtonEdit.Focus()
                    Else
                        ' EndCurrentEdit pushes the values still held by the controls into the
                        ' bound object, so the commit includes the last field edited.
                        Me.BindingContext.Item(XpCollClient).EndCurrentEdit()
                        UnitOfWork1.CommitChanges()
                        ' The lock key is 60 joined to the client code, the same key that
                        ' BarBtnFermer_ItemClick and cli_facintituleTextEdit_Validated release.
                        Verrouillage.supprimerVerrou(CStr(60) & "_" & m_codeclient)
                        ' In LOOKUP mode the saved code is written back into the calling editor
                        ' m_lkp, so the caller ends up on this client.
                        If modeSaisie = "LOOKUP" Then
                            m_lkp.EditValue = cli_codeButtonEdit.EditValue
                        End If
                        Me.Close()
                    End If
                Else
                    Me.BindingContext.Item(XpCollClient).EndCurrentEdit()
                    UnitOfWork1.CommitChanges()
                    Verrouillage.supprimerVerrou(CStr(60) & "_" & m_codeclient)
                    If modeSaisie = "LOOKUP" Then
                        m_lkp.EditValue = oClient.cli_code
                    End If
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnFermer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        ' Closing releases the lock but commits nothing, so changes still pending in UnitOfWork1
        ' are not saved here.
        Verrouillage.supprimerVerrou(CStr(60) & "_" & m_codeclient)
        Me.Close()
    End Sub

    ' btnHisto
    Private Sub BarBtnHisto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnHisto.ItemClick
        Try
            Dim Frm As XRUHistorique
            ' The type check ignores case; the history form gets 20 for CLIENT and 10 for any
            ' other type, and opens under the same MDI parent.
            If m_type.ToUpper = "CLIENT" Then
                Frm = New XRUHistorique("CLIENT", 20, m_codeclient)
            Else
                Frm = New XRUHistorique("CLIENT", 10, m_codeclient)
            End If
            Frm.MdiParent = Me.MdiParent
            Frm.Show()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ' controle : uniquement chiffres pour numéro de téléphone mobile
    Private Sub cli_portableTextEdit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cli_portableTextEdit.KeyPress
        Dim ch As Char = e.KeyChar
        ' Only letters are refused; digits, spaces, punctuation and Backspace get through, and
        ' setting Handled drops the key.
        If Char.IsLetter(ch) Then
            XtraMessageBox.Show("Les lettres sont interdites dans le numéro de portable du client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Handled = True
        End If
    End Sub

    ' controle : uniquement chiffres pour numéro de téléphone
    Private Sub cli_telephoneTextEdit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cli_telephoneTextEdit.KeyPress
        Dim ch As Char = e.KeyChar
        If Char.IsLetter(ch) Then
            XtraMessageBox.Show("Les lettres sont interdites dans le numéro de téléphone du client. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Handled = True
        End If
    End Sub

    Private Sub cli_facintituleTextEdit_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cli_facintituleTextEdit.Validated
        Try
            ' Once the invoice name is filled in, the client is committed at once and m_new is
            ' cleared, so the Validate button later takes the existing-client path and skips the
            ' duplicate-code check.
            If Not String.IsNullOrEmpty(cli_facintituleTextEdit.Text) Then
                UnitOfWork1.CommitChanges()
                m_new = False
                Verrouillage.supprimerVerrou(CStr(60) & "_" & m_codeclient)
                ' The default settlement is created only when ModMain.globModeFacturation is set.
                If ModMain.globModeFacturation Then
                    ReglementParDefaut()
                End If
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub cli_codeTextEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' The generated code comes from numAutoCliFou, which gets 60 for CLIENT and 80 for any
        ' other type, and replaces whatever was typed.
        If m_type = "CLIENT" Then
            cli_codeButtonEdit.Text = Ralnono.Core.Process.numAutoCliFou(UnitOfWork1, 60)
        Else
            cli_codeButtonEdit.Text = Ralnono.Core.Process.numAutoCliFou(UnitOfWork1, 80)
        End If
    End Sub

    Private Sub SplGeoVille_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim ville As String = cli_facvilleTextEdit.Text
        ' The form and m_arrayCommune are handed to the lookup; ActualiseCommune lists whatever
        ' that array holds.
        RalnonoAPIGeo.RechercheParVille(ville, Me, m_arrayCommune)
    End Sub

    Public Sub ActualiseCommune()
        Dim i As Integer
        Dim Commune As Commune
        Try
            ImageListBoxCommunes.Items.Clear()
            ' Each commune shows as "Nom(CodePostal)" and uses its array index as image index, so
            ' the third commune is list item 2 with image 2; ImageListBoxCommunes_MouseClick
            ' depends on list and array having the same order.
            For i = 0 To m_arrayCommune.Count - 1
                Commune = DirectCast(m_arrayCommune(i), Commune)
                ImageListBoxCommunes.Items.Add(Commune.Nom & "(" & Commune.CodePostal & ")", i)
            Next i
            ImageListBoxCommunes.Refresh()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Public Sub clearCommune()
        ImageListBoxCommunes.Items.Clear()
    End Sub

    Private Sub cli_facvilleTextEdit_KeyUp(sender As Object, e As KeyEventArgs) Handles cli_facvilleTextEdit.KeyUp
        ' Suggestions run only when m_RechercheVille is set and at least three characters are
        ' typed, so "Par" searches but "Pa" does not; every key release clears the array, switches
        ' to the suggestion tab and queries again.
        If m_RechercheVille = True Then
            If cli_facvilleTextEdit.Text.Length >= 3 Then
                Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupSuggestion
                m_arrayCommune.Clear()
                RalnonoAPIGeo.RechercheParVille(Me.cli_facvilleTextEdit.Text, Me, m_arrayCommune)
                ActualiseCommune()
            End If
        End If
    End Sub

    Private Sub ImageListBoxCommunes_MouseClick(sender As Object, e As MouseEventArgs) Handles ImageListBoxCommunes.MouseClick
        ' SelectedIndex is -1 when no item is selected; otherwise it indexes m_arrayCommune
        ' directly.
        If ImageListBoxCommunes.SelectedIndex < 0 Then
            Exit Sub
        End If
        Dim oCommune As Commune = DirectCast(Me.m_arrayCommune(ImageListBoxCommunes.SelectedIndex), Commune)
        ' Choosing a commune overwrites both the city and the postal code, which can raise their
        ' KeyUp searches again only when a key is next released.
        Me.cli_facvilleTextEdit.Text = oCommune.Nom
        Me.cli_faccodepostalTextEdit.Text = oCommune.CodePostal
    End Sub

    Private Sub cli_faccodepostalTextEdit_KeyUp(sender As Object, e As KeyEventArgs) Handles cli_faccodepostalTextEdit.KeyUp
        If m_RechercheVille = True Then
            ' Works like the city search but queries by postal code, also from three characters,
            ' for example "750".
            If Me.cli_faccodepostalTextEdit.Text.Length >= 3 Then
                Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupSuggestion
                m_arrayCommune.Clear()
                RalnonoAPIGeo.RechercheParCodePostal(Me.cli_faccodepostalTextEdit.Text, Me, m_arrayCommune)
                ActualiseCommune()
            End If
        End If
    End Sub

End Class
