''' <summary>
''' A dialog for editing one composite document line. It lists that line's component lines in a grid
''' and lets the user change the composite's quantity, sale price, comment, portion count and pack
''' size. The constructor scopes the grid collections to the composite's dol_code and records flags
''' that Load uses to show or hide columns. Each finished grid edit is committed right away through
''' UnitOfWork1, which can regenerate nested composites or recompute the sale price. Quantity and
''' portion count are linked through the pack size (portions = quantity × pack size), but only after
''' m_formIsLoading goes false at the end of Load. valider copies the editor values into the public
''' m_new fields.
''' </summary>
Public Class XRUMenuChoix
    Public m_suppArticleCompose As Boolean = False
    ''' <summary>
    ''' Assigned in valider from the bar editors; until then they keep their declared defaults.
    ''' </summary>
    Public m_newQte As Decimal
    Public m_newPrixVente As Decimal
    Public m_newComm As String
    Public m_newNbportion As Decimal = 0
    Public m_newPcb As Decimal = 0
    ''' <summary>
    ''' The composite line being edited; its dol_code scopes every component query and filter in
    ''' this form.
    ''' </summary>
    Dim m_oligneCompose As ORDER.DOCLIGNE
    Dim m_dossier As ORDER.DOSSIER
    ''' <summary>
    ''' Stays true until the end of Load so that the initial assignments to BarQte and BarNbPortion
    ''' do not trigger portion recalculation or the recalculation prompt.
    ''' </summary>
    Dim m_formIsLoading As Boolean = True
    ''' <summary>
    ''' Set in the constructor when any component's article has type POIDS; Load uses it to show the
    ''' weight column.
    ''' </summary>
    Dim m_contientComposantPoids As Boolean = False
    ''' <summary>
    ''' Set from IsNomenclatureModifiePV; it enables the price recalculation in RecalculPrixVente
    ''' and shows the article price column.
    ''' </summary>
    Dim m_modifPrixVente As Boolean = False

    Public Sub New(ByVal oligneCompose As ORDER.DOCLIGNE)
        Try
            ' Cet appel est requis par le concepteur.
            InitializeComponent()
            m_oligneCompose = oligneCompose

            ' filtre sur ligne
            XpCollLigne.Criteria = New DevExpress.Data.Filtering.BinaryOperator("dol_codeligne_compose", m_oligneCompose.dol_code)

            ' filtre sur article
            Dim lstarticle As System.Collections.ArrayList = New ArrayList
            ' Enumerating XpCollLigne after setting its Criteria loads only this composite's
            ' component lines, and their article codes then restrict XpCollArt to the articles
            ' actually used.
            For Each loDocLigne As ORDER.DOCLIGNE In XpCollLigne
                ' Component lines without an article add no code and cannot raise the weight flag.
                If Not IsNothing(loDocLigne.art_code) Then
                    lstarticle.Add(loDocLigne.art_code.art_code)
                    If loDocLigne.art_code.art_type = "POIDS" Then
                        m_contientComposantPoids = True
                    End If
                End If
            Next
            XpCollArt.Criteria = New DevExpress.Data.Filtering.InOperator("art_code", lstarticle)

            ' The dossier matched here (dos_code of at least 1) supplies the decimal count,
            ' price-edit permission and margin-calculation switch used throughout the form, and is
            ' passed to GenereCompose.
            m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

            ' Sizes the form to 90 percent of the screen.
            Ralnono.skin.myForm.SizePercentageScreen(Me, 90)

            If m_oligneCompose.IsNomenclatureModifiePV(UnitOfWork1) Then
                m_modifPrixVente = True
            End If
        Catch ex As Exception
            ' Construction errors are only logged, so the form still opens with whatever state was
            ' set before the failure.
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' chargement du form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub XRUMenuChoix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvLigne, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlLigne)
        ' Hides the new-item row, so no component line can be added from the grid.
        GrvLigne.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        Me.Text = m_oligneCompose.dol_designation
        ' These assignments run while m_formIsLoading is still true, so the EditValueChanged
        ' handlers ignore them.
        BarQte.EditValue = m_oligneCompose.dol_quantite
        BarCommentaire.EditValue = m_oligneCompose.dol_commentaire

        ' The mask is built from the dossier's decimal count, for example soc_nbreDecimal = 3
        ' gives "n3", a numeric mask with three decimals.
        CType(BarQte.Edit, DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit).Mask.EditMask = "n" & m_dossier.soc_nbreDecimal


        ' prix de vente
        BarPrixVente.EditValue = m_oligneCompose.dol_prixHT
        ' The price editor can be edited only when the dossier allows sale-price changes, but
        ' RecalculPrixVente can still write to it.
        BarPrixVente.Enabled = m_dossier.soc_modifPrixVente

        RptTextQte.Mask.EditMask = "n" & m_dossier.soc_nbreDecimal
        RptCalcEdit3.Mask.EditMask = "n" & m_dossier.soc_nbreDecimal

        ' The portion and pack-size editors are set up only when margin calculation is active;
        ' otherwise their visibility stays as designed.
        If m_dossier.soc_activeCalculMarge Then
            If Not IsNothing(m_oligneCompose) AndAlso
               Not IsNothing(m_oligneCompose.art_code) AndAlso
               Not IsNothing(m_oligneCompose.art_code.art_unite) Then
                ' Uses the type of the article's unit article. For COMPOSE, the pack size comes
                ' from art_NbPortion and the portion count from the line's dol_qtePortion;
                ' otherwise both editors are hidden.
                If m_oligneCompose.art_code.art_unite.art_type = "COMPOSE" Then
                    BarPCB.EditValue = m_oligneCompose.art_code.art_NbPortion
                    BarNbPortion.EditValue = m_oligneCompose.dol_qtePortion
                    BarNbPortion.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    BarPCB.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Else
                    BarNbPortion.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarPCB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If
            End If
        End If
        CType(BarNbPortion.Edit, DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit).Mask.EditMask = "n" & m_dossier.soc_nbreDecimal
        CType(BarPCB.Edit, DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit).Mask.EditMask = "n" & m_dossier.soc_nbreDecimal

        coldol_qtepoids.Visible = m_contientComposantPoids
        colArtPRixVente.Visible = m_modifPrixVente

        GrvLigne.ExpandAllGroups()
        ' From this point on, the quantity and portion change handlers react to edits.
        m_formIsLoading = False
    End Sub

    ''' <summary>
    ''' changement de style sur la grille
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GrvLigne_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GrvLigne.RowStyle
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Negative row handles are group or special rows, which have no data cells to read colors
        ' from.
        If e.RowHandle >= 0 Then
            If Not IsNothing(view.GetRowCellValue(e.RowHandle, colCouleur)) Then
                Dim color As Integer = CInt(view.GetRowCellValue(e.RowHandle, colCouleur))
                ' The stored integer is read as 32-bit ARGB, for example &HFFFF0000 gives opaque
                ' red; a value whose top byte is zero gives a fully transparent color.
                e.Appearance.BackColor = System.Drawing.Color.FromArgb(color)
            End If
            If Not IsNothing(view.GetRowCellValue(e.RowHandle, colcouleurPolice)) Then
                Dim color As Integer = CInt(view.GetRowCellValue(e.RowHandle, colcouleurPolice))
                e.Appearance.ForeColor = System.Drawing.Color.FromArgb(color)
            End If
        End If
    End Sub

    ''' <summary>
    ''' sauvegarde de la ligne quand elle est  enregistrée dans la grille
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GrvLigne_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvLigne.RowUpdated
        Try
            ' Each finished row edit is saved immediately. The composite's sale price is then
            ' recomputed so that BarPrixVente reflects the new component values.
            UnitOfWork1.CommitChanges()

            RecalculPrixVente()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvLigne_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrvLigne.MouseWheel
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Turns the wheel into horizontal scrolling: one notch (a delta of 120) shifts the view
        ' 120 pixels, and scrolling down (negative delta) moves it left.
        view.LeftCoord += e.Delta
    End Sub

    Private Sub GrvLigne_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvLigne.CellValueChanged
        Try
            If e.Column.Name = coldol_qtepoids.Name Then
                ' Entering a weight on a line whose quantity is 0 sets the quantity to 1, so the
                ' weighed line is not left at zero.
                If GrvLigne.GetFocusedRowCellValue(coldol_quantite) = 0 Then
                    GrvLigne.SetFocusedRowCellValue(coldol_quantite, 1)
                End If
            End If
            If e.Column.Name = coldol_quantite.Name Then
                ' When the edited component is itself a composite, it is reloaded by dol_code and
                ' GenereCompose regenerates its own sub-lines for the new quantity.
                If GrvLigne.GetFocusedRowCellValue("art_code.art_type") = "COMPOSE" Then
                    Dim loDocLigneCompose As ORDER.DOCLIGNE = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(New DevExpress.Data.Filtering.BinaryOperator("dol_code", GrvLigne.GetFocusedRowCellValue("dol_code")))
                    If Not IsNothing(loDocLigneCompose) Then
                        ORDER.DOCLIGNE.GenereCompose(UnitOfWork1, m_dossier, loDocLigneCompose, True)
                    End If
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' controle la quantité et retourne les informations supplémentaires
    ''' </summary>
    ''' <returns></returns>
    Public Function controlQte() As String
        ' Returns an empty string when every controlled step matches the quantity, and also when
        ' an error occurs.
        Dim ret As String = ""
        Dim sqte As Decimal = 0
        Dim Crit As DevExpress.Data.Filtering.BinaryOperator = Nothing
        Dim Crit2 As DevExpress.Data.Filtering.BinaryOperator = Nothing

        Dim viewRecap As DevExpress.Xpo.XPView = New DevExpress.Xpo.XPView(UnitOfWork1, GetType(ORDER.DOCLIGNE))
        Dim recapEtapes As String = ""
        Try

            ' A non-grouped SUM aggregate, so the view yields a single row holding the total of
            ' dol_quantite for the current criteria.
            viewRecap.AddProperty("Somme", "SUM(dol_quantite)", False, True, DevExpress.Xpo.SortDirection.None)
            Crit2 = New DevExpress.Data.Filtering.BinaryOperator("dol_codeligne_compose", m_oligneCompose.dol_code)

            If XpCollEtape.Count > 0 Then
                For Each oetape As ORDER.ARTICLE_ETAPE In XpCollEtape
                    ' Only steps flagged arte_controleQte are checked. Each step's component
                    ' quantities are summed and compared with BarQte. For example, with BarQte at
                    ' 10 and components summing to 8, the text gains " -> step : quantité de
                    ' 8.00".
                    If oetape.arte_controleQte Then
                        Crit = New DevExpress.Data.Filtering.BinaryOperator("dol_etapeComposant", oetape.arte_code)
                        viewRecap.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(Crit2, Crit)
                        If viewRecap.Count > 0 Then
                            ' A step with no matching components gives a null sum and is skipped
                            ' rather than reported.
                            If Not IsNothing(viewRecap(0)("Somme")) Then
                                If CDec(viewRecap(0)("Somme")) <> CDec(BarQte.EditValue) Then
                                    recapEtapes = recapEtapes & " -> " & oetape.arte_etape & " : quantité de " & (CDec(viewRecap(0)("Somme"))).ToString("n2") & vbCrLf
                                End If
                            End If
                        End If
                    End If
                Next
            End If

            ret = recapEtapes
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            ret = ""
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' ajout du composant
    ''' </summary>
    Public Sub valider()
        Dim quesMsg As String = ""

        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            ' Pending grid edits are committed before anything is read, so controlQte sums the
            ' saved quantities.
            UnitOfWork1.CommitChanges()
            m_newQte = BarQte.EditValue
            m_newPrixVente = BarPrixVente.EditValue
            If Not IsNothing(BarCommentaire.EditValue) Then
                m_newComm = BarCommentaire.EditValue.ToString
            Else
                m_newComm = ""
            End If

            ' An empty editor value converts to 0 here.
            m_newNbportion = BarNbPortion.EditValue
            m_newPcb = BarPCB.EditValue

            quesMsg = controlQte()
            ' A quantity mismatch only shows a warning and leaves the form open for correction.
            If Not String.IsNullOrEmpty(quesMsg) Then
                quesMsg = "Veuillez verifier les quantités suivantes,elles sont différentes de la quantité du composé : " & m_oligneCompose.dol_designation & " de quantité " & m_newQte.ToString("n0") & " : " & vbCrLf & quesMsg
                ' The wait form is closed before any message box so it cannot cover the question.
                Ralnono.Core.waitForm.CloseWait(Me)
                DevExpress.XtraEditors.XtraMessageBox.Show(quesMsg, "Valider", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Ralnono.Core.waitForm.CloseWait(Me)
                ' A zero quantity needs explicit confirmation; answering No keeps the form open.
                If m_newQte = 0 Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Attention : la quantité saisie est égal à zéro. Voulez-vous continuer ?", "Alerte", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Me.Close()
                    End If
                Else
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' test si le prix de vente doit être recalculé.
    ''' Si oui, recalcule le prix par rapport aux composants et quantité
    ''' </summary>
    ''' <returns></returns>
    Public Function RecalculPrixVente() As Boolean
        Dim rtn As Boolean
        Try
            ' Runs only when the nomenclature's sale price is modifiable. The result is written
            ' into BarPrixVente, not saved directly.
            If m_modifPrixVente Then
                ' si le composé est vierge, obligation de mettre une qté >= 1 pour avoir une saisie du prix de vente 
                ' et aussi pour calculer le prix en fonction de la qté
                If m_oligneCompose.dol_codeligne_compose = 0 Then
                    If BarQte.EditValue = 0 Then
                        BarQte.EditValue = 1
                    End If
                End If
                ' affecte le prix calculé au composé
                BarPrixVente.EditValue = ORDER.DOCLIGNE.SetPrixModifComposant(m_oligneCompose)
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' met à jour la qte via le nombre de portion
    ''' </summary>
    Public Sub majQteViaPortion()
        Dim dblNbPortion As Decimal = 0.0
        Dim dblpcb As Decimal = 0.0
        Dim dblQte As Decimal = 0.0
        Try
            ' Ignored during Load, when BarNbPortion receives its initial value.
            If Not m_formIsLoading Then
                dblNbPortion = Convert.ToDecimal(BarNbPortion.EditValue)

                dblpcb = Convert.ToDecimal(BarPCB.EditValue)
                ' A pack size of zero or less leaves the quantity at 0. For example, 12 portions
                ' with a pack size of 6 gives a quantity of 2.
                If dblpcb > 0 Then
                    dblQte = dblNbPortion / dblpcb
                End If
                ' Writing BarQte raises BarQte_EditValueChanged, which can recompute the portions
                ' and ask about recalculating the components.
                BarQte.EditValue = dblQte
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' met à jour le nb de portion via la quantité
    ''' </summary>
    Public Sub majPortionViaQte()
        ' Has no loading guard of its own; the only caller shown is BarQte_EditValueChanged, which
        ' is guarded.
        Dim dblQte As Decimal = 0.0
        Dim dblpcb As Decimal = 0.0
        Dim dblNbPortion As Decimal = 0.0
        Try

            dblQte = Convert.ToDecimal(BarQte.EditValue)

            dblpcb = Convert.ToDecimal(BarPCB.EditValue)
            ' For example, a quantity of 2.5 with a pack size of 4 gives 10 portions.
            dblNbPortion = dblQte * dblpcb
            BarNbPortion.EditValue = dblNbPortion
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' clic sur le bouton valider
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        valider()
    End Sub

    ''' <summary>
    ''' clic sur le bouton fermer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Try
            ' valider runs first (commit and copying the m_new values), and the form is closed
            ' afterwards whatever valider decided.
            valider()
            Me.Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarQte_EditValueChanged(sender As Object, e As EventArgs) Handles BarQte.EditValueChanged
        Try
            ' Skipped during Load so that the initial quantity does not cause a prompt or a
            ' regeneration.
            If Not m_formIsLoading Then
                ' si calcul marge actif et que la ligne est composée
                If m_dossier.soc_activeCalculMarge Then
                    If Not IsNothing(m_oligneCompose) AndAlso
                       Not IsNothing(m_oligneCompose.art_code) AndAlso
                       Not IsNothing(m_oligneCompose.art_code.art_unite) Then
                        If m_oligneCompose.art_code.art_unite.art_type = "COMPOSE" Then
                            majPortionViaQte()
                        End If
                    End If
                End If

                ' Every user change of quantity asks before overwriting component quantities;
                ' answering No leaves the component lines unchanged.
                If Ralnono.Core.Messaging.ShowQuestionMsg("Voulez vous recalculer les quantités des lignes composantes?" & vbCrLf & "Toutes les quantités saisies seront écrasées.", "Confirmation") = Windows.Forms.DialogResult.Yes Then
                    Dim loDocLigneCompose As ORDER.DOCLIGNE = UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(New DevExpress.Data.Filtering.BinaryOperator("dol_code", m_oligneCompose.dol_code))
                    Dim larlistCodeligneCompose As New ArrayList

                    ORDER.DOCLIGNE.GetLigneCompose(UnitOfWork1, loDocLigneCompose, larlistCodeligneCompose)
                    larlistCodeligneCompose.Remove(loDocLigneCompose.dol_code)
                    ' The composite is reloaded through UnitOfWork1 and gets the new quantity.
                    ' GenereCompose then regenerates its components, and the changes are committed
                    ' before the grid collection is reloaded to show them.
                    loDocLigneCompose.dol_quantite = BarQte.EditValue
                    ORDER.DOCLIGNE.GenereCompose(UnitOfWork1, m_dossier, loDocLigneCompose, True)
                    UnitOfWork1.CommitChanges()
                    XpCollLigne.Reload()
                Else

                End If
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The loading guard lives in majQteViaPortion, so this handler can call it unconditionally.
    ''' </summary>
    Private Sub BarNbPortion_EditValueChanged(sender As Object, e As EventArgs) Handles BarNbPortion.EditValueChanged
        ' met à jour la qté via la portion
        majQteViaPortion()
    End Sub
End Class
