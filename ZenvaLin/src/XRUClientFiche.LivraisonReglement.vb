' Backs the customer/supplier record form: it sets the form up from company settings, loads or
' creates the record, and manages its delivery addresses and payment terms. Load must run first,
' because the other handlers read the current CLIENT from the XpCollClient binding and its
' UnitOfWork1. Delivery addresses are shown in XpCollLivraison and edited in a separate dialog.
' The grid is refreshed by setting its criteria again after each change. Payment terms are edited
' inline in GrvReglement. Their rows are committed in ValidateRow, which also keeps a single
' default term per customer.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ZenvaLin.Ralnono
Imports ZenvaLin.ORDER

Partial Class XRUClientFiche
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' m_new, m_type and m_codeclient must be set before the form loads. They choose between
    ''' creating a record of the given type and loading the existing one whose code is m_codeclient.
    ''' </summary>
    Private Sub XRUClientFiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        m_arrayCommune = New ArrayList

        ' The layout, ribbon and the three grids are styled and tied to UnitOfWork1 by the shared
        ' skin helpers. The delivery grid is read-only here, since addresses are edited through
        ' their own dialog.
        skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)
        skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        skin.GridView.GridNoFilterReadonly(GrvLivraison, UnitOfWork1)
        skin.GridView.GridNoButton(GdCtlLivraison)

        skin.GridView.GridNoFilter(GrvReglement, UnitOfWork1)
        skin.GridView.GridNoButton(GrdCtlReglement)

        skin.GridView.GridNoFilter(GrvJourLiv, UnitOfWork1)
        skin.GridView.GridNoButton(GrdJourLiv)

        ' The accounting category, payment tab and account field are shown only when billing mode
        ' is on globally.
        If globModeFacturation Then
            LayoutCtrlCategCompta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            OngletReglement.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ItemForcompteComptable.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutCtrlCategCompta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            OngletReglement.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ItemForcompteComptable.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The company settings are read from the first DOSSIER whose dos_code is zero or more.
        ' That object drives the upper-case, phone mask, EDI tab and city-suggestion options
        ' below.
        Dim objdos As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

        If objdos.soc_ForcerMajusculeClient Then
            cli_codeButtonEdit.Properties.CharacterCasing = CharacterCasing.Upper
            cli_facintituleTextEdit.Properties.CharacterCasing = CharacterCasing.Upper
            cli_facadresse1TextEdit.Properties.CharacterCasing = CharacterCasing.Upper
            cli_facadresse2TextEdit.Properties.CharacterCasing = CharacterCasing.Upper
            cli_facadresse3TextEdit.Properties.CharacterCasing = CharacterCasing.Upper
            cli_facvilleTextEdit.Properties.CharacterCasing = CharacterCasing.Upper
            cli_faccodepostalTextEdit.Properties.CharacterCasing = CharacterCasing.Upper
        End If

        ' An empty mask setting leaves both phone editors unmasked. Otherwise the same simple mask
        ' is applied to the landline and mobile fields.
        If Not String.IsNullOrEmpty(objdos.soc_MasqueTelephone) Then
            cli_telephoneTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
            cli_telephoneTextEdit.Properties.Mask.EditMask = objdos.soc_MasqueTelephone
            cli_portableTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
            cli_portableTextEdit.Properties.Mask.EditMask = objdos.soc_MasqueTelephone
        End If
        ' The EDI tab appears only for suppliers, and only when supplier order export is enabled
        ' in the settings.
        If objdos.soc_optExportCdeFourn And m_type = "FOURNISSEUR" Then
            OngletEdi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            OngletEdi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The city-search option is kept in a field as well as toggling the suggestion group.
        m_RechercheVille = objdos.soc_optRechercheVille
        If m_RechercheVille Then
            LayoutControlGroupSuggestion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlGroupSuggestion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If m_new Then
            ' AddNew on the binding context creates a new CLIENT in XpCollClient and makes it
            ' Current. The code below then fills that object.
            Me.BindingContext(XpCollClient).AddNew()
            Text = "Nouveau " & m_type
            ' The new record has nothing stored yet, so the delivery grid is filtered on clv_code
            ' -1 rather than on the customer.
            XpCollLivraison.Criteria = New DevExpress.Data.Filtering.BinaryOperator("clv_code", -1)

            If m_type = "CLIENT" Then
                ' The automatic code generator gets a different argument for customers than for
                ' any other type. The generated code goes both into the editor and into the
                ' object.
                cli_codeButtonEdit.Text = Ralnono.Core.Process.numAutoCliFou(UnitOfWork1, 60)
            Else
                cli_codeButtonEdit.Text = Ralnono.Core.Process.numAutoCliFou(UnitOfWork1, 80)
            End If
            Dim clientCurrent As CLIENT = TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current
            clientCurrent.cli_code = cli_codeButtonEdit.Text
            m_codeclient = clientCurrent.cli_code
            clientCurrent.cli_type = m_type

            ' If a CATEGORIE_COMPTABLE with code 1 exists, it becomes the default category. The
            ' same pattern applies to the client type labelled "Particulier" further down.
            Dim codeCategorieComptable As CATEGORIE_COMPTABLE = UnitOfWork1.FindObject(Of CATEGORIE_COMPTABLE)(New DevExpress.Data.Filtering.BinaryOperator("cco_code", 1))
            If Not IsNothing(codeCategorieComptable) Then
                clientCurrent.cco_code = codeCategorieComptable
            End If

            If Not IsNothing(objdos) Then
                ' When the settings lock customer codes, the generated code cannot be edited.
                If objdos.soc_bloqueCodeClient Then
                    cli_codeButtonEdit.Properties.ReadOnly = True
                    cli_codeButtonEdit.Enabled = False
                End If
            End If


            Dim CliTyp As CLIENT_TYPE = UnitOfWork1.FindObject(Of CLIENT_TYPE)(New DevExpress.Data.Filtering.BinaryOperator("clit_libelle", "Particulier"))

            If Not IsNothing(CliTyp) Then
                clientCurrent.clit_code = CliTyp
            End If

        Else
            ' For an existing record, XpCollClient is narrowed to the single code, so Current is
            ' that record.
            Dim oper As New DevExpress.Data.Filtering.BinaryOperator("cli_code", m_codeclient)
            XpCollClient.Criteria = oper
            Dim clientCurrent As CLIENT = TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current
            Text = m_type & " " & clientCurrent.cli_facintitule

            ' An existing record's code is always locked.
            cli_codeButtonEdit.Properties.ReadOnly = True
            cli_codeButtonEdit.Enabled = False

            ' The "!Key" suffix compares against the key of the referenced CLIENT. This lets the
            ' address, payment-term and delivery-day collections each show only this customer's
            ' rows.
            XpCollLivraison.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", clientCurrent.cli_code)
            XpCollClientCondition.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", clientCurrent.cli_code)
            XpCollJourLiv.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", clientCurrent.cli_code)

        End If
        If m_type.ToUpper = "FOURNISSEUR" Then
            BarBtnHisto.Caption = "Historique des achats"
            LayoutControlItemTypeClient.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If m_type = "CLIENT" Then
            ItemForcli_code.Text = "Code Client"
        Else
            ItemForcli_code.Text = "Code Fournisseur"
        End If

        ' The form always opens on the delivery tab.
        TabbedControlGroup1.SelectedTabPage = GroupLiv
    End Sub

    ''' <summary>
    ''' A double click opens the address dialog on the focused clv_code. Afterwards the criteria are
    ''' assigned again so the grid reloads and shows what the dialog saved.
    ''' </summary>
    Private Sub GrvLivraison_RowClick(sender As Object, e As RowClickEventArgs) Handles GrvLivraison.RowClick
        If e.Clicks = 2 Then
            If XpCollClient.Count > 0 Then
                Dim clientCurrent As CLIENT = TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current
                Dim f As New XRUClientLivraisonFiche(clientCurrent.cli_code, CInt(GrvLivraison.GetFocusedRowCellValue("clv_code")))
                f.StartPosition = FormStartPosition.CenterScreen
                f.ShowDialog()
                XpCollLivraison.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", m_codeclient)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passing 0 as the address code asks the dialog for a new delivery address for the current
    ''' customer. Setting the criteria again afterwards refreshes the grid.
    ''' </summary>
    Private Sub SplAjoutLiv_Click(sender As Object, e As EventArgs) Handles SplAjoutLiv.Click
        If XpCollClient.Count > 0 Then
            Dim clientCurrent As CLIENT = TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current
            Dim f As New XRUClientLivraisonFiche(clientCurrent.cli_code, 0)
            f.StartPosition = FormStartPosition.CenterScreen
            f.ShowDialog()
            XpCollLivraison.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", clientCurrent.cli_code)
        End If
    End Sub

    ''' <summary>
    ''' Deleting an address has three guards. Nothing happens when no row is focused. The user must
    ''' confirm. Deletion is refused while any DOCENTETE still references the address.
    ''' </summary>
    Private Sub SplSupprimer_Click(sender As Object, e As EventArgs) Handles SplSupprimer.Click
        Dim focusedClvCode As Object = GrvLivraison.GetFocusedRowCellValue("clv_code")
        If focusedClvCode Is Nothing Then Exit Sub
        Dim myClvCode As String = focusedClvCode.ToString
        Dim dLiv As CLIENT_LIVRAISON = UnitOfWork1.FindObject(Of CLIENT_LIVRAISON)(New DevExpress.Data.Filtering.BinaryOperator("clv_code", myClvCode))

        If XtraMessageBox.Show("Voulez-vous supprimer l'adresse suivante " & dLiv.clv_raisonSociale & " ?", "Confirmation",
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            '--- Vérification si des documents sont liés
            Dim coll As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
            coll.Criteria = New DevExpress.Data.Filtering.BinaryOperator("clv_code", dLiv.clv_code)
            If coll.Count > 0 Then
                XtraMessageBox.Show("Il existe des documents liés à cette adresse de livraison.", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' If the deleted address was the principal one, the flag moves to the first other
            ' address of the same customer. With addresses A (principal), B and C, deleting A
            ' makes B principal. If A was the only address, no address stays principal.
            If dLiv.clv_principal Then
                For Each dtl In dLiv.cli_code.CLIENT_LIVRAISONs
                    If dtl.clv_code <> dLiv.clv_code Then
                        dtl.clv_principal = True
                        Exit For
                    End If
                Next
            End If
            ' The object is deleted, purged and committed in one step. It is then removed from
            ' storage at once, and the grid is reloaded from the database.
            UnitOfWork1.Delete(dLiv)
            UnitOfWork1.PurgeDeletedObjects()
            UnitOfWork1.CommitChanges()
            XpCollLivraison.Reload()
        End If
    End Sub

    ''' <summary>
    ''' A delivery address is built as a copy of the billing name, address lines and contact fields.
    ''' </summary>
    Private Sub SplAjoutAdresseFac_Click(sender As Object, e As EventArgs) Handles SplAjoutAdresseFac.Click
        If XpCollClient.Count > 0 Then
            Dim clientCurrent As CLIENT = TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current

            Dim nouvelleAdresse As New CLIENT_LIVRAISON(UnitOfWork1) With {
                .cli_code = clientCurrent,
                .clv_raisonSociale = clientCurrent.cli_facintitule,
                .clv_adresse1 = clientCurrent.cli_facadresse1,
                .clv_adresse2 = clientCurrent.cli_facadresse2,
                .clv_adresse3 = clientCurrent.cli_facadresse3}
            ' When the bound postal code or city is still empty on the object, the text the user
            ' has typed in the editor is used instead. This covers a value that has not yet been
            ' pushed into CLIENT.
            If String.IsNullOrEmpty(clientCurrent.cli_faccodepostal) Then
                nouvelleAdresse.clv_codepostal = cli_faccodepostalTextEdit.Text
            Else
                nouvelleAdresse.clv_codepostal = clientCurrent.cli_faccodepostal
            End If
            If String.IsNullOrEmpty(clientCurrent.cli_facville) Then
                nouvelleAdresse.clv_ville = cli_facvilleTextEdit.Text
            Else
                nouvelleAdresse.clv_ville = clientCurrent.cli_facville
            End If
            nouvelleAdresse.clv_telephone = clientCurrent.cli_telephone
            nouvelleAdresse.clv_portable = clientCurrent.cli_portable
            nouvelleAdresse.clv_fax = clientCurrent.cli_fax
            nouvelleAdresse.clv_email = clientCurrent.cli_email
            ' The first address added to an empty grid becomes the principal one.
            If XpCollLivraison.Count = 0 Then
                nouvelleAdresse.clv_principal = True
            End If
            nouvelleAdresse.Save()
            ' A failed commit is logged and shown to the user, and the new address is discarded.
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                ' The discarded object is deleted so that a later commit does not try to save it
                ' again.
                nouvelleAdresse.Delete()
            End Try

            XpCollLivraison.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", clientCurrent.cli_code)
        End If
    End Sub

    ''' <summary>
    ''' A new payment-term row is linked to the current customer, starts with ccr_solde set, and
    ''' gets condition key "N". Errors are only logged, so the new row still appears.
    ''' </summary>
    Private Sub GrvReglement_InitNewRow(sender As Object, e As Views.Grid.InitNewRowEventArgs) Handles GrvReglement.InitNewRow
        Try
            Dim clientCurrent As ORDER.CLIENT = TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current
            If IsNothing(clientCurrent) Then
                XtraMessageBox.Show("Le client n'est pas enregistré", "Règlement", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                GrvReglement.SetFocusedRowCellValue("cli_code!Key", clientCurrent.cli_code)
                GrvReglement.SetFocusedRowCellValue("ccr_solde", True)
                GrvReglement.SetFocusedRowCellValue("cte_code!Key", "N")
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Setting ccr_solde makes the split column read-only and resets its value to 0. Clearing the
    ''' flag allows a split again.
    ''' </summary>
    Private Sub GrvReglement_CellValueChanged(sender As Object, e As Views.Base.CellValueChangedEventArgs) Handles GrvReglement.CellValueChanged
        If e.Column.FieldName = "ccr_solde" Then
            GrvReglement.Columns("ccr_repartition").OptionsColumn.ReadOnly = e.Value
            If GrvReglement.Columns("ccr_repartition").OptionsColumn.ReadOnly Then
                GrvReglement.SetFocusedRowCellValue("ccr_repartition", 0)
            End If
        End If
        ' The day-of-month value is capped. For example, entering 35 resets it to 0, while 31 is
        ' kept.
        If e.Column.FieldName = colccr_leJour.FieldName Then
            If e.Value > 31 Then GrvReglement.SetFocusedRowCellValue(colccr_leJour.FieldName, 0)
        End If
        ' Choosing a payment model copies that model's default settings into the row.
        If e.Column.FieldName = colcmd_code.FieldName Then
            '--- Mise à jour du mode de règlement
            MajModeReglement(GrvReglement.GetFocusedRowCellValue("cmd_code"))
        End If
    End Sub

    ''' <summary>
    ''' Rows are checked in this order: customer, model, condition object, non-empty condition code,
    ''' a day of 31 or less, then the row's own IsOk check. The first failure sets the error text
    ''' and stops the row from being committed.
    ''' </summary>
    Private Sub GrvReglement_ValidateRow(sender As Object, e As Views.Base.ValidateRowEventArgs) Handles GrvReglement.ValidateRow
        Dim dtl As ORDER.CLIENT_MODELE_REGLEMENT = e.Row

        If Not IsNothing(dtl.cli_code) Then
            If Not IsNothing(dtl.mre_code) Then
                If Not dtl.cte_code Is Nothing Then
                    If dtl.cte_code.cte_code.Length > 0 Then
                        If dtl.ccr_leJour <= 31 Then
                            If dtl.IsOk Then
                                e.Valid = True
                                Try
                                    ' The row is committed before the default flags are adjusted.
                                    ' The query below therefore also finds this row.
                                    UnitOfWork1.CommitChanges()
                                    '--- Si modele par defaut on supprime toute les lignes qui serait en defaut
                                    Dim coll As New DevExpress.Xpo.XPCollection(Of ORDER.CLIENT_MODELE_REGLEMENT)(UnitOfWork1)
                                    ' This keeps exactly one default term per customer. If this
                                    ' row is marked default, every other default row loses the
                                    ' flag. For example, if terms 4 and 7 are default and 7 is
                                    ' saved, 4 is cleared.
                                    If dtl.ccr_pardefaut Then
                                        coll.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(
                                                     New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", dtl.cli_code),
                                                     New DevExpress.Data.Filtering.BinaryOperator("ccr_pardefaut", True))
                                        If coll.Count > 0 Then
                                            For Each rg In coll
                                                If rg.ccr_code <> dtl.ccr_code Then
                                                    rg.ccr_pardefaut = False
                                                    UnitOfWork1.CommitChanges()
                                                End If
                                            Next
                                        End If
                                    Else
                                        ' If this row is not marked default and the customer has
                                        ' no default at all, this row becomes the default.
                                        coll.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(
                                                     New DevExpress.Data.Filtering.BinaryOperator("cli_code!Key", dtl.cli_code),
                                                     New DevExpress.Data.Filtering.BinaryOperator("ccr_pardefaut", True))
                                        If coll.Count = 0 Then
                                            dtl.ccr_pardefaut = True
                                            UnitOfWork1.CommitChanges()
                                        End If
                                    End If

                                    XpCollClientCondition.Reload()
                                Catch ex As Exception
                                    Ralnono.Core.Messaging.LogMsg(ex)
                                    e.Valid = False
                                    e.ErrorText = ex.Message
                                End Try
                            Else
                                e.Valid = False
                                e.ErrorText = "Incohérence dans la répartition."
                            End If
                        Else
                            e.Valid = False
                            e.ErrorText = "Le champ Le est incohérent."
                        End If
                    Else
                        e.Valid = False
                        e.ErrorText = "Le champ Condition est obligatoire."
                    End If
                Else
                    e.Valid = False
                    e.ErrorText = "Le champ Condition est obligatoire."
                End If
            Else
                e.Valid = False
                e.ErrorText = "Le champ Modèle  est obligatoire."

            End If
        Else
            e.Valid = False
            e.ErrorText = "Le Client est obligatoire."

        End If
    End Sub

    ''' <summary>
    ''' Moving to another row syncs the split column's read-only state with that row's ccr_solde. If
    ''' the flag is set, the split is forced to 0, just as in CellValueChanged.
    ''' </summary>
    Private Sub GrvReglement_FocusedRowChanged(sender As Object, e As Views.Base.FocusedRowChangedEventArgs) Handles GrvReglement.FocusedRowChanged
        GrvReglement.Columns("ccr_repartition").OptionsColumn.ReadOnly = GrvReglement.GetFocusedRowCellValue("ccr_solde")
        If GrvReglement.Columns("ccr_repartition").OptionsColumn.ReadOnly Then
            GrvReglement.SetFocusedRowCellValue("ccr_repartition", 0)
        End If
    End Sub

    ''' <summary>
    ''' Pending edits are committed before a new row is added. The editor then opens on the model
    ''' column, so choosing a model fills the rest through MajModeReglement.
    ''' </summary>
    Private Sub SplAdd_Click(sender As Object, e As EventArgs) Handles SplAdd.Click
        Try
            UnitOfWork1.CommitChanges()
            GrvReglement.AddNewRow()
            GrvReglement.FocusedColumn = colcmd_code
            GrvReglement.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SplSupp_Click(sender As Object, e As EventArgs) Handles SplSupp.Click
        ' The row to delete is fetched by the focused ccr_code. If nothing matches, for example on
        ' an empty grid, nothing happens.
        Dim dtl As ORDER.CLIENT_MODELE_REGLEMENT = UnitOfWork1.FindObject(Of ORDER.CLIENT_MODELE_REGLEMENT)(New DevExpress.Data.Filtering.BinaryOperator("ccr_code", GrvReglement.GetFocusedRowCellValue("ccr_code")))
        If Not IsNothing(dtl) Then
            If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette élément", "Demande de confirmation",
                                        MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    '--- Si modèle par défaut
                    If dtl.ccr_pardefaut Then
                        '--- réaffectation du défaut à un autre
                        For Each rg As ORDER.CLIENT_MODELE_REGLEMENT In XpCollClientCondition
                            If rg.ccr_code <> dtl.ccr_code Then
                                rg.ccr_pardefaut = True
                                Exit For
                            End If
                        Next
                    End If
                    ' As with addresses, the object is deleted, purged and committed together,
                    ' then the grid is reloaded.
                    UnitOfWork1.Delete(dtl)
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    XpCollClientCondition.Reload()
                Catch ex As Exception
                    Ralnono.Core.Messaging.LogMsg(ex)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' MajModeReglement looks up the CONDITION_MODELE_REGLEMENT whose cmd_code matches the chosen
    ''' model. It copies that template's model, condition, day count, day of month, split and
    ''' balance flag into the focused row. Nothing happens when there is no current customer or no
    ''' matching template.
    ''' </summary>
    Public Sub MajModeReglement(numReglement As Integer)
        Try
            Dim clientCurrent As ORDER.CLIENT = TryCast(Me.BindingContext(XpCollClient), CurrencyManager).Current
            If IsNothing(clientCurrent) Then
            Else
                ' The customer key is set again here, so the row stays linked even if the model is
                ' chosen before InitNewRow's values are kept.
                GrvReglement.SetFocusedRowCellValue("cli_code!Key", clientCurrent.cli_code)
                Dim cdiDefaut As ORDER.CONDITION_MODELE_REGLEMENT = UnitOfWork1.FindObject(Of ORDER.CONDITION_MODELE_REGLEMENT)(New DevExpress.Data.Filtering.BinaryOperator("cmd_code", numReglement))
                If Not IsNothing(cdiDefaut) Then
                    GrvReglement.SetFocusedRowCellValue("mre_code!Key", cdiDefaut.mre_code.mre_code)
                    GrvReglement.SetFocusedRowCellValue("cte_code!Key", cdiDefaut.cte_code.cte_code)
                    GrvReglement.SetFocusedRowCellValue("ccr_nbJour", cdiDefaut.cre_nbJour)
                    GrvReglement.SetFocusedRowCellValue("ccr_leJour", cdiDefaut.cre_leJour)
                    GrvReglement.SetFocusedRowCellValue("ccr_repartition", cdiDefaut.cre_repartition)
                    ' ccr_solde is written last. That fires CellValueChanged, which can zero the
                    ' split just copied when the template's balance flag is set.
                    GrvReglement.SetFocusedRowCellValue("ccr_solde", cdiDefaut.cre_solde)
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub


End Class
