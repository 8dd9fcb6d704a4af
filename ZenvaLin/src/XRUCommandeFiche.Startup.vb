' Prepares a document entry form for orders, invoices, credit notes and quotes when it opens, and
' supplies tooltips for its line grid and comment boxes. The Load handler styles the ribbon, grid
' and layout, then uses the company settings in oDossier and the document type m_typedoc to choose
' visible columns, price editability and the article lookup's columns and display text. It then
' either creates a new document through the binding context of XpCollCommande, filling default
' dates, seller, site and automatic number, or loads the existing one matching m_code and binds
' its lines, delivery addresses and schedule. Both paths leave the current document in ocom, which
' the rest of the handler reads. Any exception is logged and the form closes.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core
Partial Public Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once at opening. Styling comes first, then the setting-dependent columns, then the new
    ''' or existing document path, then the read-only state, which depends on ocom being set by one
    ''' of those paths.
    ''' </summary>
    Private Sub XRUCommandeFiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
            Ralnono.skin.GridView.GridNoFilter(GrvLigne, UnitOfWork1)
            GrvLigne.OptionsView.ShowFooter = True

            Ralnono.skin.GridView.InitImgEmbeddedNavigator(GrvLigne)
            Ralnono.skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)
            ' With CausesValidation off, these ribbon commands still run while an editor holds an
            ' invalid value, so a pending field error does not block validating, closing, printing
            ' or the schedule.
            BarBtnValider.CausesValidation = False
            BarBtnValidDef.CausesValidation = False
            BarBtnFermer.CausesValidation = False
            BarBtnTransfert.CausesValidation = False
            BarBtnEcheancier.CausesValidation = False


            BarSubImprimer.CausesValidation = False
            BarSubTicket.CausesValidation = False

            config()

            ' All setting-dependent grid and lookup changes are skipped when oDossier is Nothing,
            ' leaving designer defaults in place.
            If IsNothing(oDossier) = False Then
                ' On orders the atd_code column is always hidden; on other types it shows only
                ' when soc_optGestionDeclinaison is set.
                If m_typedoc = DOCWKF.Commande Then
                    colatd_code.Visible = False
                Else

                    If oDossier.soc_optGestionDeclinaison = False Then
                        colatd_code.Visible = False
                    End If
                End If


                ' m_gestionPoidsCalculMontant is only ever switched on here, never reset to False.
                If oDossier.dos_poidsCalculeMontant = True Then
                    m_gestionPoidsCalculMontant = True
                End If
                ' The weight quantity column follows m_gestionPoid, which this handler does not
                ' change.
                If m_gestionPoid = True Then
                    coldol_qtepoids.Visible = True
                Else
                    coldol_qtepoids.Visible = False
                End If


                If oDossier.soc_afficheSite = True Then
                    LayoutCtrlSite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Else
                    LayoutCtrlSite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If

                ' The four options are set together, so the price column is either fully editable
                ' and reachable by Tab, or read-only and skipped by both clicks and Tab.
                If oDossier.soc_modifPrixVente = True Then
                    coldol_prixHT.OptionsColumn.AllowEdit = True
                    coldol_prixHT.OptionsColumn.AllowFocus = True
                    coldol_prixHT.OptionsColumn.ReadOnly = False
                    coldol_prixHT.OptionsColumn.TabStop = True
                Else
                    coldol_prixHT.OptionsColumn.AllowEdit = False
                    coldol_prixHT.OptionsColumn.AllowFocus = False
                    coldol_prixHT.OptionsColumn.ReadOnly = True
                    coldol_prixHT.OptionsColumn.TabStop = False
                End If


                ' One numeric editor is shared by the quantity and portion columns. Its mask is
                ' "n" followed by soc_nbreDecimal, so a setting of 3 gives "n3" and 2.5 shows as
                ' 2.500; UseMaskAsDisplayFormat applies the same format to cells that are not
                ' being edited.
                Dim rptTxt As New RepositoryItemTextEdit
                rptTxt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric

                rptTxt.Mask.UseMaskAsDisplayFormat = True
                rptTxt.Mask.EditMask = "n" & oDossier.soc_nbreDecimal

                GrdCtlLigne.RepositoryItems.Add(rptTxt)

                coldol_quantite.ColumnEdit = rptTxt


                coldol_qtePortion.ColumnEdit = rptTxt

                Dim Crit As CriteriaOperator = Nothing
                Dim XpVwArt As XPView
                ' The article lookup reads an XPView limited to articles whose art_isSupp is
                ' False. CodeLib is computed as code, " - ", label, and serves as display text
                ' when filtering by code.
                XpVwArt = New XPView(UnitOfWork1, GetType(ORDER.ARTICLE))
                XpVwArt.AddProperty("code", "art_code", False, True, DevExpress.Xpo.SortDirection.None)
                XpVwArt.AddProperty("libelle", "art_libelle", False, True, DevExpress.Xpo.SortDirection.Ascending)
                XpVwArt.AddProperty("prix", "art_prixVente", False, True, DevExpress.Xpo.SortDirection.Ascending)
                XpVwArt.AddProperty("CodeLib", "art_code + ' - ' + art_libelle", False, True, DevExpress.Xpo.SortDirection.Ascending)
                XpVwArt.Criteria = New BinaryOperator("art_isSupp", False)


                RptGridLkUpArt.DataSource = XpVwArt

                If oDossier.soc_filtreparCodeArt = True Then
                    RptGridLkUpArt.DisplayMember = "CodeLib"
                Else
                    RptGridLkUpArt.DisplayMember = "libelle"
                End If

                ' Whatever text is displayed, the value written into the line is always the
                ' article code.
                RptGridLkUpArt.ValueMember = "code"

                RptGridLkUpArt.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard

                ' StartsWith filtering with a typeable text box lets the user type the start of
                ' the display text: the code prefix when CodeLib is displayed, otherwise the label
                ' prefix.
                RptGridLkUpArt.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
                ' Automatic columns are off so the popup shows only the columns added below, with
                ' widths in a 20/80/10 ratio when the code column is present.
                RptGridLkUpArt.View.OptionsBehavior.AutoPopulateColumns = False
                Dim colcode As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                Dim collib As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                Dim colPrix As DevExpress.XtraGrid.Columns.GridColumn = Nothing
                If oDossier.soc_filtreparCodeArt = True Then
                    colcode = RptGridLkUpArt.View.Columns.AddField("code")
                    collib = RptGridLkUpArt.View.Columns.AddField("libelle")
                    colPrix = RptGridLkUpArt.View.Columns.AddField("prix")
                    colcode.VisibleIndex = 0
                    colcode.Caption = "Code"
                    colcode.Width = 20
                    collib.VisibleIndex = 1
                    collib.Caption = "Libelle"
                    collib.Width = 80
                    colPrix.VisibleIndex = 2
                    colPrix.Caption = "Prix"
                    colPrix.Width = 10
                Else
                    collib = RptGridLkUpArt.View.Columns.AddField("libelle")
                    colPrix = RptGridLkUpArt.View.Columns.AddField("prix")
                    collib.VisibleIndex = 0
                    collib.Caption = "Libelle"
                    collib.Width = 80
                    colPrix.VisibleIndex = 1
                    colPrix.Caption = "Prix"
                    colPrix.Width = 10
                End If

                ' These extra buttons are only made visible here, for invoices with soc_optArtSite
                ' and orders with soc_optExportCdeFourn; otherwise they keep their designer
                ' visibility.
                If oDossier.soc_optArtSite = True Then
                    If m_typedoc = DOCWKF.Facture Then
                        BarBtnAjoutAllArt.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    End If

                End If
                If oDossier.soc_optExportCdeFourn = True Then
                    If m_typedoc = DOCWKF.Commande Then
                        BarBtnAjoutArtFourn.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        RibbonGpeExport.Visible = True
                    End If
                End If
                RptGridLkUpArt.ImmediatePopup = True

            End If

            'Remplir la combobox des vendeurs
            CmbVendeur.Properties.Items.Clear()

            ' The seller combo lists the Vendeur value of each user flagged estVendeur; with no
            ' such user it stays empty.
            XpVwUser.Criteria = New OperandProperty("estVendeur") = True

            If XpVwUser.Count > 0 Then
                For i = 0 To XpVwUser.Count() - 1
                    CmbVendeur.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ComboBoxItem(XpVwUser(i).Item("Vendeur")))
                Next
            End If

            ' New document path: AddNew on the binding context adds an object to XpCollCommande
            ' and makes it current, so ocom is the new document.
            If m_new = True Then

                Me.BindingContext(XpCollCommande).AddNew()

                ocom = Me.BindingContext(XpCollCommande).Current
                ' Delivery defaults to tomorrow. The delivery time is stored on a fixed day at
                ' noon, so only its time part carries meaning.
                ocom.doe_datelivraison = Now.Date.AddDays(1)
                Me.doe_datelivraisonDateEdit.EditValue = ocom.doe_datelivraison
                ocom.doe_heurelivraison = DateSerial(2000, 1, 1).AddHours(12)
                Me.TimeHeureLivraison.EditValue = ocom.doe_heurelivraison
                ocom.doe_date = Now.Date
                Me.doe_dateDateEdit.EditValue = ocom.doe_date
                ocom.dot_code = m_typedoc
                ''Verifier la presense d'un code vendeur

                Dim ouser As UTILISATEUR = UnitOfWork1.FindObject(Of UTILISATEUR)(New OperandProperty("CodeUtilisateur") = GlobCodeUtilisateur)


                ' The current user, found by GlobCodeUtilisateur, becomes the default seller as
                ' "Nom Prenom"; if no user matches, seller and doe_PreneurCde stay unset.
                If IsNothing(ouser) = False Then

                    CmbVendeur.Text = ouser.Nom & " " & ouser.Prenom
                    ocom.doe_PreneurCde = ouser.Nom & " " & ouser.Prenom
                End If

                '' Definir le site par defaut
                If oDossier.soc_afficheSite = True Then
                    ' The default site is set before numbering because NumAutoDoc receives the
                    ' document's site, or Nothing when none is set.
                    initSite()
                End If

                Dim oSite As SITE = Nothing

                If IsNothing(ocom.doe_site) = False Then
                    oSite = ocom.doe_site
                End If
                ' The generated number is kept in m_numAuto as well as written to doe_piece.
                Dim numauto As String = Ralnono.Core.Process.NumAutoDoc(UnitOfWork1, oDossier, m_typedoc, oSite)
                m_numAuto = numauto
                ocom.doe_piece = numauto
                ocom.doe_nbEtiquette = oDossier.soc_nbEtiquette
                ''Connexion au controlleur 
                objParameteurEdition.m_codePiece = ocom.doe_code
                objParameteurTicket.m_codePiece = ocom.doe_code

            Else
                ' Existing document path: the collection is narrowed to the one document with code
                ' m_code, which becomes ocom; its number and contact fields are locked.
                XpCollCommande.Criteria = New OperandProperty("doe_code") = m_code
                SplAjoutArticle.Enabled = True
                TxtTel.ReadOnly = True
                TxtEmail.ReadOnly = True
                TxtPortable.ReadOnly = True
                doe_pieceTextEdit.Enabled = False
                doe_pieceTextEdit.ReadOnly = True

                ocom = Me.BindingContext(XpCollCommande).Current

                If m_typedoc = DOCWKF.Commande Then
                    Dim numresult As Integer = 0
                    Dim chainesearch As String = ""
                    Dim newChaineCom As String = ""
                    If oDossier.soc_optExportCdeFourn = True Then


                        ' The marker is found with InStr, which is 1-based, hence numresult - 1
                        ' for Substring. Everything from the marker to the end is replaced by the
                        ' marker plus the send count. For example, with "abc " before the marker
                        ' and doe_nbreDenvoi at 2, InStr returns 5, Substring(4) takes the marker
                        ' and its old count, and the text ends with "(2)". The change is committed
                        ' at once.
                        If ocom.doe_envoiFournisseur = True Then
                            numresult = InStr(ocom.doe_commentaireInterne, "Commande envoyée au founisseur.")

                            If numresult > 0 Then

                                chainesearch = ocom.doe_commentaireInterne.Substring(numresult - 1)
                                newChaineCom = "Commande envoyée au founisseur." & "(" & ocom.doe_nbreDenvoi & ")"
                                ocom.doe_commentaireInterne = ocom.doe_commentaireInterne.Replace(chainesearch, newChaineCom)
                                doe_commentaireInterneMemoEdit.Text = ocom.doe_commentaireInterne
                                UnitOfWork1.CommitChanges()
                            End If
                        End If


                    End If

                End If
                ValidCommande()

                ActualiseClient()
                ' The title prefix follows the type; Case Else covers quotes and every other type,
                ' so an acompte invoice is titled "Devis".
                Select Case m_typedoc
                    Case DOCWKF.Commande, DOCWKF.CommandeActe
                        Me.Text = "Commande " & ocom.doe_piece & "- " & ocom.doe_tiers.cli_facintitule
                    Case DOCWKF.Facture
                        Me.Text = "Facture " & ocom.doe_piece & "- " & ocom.doe_tiers.cli_facintitule
                    Case DOCWKF.Avoir
                        Me.Text = "Avoir " & ocom.doe_piece & "- " & ocom.doe_tiers.cli_facintitule
                    Case Else
                        Me.Text = "Devis " & ocom.doe_piece & "- " & ocom.doe_tiers.cli_facintitule
                End Select

                ' Only lines with dol_imprimer set are bound, so lines not flagged for printing do
                ' not appear in the grid.
                ocom.DOCLIGNEs.Criteria = New OperandProperty("dol_imprimer") = True
                GrdCtlLigne.DataSource = ocom.DOCLIGNEs
                ' Delivery addresses are limited to the document's customer; when there are none,
                ' the lookup's empty text shows the billing address instead.
                XpVwLiv.Criteria = New OperandProperty("cli_code!Key") = ocom.doe_tiers.cli_code

                If XpVwLiv.Count = 0 Then
                    LkpLivraison.Properties.NullText = ocom.doe_tiers.cli_facadresse1 & " - " & ocom.doe_tiers.cli_faccodepostal & " " & ocom.doe_tiers.cli_facville
                End If
                objParameteurEdition.m_codePiece = ocom.doe_code
                objParameteurTicket.m_codePiece = ocom.doe_code

                ' In billing mode, a schedule is created when the document has none, and final
                ' validation stays available only while the document is not yet validated.
                If globModeFacturation = True Then
                    If ocom.DOCECHEANCIERs.Count = 0 Then
                        ocom.creerEcheancier(UnitOfWork1)
                    End If


                    If ocom.doe_estDocValide = True Then
                        BarBtnValidDef.Enabled = False
                    Else
                        BarBtnValidDef.Enabled = True
                    End If

                End If

                ' Invoice and credit note dates are locked once the document exists.
                If m_typedoc = DOCWKF.Facture Or m_typedoc = DOCWKF.Avoir Then
                    doe_dateDateEdit.Enabled = False
                End If
            End If

            ' BeginInit and EndInit group these column changes so the grid relayouts once; on
            ' supplier-export orders, packing and carton totals replace the weight and article
            ' type columns at positions 5 and 6.
            If oDossier.soc_optExportCdeFourn = True Then
                If m_typedoc = DOCWKF.Commande Then

                    GrvLigne.BeginInit()
                    coldol_equivalentPoidsUnitaire.Visible = False
                    GrdTypeARticle.Visible = False
                    coldol_pcb.Visible = True
                    coldol_pcb.VisibleIndex = 5
                    coldol_totalColis.Visible = True
                    coldol_totalColis.VisibleIndex = 6
                    GrvLigne.EndInit()
                End If
            End If

            ' With margin calculation on, portion, per-carton, quantity and weight-equivalent
            ' columns are placed at positions 4 to 7 on invoices, credit notes, acompte invoices
            ' and CommandeActe.
            If oDossier.soc_activeCalculMarge = True Then
                Select Case m_typedoc
                    Case DOCWKF.FactureAcompte, DOCWKF.Facture, DOCWKF.Avoir, DOCWKF.CommandeActe
                        GrvLigne.BeginInit()
                        coldol_qtePortion.Visible = True
                        coldol_qtePortion.VisibleIndex = 4

                        coldol_parCbPortion.Visible = True
                        coldol_parCbPortion.VisibleIndex = 5
                        coldol_quantite.Visible = True
                        coldol_quantite.VisibleIndex = 6
                        coldol_equivalentPoidsUnitaire.Visible = True
                        coldol_equivalentPoidsUnitaire.VisibleIndex = 7
                        GrvLigne.EndInit()

                End Select

            End If


            ' A validated document opens with its groups disabled, its grid read-only, its action
            ' group off and its ticket menu hidden; otherwise the editable state is restored.
            If ocom.doe_estDocValide = True Then
                GroupInfo.Enabled = False
                GroupClient.Enabled = False
                GroupCommentaire.Enabled = False
                GroupRechArt.Enabled = False
                Ralnono.skin.GridView.GridNoFilterReadonly(GrvLigne, UnitOfWork1)
                RibbonGrpAction.Enabled = False

                BarSubTicket.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                GroupInfo.Enabled = True
                GroupClient.Enabled = True
                GroupCommentaire.Enabled = True
                GroupRechArt.Enabled = True
                GrdCtlLigne.Enabled = True
                RibbonGrpAction.Enabled = True
                RibbonGrpImpression.Enabled = True

            End If


            ' Cleared only after loading succeeds; on an exception it keeps its value while the
            ' form closes.
            m_formIsLoading = False


        Catch ex As Exception
            ' Any loading failure is logged and the form is closed rather than left partly
            ' initialised.
            LogMsg(ex)
            Me.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Supplies tooltips: an allergen list for grid rows whose allergen cell is checked, and the
    ''' full text of the two comment memos.
    ''' </summary>
    Private Sub ToolTipController1_GetActiveObjectInfo(sender As Object, e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        Dim view As GridView = TryCast(GrdCtlLigne.FocusedView, GridView)
        Dim pos As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
        Dim id As String
        Dim info As String = ""
        Dim CodeArt As String = ""
        Dim oArt As ORDER.ARTICLE

        Dim CollAllergene As New XPCollection(Of ORDER.ARTICLE_ALLERGENE)(UnitOfWork1)
        Dim sAllergene As String = "Liste des allergènes : " & vbCrLf
        Dim position As Point
        Try


            ' A tooltip already supplied by another source is kept.
            If Not e.Info Is Nothing Then
                Return
            End If


            If e.SelectedControl Is GrdCtlLigne Then

                If pos.InRowCell Then

                    ' The allergen cell is checked by comparing its display text with "Checked";
                    ' the article is then looked up by the row's code.
                    info = view.GetRowCellDisplayText(pos.RowHandle, allergene)
                    If info = "Checked" Then
                        CodeArt = view.GetRowCellValue(pos.RowHandle, colart_code).ToString
                        oArt = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", CodeArt))
                        If IsNothing(oArt) = False Then
                            If oArt.art_estAllergene = True Then
                                ' Allergen links are filtered on the article key; the tooltip
                                ' appears only when at least one link exists.
                                CollAllergene.Criteria = New OperandProperty("art_code!Key") = CodeArt
                                If CollAllergene.Count > 0 Then
                                    For Each ite In CollAllergene
                                        sAllergene &= " -> " & ite.ale_code.ale_nom & vbCrLf
                                    Next
                                    ' The id combines row handle and column, so moving to another
                                    ' cell produces a new tooltip instead of reusing the previous
                                    ' one.
                                    id = pos.RowHandle.ToString & " - " & pos.Column.ToString

                                    e.Info = New DevExpress.Utils.ToolTipControlInfo(id, sAllergene)
                                End If


                            End If
                        End If
                    End If
                End If
            Else

                ' For memo controls, the mouse position is shifted by the inner text box offset so
                ' the tooltip is placed relative to the text area.
                Dim memoEdit As DevExpress.XtraEditors.MemoEdit = TryCast(e.SelectedControl, DevExpress.XtraEditors.MemoEdit)
                If memoEdit Is Nothing Then
                    Return
                Else
                    position = e.ControlMousePosition
                    position.Offset(-memoEdit.MaskBox.Location.X, -memoEdit.MaskBox.Location.Y)
                    If memoEdit.Name = doe_commentaireTextEdit.Name Then
                        e.Info = New DevExpress.Utils.ToolTipControlInfo(position, doe_commentaireTextEdit.Text)

                    End If
                    If memoEdit.Name = doe_commentaireInterneMemoEdit.Name Then
                        e.Info = New DevExpress.Utils.ToolTipControlInfo(position, doe_commentaireInterneMemoEdit.Text)


                    End If

                End If
            End If

        Catch ex As Exception
            LogMsg(ex)
        Finally
            ' Runs on every exit from the Try, including the early Returns, so the allergen
            ' collection is always disposed.
            CollAllergene.Dispose()
        End Try

    End Sub

End Class
