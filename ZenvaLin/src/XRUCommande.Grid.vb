' Lists the document headers (DOCENTETE) of one document type, `m_typedoc`, in a grid bound to the
' XPO collection `XpCollCommande`, and lets the user act on them. Load sets the collection
' criteria, window title, `Me.Tag`, column and ribbon visibility, and creates the two
' `ParametreurReport` objects that fill the print and label menus. `ListePiece` holds the document
' codes those menus print; it is refilled from the grid's selection and from its filter. Check
' boxes in the grid turn a sales order into an invoice, an invoice into a credit note, or close a
' document: each `EditValueChanging` handler can refuse a change before the matching
' `CheckedChanged` handler saves it through `UnitOfWork1`.
Imports System.Data.SqlClient
Imports System.Math
Imports ZenvaLin.Ralnono.Core
Imports LumisCore

Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports ZenvaLin.Ralnono
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Office.PInvoke
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER
Imports MimeKit.Tnef
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.Import.OpenXml
Imports DevExpress.CodeParser
Imports System.Net.Mail
Imports DevExpress.Data.Filtering
Imports DevExpress.DXperience
Imports DevExpress.Pdf.Native.BouncyCastle.Bcpg
Imports ZenvaLin.SuiviProdEnum

Partial Public Class XRUCommande
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load reads `m_typedoc`, `filtreSite`, `oDossier`, `globPrestashop` and
    ''' `GlobCodeUtilisateur`, so they must be set before the form is shown. The order inside
    ''' matters: criteria first, then per-type setup, then the label menu. Then `getListePiece`, and
    ''' `appliquerParamDefaut` last, after every parameterizer exists.
    ''' </summary>
    Private Sub XRUCommande_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '*****************************
        'CHARGEMENT DES PREFERENCES 
        '*****************************

        'APPLICATION DU SKIN DU RIBBON 
        skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        'ON REGARDE LA LIST FILTER DE LA GRILLE 
        skin.GridView.GridFilter(GrvCommande, UnitOfWork1)

        'PERMET LE FILTRE RAPIDE SUR TOUTES LES COLONNES 
        GrvCommande.OptionsFind.AlwaysVisible = True

        'SUPPRESSION DE LA ROW NEW 
        GrvCommande.OptionsView.NewItemRowPosition = NewItemRowPosition.None

        'APPLICATION D UN STYLE DE BOUTON EN LIGNE 
        skin.GridView.GridNoButton(GrdCtlCommande)

        'PERMET LA SELLECTION MULTIPLE EN BD 
        If m_typedoc = 20 Then
            ' Check-box multi-selection is turned on here only for sales orders. Invoices and
            ' credit notes get it below, and only for the AdminRALNONO user.
            GrvCommande.OptionsSelection.MultiSelect = True
            GrvCommande.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End If

        ' The web order column and both web buttons follow the same flag. Several type cases below
        ' hide `BarBtnPreparer` again, so with the flag on it stays visible only for sales orders
        ' (20) and supply transfers (70).
        If globPrestashop = True Then
            coldOE_refCdeWeb.Visible = True
            BarEditItemCmdWeb.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarBtnPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            coldOE_refCdeWeb.Visible = False
            BarEditItemCmdWeb.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarBtnPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        '*****************************
        'FIN CHARGEMENT DES PREFERENCES 
        '*****************************

        'gestion du mode de chargement 
        If m_typedoc = 20 Or m_typedoc = 10 Or m_typedoc = 70 Or m_typedoc = 30 Then
            ' Orders (purchase, sales, supply) and quotes list only documents not closed, and
            ' invoices and credit notes only those not yet transferred to accounting. Both are
            ' ANDed with filtreSite.
            barCheckAfficheAllCde.Caption = "Toutes les commandes"
            ' For example, `m_typedoc` = 20 lists rows where dot_code = 20 and doe_cloture =
            ' False, ANDed with the site filter. Type 30 also gets the "Toutes les commandes"
            ' caption, although the Select below treats it as quotes.
            XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc),
                                                             New BinaryOperator("doe_cloture", False),
                                                             filtreSite)
        ElseIf m_typedoc = 100 Then
            ' Invoices have no closure filter. Once transferred to accounting they leave the
            ' default list, whatever their closure flag.
            barCheckAfficheAllCde.Caption = "Toutes les factures"
            XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc),
                                                             New BinaryOperator("doe_estTransfertComptable", False),
                                                             filtreSite)
        ElseIf m_typedoc = 110 Then
            barCheckAfficheAllCde.Caption = "Tous les avoirs"
            XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc),
                                                             New BinaryOperator("doe_estTransfertComptable", False),
                                                             filtreSite)
        End If

        ' Each case sets the window title, `Me.Tag` and the `TypeDocument` given to the print
        ' parameterizer, then adjusts columns and buttons. Controls a case does not touch keep
        ' their designer settings.
        Select Case m_typedoc

            Case 10 'achats

                Me.Text = "Liste des commandes achats"

                BarBtnSms.Visibility = BarItemVisibility.Never

                ' The parameterizer gets `BarSubImpMult` as the menu to fill and `ListePiece` as
                ' the codes to print. `ListePiece` is not filled yet at this point.
                ' `getListePiece` fills it at the end of Load, and the grid handlers refill it
                ' later.
                objParameteurEdition = New ParametreurReport(UnitOfWork1,
                                                    Me,
                                                    BarSubImpMult,
                                                    oDossier,
                                                    TypeDocument.CommandeAchats,
                                                    ListePiece,
                                                    True,
                                                    SvgImageCollection1)

                'gestion des colonnes 
                coldOE_estDocValide.Visible = False
                coldoe_factureVente.Visible = False
                coldOE_estTransfertComptable.Visible = False
                ' Only purchase orders rename the amount column.
                coldoe_montantHT.Caption = "Montant HT"
                BarBtnPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                Me.Tag = "Cde A"

            Case 20 'ventes

                Me.Text = "Liste des commandes"

                BarSubImpMult.Visibility = BarItemVisibility.Always


                objParameteurEdition = New ParametreurReport(UnitOfWork1,
                                                    Me,
                                                    BarSubImpMult,
                                                    oDossier,
                                                    TypeDocument.CommandeVentes,
                                                    ListePiece,
                                                    True,
                                                    SvgImageCollection1)


                ' The invoice-transfer column appears only when `globModeFacturation` is on. That
                ' column is what `RptCheckFacture` edits, so without it sales orders cannot be
                ' invoiced from this grid.
                If globModeFacturation Then
                    coldoe_factureVente.Visible = True
                Else
                    coldoe_factureVente.Visible = False
                End If

                coldOE_estTransfertComptable.Visible = False
                coldOE_estDocValide.Visible = False

                If ModMain.globPrestashop = True Then
                    ' This reads `ModMain.globPrestashop`, the same flag tested above. A
                    ' `VisibleIndex` of 13 places the column, and -1 takes it out of the column
                    ' order.
                    GridColumn7.Visible = True
                    GridColumn7.VisibleIndex = 13
                Else
                    GridColumn7.Visible = False
                    GridColumn7.VisibleIndex = -1
                End If


                Me.Tag = "Cde V"

            Case 100 'facture 

                Me.Text = "Liste des factures"

                ' Invoices are never closed here, so the closure button and column are hidden.
                ' Credit note creation, the recap and the accounting transfer are shown instead.
                BarSupFactureRecap.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                BarBtnCloture.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                BarSubImpMult.Visibility = BarItemVisibility.Always

                BarBtnRemiseDouchette.Visibility = BarItemVisibility.Never

                RibbonGrpSms.Visible = False

                'REEDITION 
                BarBtnRecodifier.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                'bouton etiquette grp edti 
                BarSubEtiquette.Visibility = BarItemVisibility.Never

                objParameteurEdition = New ParametreurReport(UnitOfWork1,
                                                    Me,
                                                    BarSubImpMult,
                                                    oDossier,
                                                    TypeDocument.Facture,
                                                    ListePiece,
                                                    True,
                                                    SvgImageCollection1)

                ' Only invoices show the credit note button; the credit note case below does not.
                BarBtnAvoir.Visibility = BarItemVisibility.Always

                coldoe_cloture.Visible = False
                coldoe_factureVente.Visible = False
                coldOE_estTransfertComptable.Visible = True
                BarBtnTransfertCompta.Visibility = BarItemVisibility.Always

                BarBtnPreparer.Visibility = BarItemVisibility.Never

                Me.Tag = "Facture"

                ' This is an exact string comparison with `GlobCodeUtilisateur`. For any other
                ' user, the unlock button keeps its designer visibility and the grid has no
                ' check-box selection.
                If GlobCodeUtilisateur = "AdminRalnono" Then

                    BarBtnDeverouiller.Visibility = BarItemVisibility.Always

                    'PERMET LA SELLECTION MULTIPLE EN BD 
                    GrvCommande.OptionsSelection.MultiSelect = True
                    GrvCommande.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect

                End If

            ' Credit notes copy most of the invoice setup. They do not show the credit note, recap
            ' or accounting transfer buttons.
            Case 110 'factureAvoir 

                Me.Text = "Liste des avoirs"

                BarBtnCloture.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                BarSubImpMult.Visibility = BarItemVisibility.Always

                BarBtnRemiseDouchette.Visibility = BarItemVisibility.Never

                BarBtnPreparer.Visibility = BarItemVisibility.Never

                RibbonGrpSms.Visible = False

                'REEDITION 
                BarBtnRecodifier.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                'bouton de regroupement des étiquettes
                BarSubEtiquette.Visibility = BarItemVisibility.Never


                objParameteurEdition = New ParametreurReport(UnitOfWork1,
                                                    Me,
                                                    BarSubImpMult,
                                                    oDossier,
                                                    TypeDocument.Avoir,
                                                    ListePiece,
                                                    True,
                                                    SvgImageCollection1)

                coldoe_cloture.Visible = False
                coldoe_factureVente.Visible = False
                coldOE_estTransfertComptable.Visible = True

                Me.Tag = "Avoir"

                If GlobCodeUtilisateur = "AdminRalnono" Then

                    BarBtnDeverouiller.Visibility = BarItemVisibility.Always

                    'PERMET LA SELLECTION MULTIPLE EN BD 
                    GrvCommande.OptionsSelection.MultiSelect = True
                    GrvCommande.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect

                End If

            ' For supply transfers, the five generic columns are hidden and the requesting site,
            ' the supplying site and the date take positions 0, 1 and 2.
            Case 70 'appros

                Me.Text = "Liste des appros"

                BarSubImpMult.Visibility = BarItemVisibility.Always

                objParameteurEdition = New ParametreurReport(UnitOfWork1,
                                                    Me,
                                                    BarSubImpMult,
                                                    oDossier,
                                                    TypeDocument.Approvisionnement,
                                                    ListePiece,
                                                    True,
                                                    SvgImageCollection1)

                'GESTION DES COLONNES 
                GridColumn2.Visible = False
                GridColumn3.Visible = False
                GridColumn4.Visible = False
                GridColumn5.Visible = False
                GridColumn6.Visible = False

                colSiteDemandeur.OptionsColumn.ShowInCustomizationForm = True

                colSiteDemandeur.Visible = True
                colSiteDemandeur.VisibleIndex = 0
                colSiteDemandeur.Caption = "Site demandeur"

                coldoe_site.Visible = True
                coldoe_site.VisibleIndex = 1
                coldoe_site.Caption = "Site fournisseur"

                coldoe_date.Visible = True
                coldoe_date.VisibleIndex = 2

                ' `ToString` on a `Nothing` Tag would throw, so the grid's Tag must already be
                ' set. The suffix is added after `GridFilter` has already run at the start of
                ' Load.
                GrvCommande.Tag = GrvCommande.Tag.ToString() & "_Appros"

                BarBtnRemiseDouchette.Visibility = BarItemVisibility.Never
                coldoe_estDocValide.Visible = False
                coldoe_factureVente.Visible = False
                coldoe_estTransfertComptable.Visible = False

                Me.Tag = "Appro"

            ' Besides quotes (30), this branch also handles any type code not listed above.
            Case Else 'devis

                Me.Text = "Liste des devis"
                BarBtnSms.Visibility = BarItemVisibility.Never

                objParameteurEdition = New ParametreurReport(UnitOfWork1,
                                                    Me,
                                                    BarSubImpMult,
                                                    oDossier,
                                                    ZenvaLin.ORDER.TypeDocument.Devis,
                                                    ListePiece,
                                                    True,
                                                    SvgImageCollection1)

                coldOE_estDocValide.Visible = False
                coldoe_factureVente.Visible = False
                coldOE_estTransfertComptable.Visible = False
                BarBtnPreparer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                Me.Tag = "Devis"

        End Select

        'ajout des sous élements d edition 
        listeDoc.Add(TypeDoc.Etiquette)
        listeDoc.Add(TypeDoc.Ticket)

        objParameteurEtiquette = New ParametreurReport(UnitOfWork1,
                                                   Me,
                                                   BarSubEtiquette,
                                                   oDossier,
                                                   listeDoc,
                                                   ListePiece,
                                                   True,
                                                    SvgImageCollection1)

        ' `getListePiece` runs after both parameterizers exist, so they are created before the
        ' code list is first filled.
        getListePiece()
        'appliquer le paramétrage par defaut a l ouverture 
        oParametreur.appliquerParamDefaut()

    End Sub

    ''' <summary>
    ''' This runs before the invoice-transfer box changes. A box that was ticked (OldValue True)
    ''' cannot be unticked, so a transfer can never be undone from the grid. Ticking is let through
    ''' to `CheckedChanged`, which does the work.
    ''' </summary>
    Private Sub RptCheckFacture_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RptCheckFacture.EditValueChanging

        Try

            ' With no focused row, or no header matching the row's doe_code, nothing is checked
            ' and the change goes through.
            If IsNothing(GrvCommande.GetFocusedRowCellValue(coldOE_code)) = False Then

                Dim oDocAchat As ORDER.DOCENTETE = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_code", GrvCommande.GetFocusedRowCellValue(coldOE_code)))
                If IsNothing(oDocAchat) = False Then

                    If CBool(e.OldValue) = True Then
                        XtraMessageBox.Show("Cette commande est transférée en facture.", "Transfert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Cancel = True
                        Exit Sub
                    End If

                End If

            End If

        Catch ex As Exception
            ' An exception is only logged. `e.Cancel` stays False, so the change still goes
            ' through.
            Messaging.LogMsg(ex)
        End Try


    End Sub

    ''' <summary> 
    ''' TRANSFERT EN FACTURE 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub RptCheckFacture_CheckedChanged(sender As Object, e As EventArgs) Handles RptCheckFacture.CheckedChanged

        ' The same column has a different effect per type. On type 20 a tick transfers the order
        ' to an invoice; on type 100 it makes a credit note from the invoice. Untick events change
        ' nothing here, since `EditValueChanging` refuses to untick. If the sender is not a
        ' `CheckEdit`, `chk` is `Nothing`; the `chk.Checked` test then throws, and the catch below
        ' undoes the tick.
        Dim chk As DevExpress.XtraEditors.CheckEdit = TryCast(sender, DevExpress.XtraEditors.CheckEdit)
        Dim idpiece As Integer
        Dim msgtransfert As String = ""
        Dim facture As ORDER.DOCENTETE
        ' `DateTime.MinValue` is the marker for a cancelled date prompt. It is what the date tests
        ' below compare against.
        Dim dateDoc As DateTime = DateTime.MinValue
        Dim codeFournisseurClient As String = ""

        Try


            If IsNothing(GrvCommande.GetFocusedRowCellValue(coldOE_code)) = False Then

                idpiece = CInt(GrvCommande.GetFocusedRowCellValue(coldOE_code))

                facture = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_code", GrvCommande.GetFocusedRowCellValue(coldOE_code)))

                If IsNothing(facture) = False Then

                    'est ce que c est vraiment ce que je vais avoir en coche ? 
                    If chk.Checked Then

                        'si commande 
                        If m_typedoc = 20 Then

                            ' The message shows `doe_piece`, the document number the user knows,
                            ' while the lookup itself uses `doe_code`.
                            msgtransfert = "Etes-vous sûr de vouloir transférer la commande N° " & facture.doe_piece & " en facture ? " & vbCrLf &
                                "Vous ne pourrez plus modifier cette commande."

                            'est ce que l utilisateur trouve l idée bonne ?  
                            If XtraMessageBox.Show(msgtransfert, "Transfert", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                                'si oui 

                                'demander la date à l utilisateur :
                                dateDoc = Messaging.displayDateDoc(TypeDocument.Facture, facture)

                                'si null ou min value : c est que l user a annulé : réinitialiser à false 
                                'si rempli : on continue 
                                If IsNothing(dateDoc) = False And dateDoc <> DateTime.MinValue Then

                                    'tranfert simple mais avec un sous total 
                                    facture.recalculLigne(UnitOfWork1)
                                    ' Both recalculations run on the order itself, right before
                                    ' `TransfererDoc`. The credit note branch below calls neither.
                                    facture.calculEcheance(UnitOfWork1)

                                    'attention on traite la facture comme la commande ici 
                                    'on utilise donc le code de la commande pour le transfert 
                                    ' A failed transfer has already shown its error: what it left
                                    ' unsaved is dropped and the tick undone, as in the catch below.
                                    If Not facture.TransfererDoc(UnitOfWork1, Me, facture.doe_code,
                                                          TypeDocument.Facture,
                                                          dateDoc) Then
                                        UnitOfWork1.RollbackTransaction()
                                        ' Only the grid cell is reset on this path. Unlike the
                                        ' cancel branches, `doe_factureVente` is not set on the
                                        ' entity and nothing is committed.
                                        GrvCommande.SetFocusedRowCellValue("doe_factureVente", False)
                                    End If

                                Else
                                    'passer la valeur à false 
                                    GrvCommande.SetFocusedRowCellValue("doe_factureVente", False)
                                    ' If the date prompt was cancelled, the tick is undone in the
                                    ' grid and on the entity, and the change is committed so the
                                    ' flag does not stay True.
                                    facture.doe_factureVente = False
                                    UnitOfWork1.CommitChanges()
                                End If

                            Else

                                'passer la valeur à false 
                                GrvCommande.SetFocusedRowCellValue("doe_factureVente", False)
                                facture.doe_factureVente = False
                                ' If the confirmation was refused, the flag is undone and saved
                                ' the same way as a cancelled date.
                                UnitOfWork1.CommitChanges()

                            End If

                        End If

                        'si facture 
                        If m_typedoc = 100 Then

                            ' On invoices, a tick creates a credit note from the invoice without
                            ' recalculating its lines.
                            msgtransfert = "Etes-vous sûr de vouloir générer un avoir à partir de la facture N° " & facture.doe_piece & " ? "

                            'est ce que l utilisateur trouve l idée bonne ?  
                            If XtraMessageBox.Show(msgtransfert, "Transfert", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                                'si oui 

                                'demander la date à l utilisateur :
                                dateDoc = Messaging.displayDateDoc(TypeDocument.Avoir, facture)

                                'si null ou min value : c est que l user a annulé : réinitialiser à false 
                                'si rempli : on continue 
                                If IsNothing(dateDoc) = False And dateDoc <> DateTime.MinValue Then

                                    ' The credit note is made from the invoice's own `doe_code`. A
                                    ' failed transfer is undone the same way as a failed
                                    ' order-to-invoice transfer.
                                    If Not facture.TransfererDoc(UnitOfWork1, Me, facture.doe_code,
                                                              TypeDocument.Avoir,
                                                              dateDoc) Then
                                        UnitOfWork1.RollbackTransaction()
                                        GrvCommande.SetFocusedRowCellValue("doe_factureVente", False)
                                    End If

                                Else
                                    'passer la valeur à false 
                                    GrvCommande.SetFocusedRowCellValue("doe_factureVente", False)
                                    ' A cancelled date prompt resets and commits the flag, as on
                                    ' the order branch.
                                    facture.doe_factureVente = False
                                    UnitOfWork1.CommitChanges()
                                End If

                            Else

                                'passer la valeur à false 
                                GrvCommande.SetFocusedRowCellValue("doe_factureVente", False)
                                facture.doe_factureVente = False
                                UnitOfWork1.CommitChanges()

                            End If

                        End If

                    End If

                End If

            End If

        Catch ex As Exception
            ' Any exception is logged, pending work is rolled back and the tick is removed from
            ' the grid cell. The grid cell is reset here, but the entity's `doe_factureVente` is
            ' not.
            Messaging.LogMsg(ex)
            UnitOfWork1.RollbackTransaction()
            GrvCommande.SetFocusedRowCellValue("doe_factureVente", False)
        End Try

    End Sub

    ''' <summary>
    ''' This runs before the closure box changes. A closed document can be reopened unless it was
    ''' also transferred to an invoice. For example, doe_cloture True and doe_factureVente False:
    ''' unticking is allowed. With both True, it is refused with a message.
    ''' </summary>
    Private Sub RptChkEdit_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RptChkEdit.EditValueChanging

        Dim chk As DevExpress.XtraEditors.CheckEdit = TryCast(sender, DevExpress.XtraEditors.CheckEdit)

        Try

            If IsNothing(GrvCommande.GetFocusedRowCellValue(coldOE_code)) = False Then

                Dim idpiece As Integer = CInt(GrvCommande.GetFocusedRowCellValue(coldOE_code))

                Dim enteteFacture As ORDER.DOCENTETE = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_code", GrvCommande.GetFocusedRowCellValue(coldOE_code)))

                If IsNothing(enteteFacture) = False Then

                    'SI FACTURE  
                    If CBool(e.OldValue) = True And enteteFacture.doe_factureVente = True Then
                        ' "Clôturer" is the dialog title; the check that triggers it is on
                        ' `doe_factureVente`.
                        XtraMessageBox.Show("Cette commande est transférée en facture et ne peux être déclôturée.", "Clôturer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        e.Cancel = True
                        Exit Sub
                    End If

                End If

            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The new tick state goes straight into `doe_cloture` and is committed at once, without
    ''' waiting for the row to be updated. A document closed here no longer matches the criteria
    ''' Load sets for types 10, 20, 30 and 70.
    ''' </summary>
    Private Sub RptChkEdit_CheckedChanged(sender As Object, e As EventArgs) Handles RptChkEdit.CheckedChanged

        Dim chk As DevExpress.XtraEditors.CheckEdit = TryCast(sender, DevExpress.XtraEditors.CheckEdit)

        Try

            If IsNothing(GrvCommande.GetFocusedRowCellValue(coldOE_code)) = False Then

                Dim oCmdAchat As ORDER.DOCENTETE = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_code", GrvCommande.GetFocusedRowCellValue(coldOE_code)))

                If IsNothing(oCmdAchat) = False Then


                    ' Taking the value from `chk.Checked` means an untick that `EditValueChanging`
                    ' allowed reopens the document.
                    oCmdAchat.doe_cloture = chk.Checked
                    UnitOfWork1.CommitChanges()
                End If

            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The dossier with dos_code "1" is looked up on every click, single clicks included. Only the
    ''' purchase and sales branches use its touch-screen setting.
    ''' </summary>
    Private Sub GrvCommande_RowClick(sender As Object, e As RowClickEventArgs) Handles GrvCommande.RowClick

        Dim dos As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", "1"))

        ' Clicks on the auto-filter row are ignored, because it has no document behind it.
        If GrvCommande.FocusedRowHandle <> GridControl.AutoFilterRowHandle Then

            ' Only a double click opens the detail form.
            If e.Clicks = 2 Then

                ' `Finally` closes the wait form even if opening a form throws. There is no Catch
                ' here, so the exception then goes up to the caller.
                waitForm.ShowWait(Me, String.Empty)
                Try

                ' Only 10, 20, 70, 30, 100 and 110 open a form. Any other type falls through,
                ' so the wait form just shows and closes.
                Select Case m_typedoc

                    Case 10 'achats

                        If dos.ecranTactil(UnitOfWork1, "Achat") Then

                            ' Both detail forms are opened with the focused row's doe_code and
                            ' dot_code, as the MDI parent's child. Their Tag is "Commande "
                            ' followed by the code.
                            Dim OnewForm As XRUCommandeFicheTactileV3 = New XRUCommandeFicheTactileV3(CInt(GrvCommande.GetFocusedRowCellValue("doe_code")), CInt(GrvCommande.GetFocusedRowCellValue("dot_code")))
                            OnewForm.Tag = "Commande " & GrvCommande.GetFocusedRowCellValue("doe_code").ToString
                            OnewForm.MdiParent = Me.MdiParent
                            OnewForm.Show()

                        Else

                            Dim OnewForm As XRUCommandeFiche = New XRUCommandeFiche(CInt(GrvCommande.GetFocusedRowCellValue("doe_code")), CInt(GrvCommande.GetFocusedRowCellValue("dot_code")))
                            OnewForm.Tag = "Commande " & GrvCommande.GetFocusedRowCellValue("doe_code").ToString
                            OnewForm.MdiParent = Me.MdiParent
                            OnewForm.Show()

                        End If

                    ' Supply transfers (70) and quotes (30) follow the "Vente" touch-screen
                    ' setting, not one of their own.
                    Case 20, 70, 30 'ventes, appros, devis

                        ' The touch-screen form is used for these three types when the dossier's
                        ' "Vente" setting says so.
                        If dos.ecranTactil(UnitOfWork1, "Vente") Then

                            Dim OnewForm As XRUCommandeFicheTactileV3 = New XRUCommandeFicheTactileV3(CInt(GrvCommande.GetFocusedRowCellValue("doe_code")), CInt(GrvCommande.GetFocusedRowCellValue("dot_code")))
                            OnewForm.Tag = "Commande " & GrvCommande.GetFocusedRowCellValue("doe_code").ToString
                            OnewForm.MdiParent = Me.MdiParent
                            OnewForm.Show()

                        Else

                            Dim OnewForm As XRUCommandeFiche = New XRUCommandeFiche(CInt(GrvCommande.GetFocusedRowCellValue("doe_code")), CInt(GrvCommande.GetFocusedRowCellValue("dot_code")))
                            OnewForm.Tag = "Commande " & GrvCommande.GetFocusedRowCellValue("doe_code").ToString
                            OnewForm.MdiParent = Me.MdiParent
                            OnewForm.Show()

                        End If

                    Case 100 'facture

                        ' Invoices always open in the standard form, whatever the touch-screen
                        ' setting.
                        Dim OnewForm As XRUCommandeFiche = New XRUCommandeFiche(CInt(GrvCommande.GetFocusedRowCellValue("doe_code")), CInt(GrvCommande.GetFocusedRowCellValue("dot_code")))
                        OnewForm.Tag = "Facture " & GrvCommande.GetFocusedRowCellValue("doe_code").ToString
                        OnewForm.MdiParent = Me.MdiParent
                        OnewForm.Show()

                    Case 110 'avoir

                        ' Credit notes also open in the standard form; only the Tag prefix, "Avoir
                        ' ", differs from invoices.
                        Dim OnewForm As XRUCommandeFiche = New XRUCommandeFiche(CInt(GrvCommande.GetFocusedRowCellValue("doe_code")), CInt(GrvCommande.GetFocusedRowCellValue("dot_code")))
                        OnewForm.Tag = "Avoir " & GrvCommande.GetFocusedRowCellValue("doe_code").ToString
                        OnewForm.MdiParent = Me.MdiParent
                        OnewForm.Show()

                End Select

                Finally
                    waitForm.CloseWait(Me)
                End Try
            End If

        End If

    End Sub
    ''' <summary>
    ''' When a column filter changes, the print list is rebuilt from the rows the grid now shows.
    ''' For example, a filter leaving 3 rows gives a list of 3 codes. If no row is left, the list is
    ''' emptied, but `m_ListeCodePiece` is not reassigned.
    ''' </summary>
    Private Sub GrvCommande_ColumnFilterChanged(sender As Object, e As EventArgs) Handles GrvCommande.ColumnFilterChanged

        ListePiece.Clear()
        For i As Integer = 0 To GrvCommande.RowCount - 1
            ' `codePiece` is a field, not a local. `CInt` throws on a row without a doe_code, and
            ' this handler catches nothing.
            codePiece = CInt(GrvCommande.GetRowCellValue(i, "doe_code"))
            ListePiece.Add(codePiece)
        Next
        If ListePiece.Count > 0 Then
            ' Both the print parameterizer and the label parameterizer get the same list.
            objParameteurEdition.m_ListeCodePiece = ListePiece
            objParameteurEtiquette.m_ListeCodePiece = ListePiece
        End If

    End Sub
    Private Sub GrvCommande_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GrvCommande.SelectionChanged
        ' A selection change refills the code list through `getListePiece`; a filter change
        ' rebuilds it in `ColumnFilterChanged`.
        getListePiece()
    End Sub

    Private Sub GrvCommande_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvCommande.RowUpdated
        Try
            ' Edits made directly in grid cells are saved as soon as the row is updated. A failed
            ' commit is only logged, and the changes stay pending in `UnitOfWork1`.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub


End Class
