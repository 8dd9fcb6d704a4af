''' <summary>
''' A touch keypad dialog for entering the quantity, weight, sale price, comment and attribute
''' variant of one article on a document line. Either constructor picks new or edit mode and reads
''' company options from the DOSSIER whose dos_code is 1. Load then fills the fields from the
''' article and, when editing, from the existing line. Digit keys append to one shared buffer,
''' m_saisie, which is copied into whichever field m_click names; clicking a field or the Qte/Poids
''' buttons changes that target and empties the buffer. Quantity changes raise the stock alert and
''' recompute weight, and quantity and portions are kept in step through the pcb. valider copies
''' every editor's value into the public m_*Saisie fields and closes the form.
''' </summary>
Public Class XPaveTactil
    ''' <summary>
    ''' Public results of the dialog. valider overwrites them from the editors; Load fills quantity,
    ''' weight, comment and portions from the line when editing, and sets quantity to "1" when new.
    ''' The numeric ones start as the string "0" through implicit conversion of the literal.
    ''' </summary>
    Public m_qteSaisie As String = 0
    Public m_poidsSaisie As String = 0
    Public m_nbPortionSaisie As String = 0
    ''' <summary>
    ''' Set from the chosen attribute's atd_code, formatted "n0", when the variant combo changes.
    ''' valider resets it to "" when no attribute value matches the current selection.
    ''' </summary>
    Public m_atdCode As String = ""
    Public m_commSaisie As String = ""
    Public m_libelleSaisie As String = ""
    Public m_prixVenteSaisie As String = 0
    Private m_equivalentPoids As String = ""
    ''' <summary>
    ''' Keypad buffer: each digit key appends its text here. It is reset to "" when the target field
    ''' changes or on Effacer, so the next key starts a new number instead of extending the old one.
    ''' </summary>
    Private m_saisie As String = ""
    Private m_ErrSaisie As String = ""
    Private m_article As String
    Private m_unite As String
    ''' <summary>
    ''' dol_code of the line being edited, used in Load to find oligne. The new-article constructor
    ''' leaves it at 0.
    ''' </summary>
    Private m_codeLigne As Integer
    ''' <summary>
    ''' Target of the keypad: "QTE", "POIDS" or "PRIX". It starts as Nothing, which VB's = treats as
    ''' equal to "", so keys typed before any target is chosen go to the quantity field.
    ''' </summary>
    Private m_click As String
    Private m_mode As String
    ''' <summary>
    ''' True only from the one-argument constructor. Load uses it to choose between loading the
    ''' existing line and defaulting the quantity to 1. The quantity handler uses it to choose the
    ''' old quantity passed to the stock check.
    ''' </summary>
    Private m_new As Boolean
    Private m_recupSaisie As DevExpress.XtraEditors.TextEdit
    Private m_dossier As ORDER.DOSSIER
    ''' <summary>
    ''' Copied from the dossier; when False, Load hides the weight row and blanks the Poids key
    ''' label.
    ''' </summary>
    Private m_gestionPoid As Boolean
    ''' <summary>
    ''' Copied from the dossier; enables the variant combo, attribute-based weight and price, and
    ''' the attribute lookup in valider.
    ''' </summary>
    Private m_gestionattribut As Boolean
    ''' <summary>
    ''' Current thread culture, read in Load so the decimal key shows the local currency separator.
    ''' </summary>
    Private ci As System.Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' True when the edited line has dol_niveaucomposant of 1 or more; valider then closes without
    ''' the zero-quantity confirmation.
    ''' </summary>
    Private m_composant As Boolean = False

    ''' <summary>
    ''' Article loaded in Load and shared by Shown, the quantity handlers, InitDeclinaison and the
    ''' stock alert.
    ''' </summary>
    Dim oart As ORDER.ARTICLE
    Dim oload As Boolean = True
    ''' <summary>
    ''' Existing document line matching the article and m_codeLigne; it supplies the edit-mode
    ''' values and the old quantity for stock checks.
    ''' </summary>
    Dim oligne As ORDER.DOCLIGNE


    ''' <summary>
    ''' Opens the keypad for a new line of the given article; m_codeLigne stays 0.
    ''' </summary>
    Public Sub New(ByVal CodeArticle As String)
        InitializeComponent()
        m_new = True
        m_article = CodeArticle
        ' When no DOSSIER with dos_code 1 exists, both option flags keep their default False, and
        ' every later check guarded by m_dossier is skipped.
        m_dossier = Me.UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
        If Not IsNothing(m_dossier) Then
            m_gestionPoid = m_dossier.dos_gestionPoids
            m_gestionattribut = m_dossier.soc_optGestionDeclinaison
        End If
    End Sub
    ''' <summary>
    ''' Opens the keypad to edit the existing line CodeLigne of the given article; the dossier
    ''' lookup matches the other constructor.
    ''' </summary>
    Public Sub New(ByVal CodeArticle As String, ByVal CodeLigne As Integer)
        InitializeComponent()
        m_new = False
        m_article = CodeArticle
        m_codeLigne = CodeLigne
        m_dossier = Me.UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
        If Not IsNothing(m_dossier) Then
            m_gestionPoid = m_dossier.dos_gestionPoids
            m_gestionattribut = m_dossier.soc_optGestionDeclinaison
        End If
    End Sub
    ''' <summary>
    ''' Builds the form in order: masks, article data, row visibility, variant items, then line or
    ''' default values. InitDeclinaison must run before the edit-mode block, because that block
    ''' selects a combo item that only exists once it has been added.
    ''' </summary>
    Private Sub XPaveTactil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim d As Decimal = 0

        Try
            InitAppearenceFocusColor()

            ' The key keeps its designer text for any separator other than "." or ",".
            Select Case ci.NumberFormat.CurrencyDecimalSeparator
                Case "." : Spl_Virgule.Text = "."
                Case "," : Spl_Virgule.Text = ","
            End Select

            TextQte.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            ' The mask takes the dossier's decimal count; for example soc_nbreDecimal 2 gives
            ' "n2", so values display with two decimals. Without a dossier, the designer's edit
            ' mask is kept.
            If Not IsNothing(m_dossier) Then TextQte.Properties.Mask.EditMask = "n" & m_dossier.soc_nbreDecimal
            TextQte.Properties.Mask.UseMaskAsDisplayFormat = True

            Textpoids.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            If Not IsNothing(m_dossier) Then Textpoids.Properties.Mask.EditMask = "n" & m_dossier.soc_nbreDecimal
            Textpoids.Properties.Mask.UseMaskAsDisplayFormat = True

            TxtQtePortion.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            If Not IsNothing(m_dossier) Then TxtQtePortion.Properties.Mask.EditMask = "n" & m_dossier.soc_nbreDecimal
            TxtQtePortion.Properties.Mask.UseMaskAsDisplayFormat = True

            ' charger les données / Hors composition et variété
            oligne = Me.UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOCLIGNE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", m_article),
                                                                                                                          New DevExpress.Data.Filtering.BinaryOperator("dol_code", m_codeLigne)))
            ' intituler de l'article 
            oart = Me.UnitOfWork1.FindObject(Of ZenvaLin.ORDER.ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", m_article))
            ' Everything that follows runs only when the article is found; otherwise the fields
            ' stay empty, but the form still opens.
            If Not IsNothing(oart) Then

                TextEdit_article.Text = oart.art_libelle
                'prix de vente
                If oart.art_prixVente = 0 Then
                    TextPrixVente.Text = "0"
                Else
                    TextPrixVente.Text = oart.art_prixVente.ToString
                End If
                ' unité 
                If Not IsNothing(oart.art_unite) Then
                    TextUnite.Text = oart.art_unite.aru_libelle
                End If
                ' The unit-weight equivalence row is shown only for POIDS articles whose
                ' equivalence is nonzero.
                If oart.art_equivalentPoidsUnitaire <> 0 Then
                    If oart.art_type = "POIDS" Then
                        TxtEquivalentPoids.Text = oart.art_equivalentPoidsUnitaire.ToString
                        LayoutControlIEquivalentPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        LayoutControlIEquivalentPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                Else
                    LayoutControlIEquivalentPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If
                'Affichage du nombred e portion 

                If Not IsNothing(m_dossier) AndAlso m_dossier.soc_activeCalculMarge Then
                    ' Portion and pcb rows appear only with margin calculation on and a unit typed
                    ' "COMPOSE". With no unit at all, the designer's visibility is kept.
                    If Not IsNothing(oart.art_unite) Then
                        If oart.art_unite.art_type = "COMPOSE" Then
                            LayoutQtePortion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            LayoutPcb.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            TxtPcb.EditValue = oart.art_NbPortion
                        Else
                            LayoutQtePortion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                            LayoutPcb.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                        End If

                    End If
                End If

                ' modif prix de vente
                If Not IsNothing(m_dossier) AndAlso m_dossier.soc_modifPrixVente Then
                    ' The price can be edited only when the dossier allows changing the sale
                    ' price.
                    TextPrixVente.ReadOnly = False
                Else
                    TextPrixVente.ReadOnly = True
                End If

                'gestion deccli

                InitDeclinaison()

                ' verification si c'est un article DIVERS
                If oart.art_type = "DIVERS" Then
                    ' DIVERS articles expose an editable free designation. The form is 515 high,
                    ' against 535 for other articles.
                    LayoutLibelle.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    TextLibelle.Properties.ReadOnly = False
                    LayoutPrixVente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    If m_gestionPoid Then
                        LayoutPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        LayoutPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        ' With weight management off, the Poids key label is blanked as well as
                        ' its row being hidden.
                        Spl_Poids.Text = ""
                    End If

                    Height = 515
                Else
                    TextLibelle.Properties.ReadOnly = True
                    LayoutLibelle.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LayoutPrixVente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    If m_gestionPoid Then
                        LayoutPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Else
                        LayoutPoids.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        Spl_Poids.Text = ""
                    End If

                    Height = 535

                End If

                ' Edit mode: show the line's values and mirror them into the public results, so
                ' these hold the line's data even before valider runs.
                If Not m_new Then
                    If Not IsNothing(oligne) Then
                        TextQte.Text = oligne.dol_quantite
                        Textpoids.Text = oligne.dol_qtepoids
                        TextCommentaire.Text = oligne.dol_commentaire
                        m_qteSaisie = TextQte.Text
                        m_poidsSaisie = Textpoids.Text
                        m_commSaisie = TextCommentaire.Text
                        ' Designation and unit price come from the line, replacing the article's
                        ' price shown above.
                        TextLibelle.Text = oligne.dol_designation
                        TextPrixVente.Text = oligne.dol_prixHT
                        If Not IsNothing(oligne.art_code) Then
                            If Not IsNothing(oligne.art_code.art_unite) Then
                                TextUnite.Text = oligne.art_code.art_unite.aru_libelle
                            End If
                        End If
                        ' pour nb portion

                        TxtQtePortion.Text = oligne.dol_qtePortion
                        m_nbPortionSaisie = oligne.dol_qtePortion

                        TxtPcb.Text = oligne.dol_pcb
                        ' verif si composant

                        If oligne.dol_niveaucomposant >= 1 Then
                            ' A nonzero component level marks the line as part of a composition.
                            m_composant = True
                        Else
                            m_composant = False
                        End If
                        ' Finds the attribute value matching the line's article and atd_code and
                        ' selects its atv_id. That item must already have been added by
                        ' InitDeclinaison. Changing the combo value fires its EditValueChanged
                        ' handler, which can recompute weight and price from the attribute.
                        If m_gestionattribut Then
                            Dim oValeurattibut = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("art_code", oligne.art_code),
                                                                                                                      New DevExpress.Data.Filtering.BinaryOperator("atd_code", oligne.atd_code)))

                            If Not IsNothing(oValeurattibut) Then
                                atd_codeImageComboBoxEdit1.EditValue = oValeurattibut.atv_id
                            Else
                                atd_codeImageComboBoxEdit1.EditValue = Nothing
                            End If


                        End If
                    End If
                Else
                    ' New composite line: portions start at the pcb; for example, pcb 6 gives 6
                    ' portions to go with the default quantity of 1.
                    If Not IsNothing(m_dossier) AndAlso m_dossier.soc_activeCalculMarge Then
                        If Not IsNothing(oart.art_unite) Then
                            If oart.art_unite.art_type = "COMPOSE" Then
                                TxtQtePortion.Text = TxtPcb.Text
                            End If
                        End If
                    End If

                    TextQte.Text = "1"
                    m_qteSaisie = "1"
                End If

                ' affichage
                If ModMain.globNiveauHighDPI > 0 Then
                    ' When globNiveauHighDPI is above 0, the form is resized through the skin
                    ' helper.
                    Ralnono.skin.myForm.SizePercentageScreen(Me, 50, 75)
                End If
            End If

        Catch Fail As Exception
            ' Any exception in Load is logged; the form still opens with whatever had been filled
            ' before the failure.
            Call Ralnono.Core.Messaging.LogMsg(Fail)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the cursor on portions for composite units when margin calculation is on, and on
    ''' quantity otherwise. When margin calculation is on but the article or its unit is missing,
    ''' nothing gets focus.
    ''' </summary>
    Private Sub XPaveTactil_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not IsNothing(m_dossier) AndAlso m_dossier.soc_activeCalculMarge Then
            If Not IsNothing(oart) AndAlso Not IsNothing(oart.art_unite) Then
                If oart.art_unite.art_type = "COMPOSE" Then
                    TxtQtePortion.Focus()
                Else
                    TextQte.Focus()
                End If
            End If
        Else
            TextQte.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Digit keys append their text to the buffer, mirror it in TextSaisie and write it into the
    ''' target field. For example, with Qte chosen, pressing 1 then 2 gives "12" in TextQte. Writing
    ''' TextQte changes its value, so the quantity-changing handler recomputes the stock alert and
    ''' weight on every key.
    ''' </summary>
    Private Sub Spl_Un_Click(sender As Object, e As EventArgs) Handles Spl_Un.Click
        TextSaisie.Text = m_saisie + Spl_Un.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If

    End Sub
    ''' <summary>
    ''' Same flow as the 1 key, appending this key's text.
    ''' </summary>
    Private Sub Spl_Deux_Click(sender As Object, e As EventArgs) Handles Spl_Deux.Click
        TextSaisie.Text = m_saisie + Spl_Deux.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If

    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 3 key.
    ''' </summary>
    Private Sub Spl_Trois_Click(sender As Object, e As EventArgs) Handles Spl_Trois.Click
        TextSaisie.Text = m_saisie + Spl_Trois.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 4 key.
    ''' </summary>
    Private Sub Spl_Quatre_Click(sender As Object, e As EventArgs) Handles Spl_Quatre.Click
        TextSaisie.Text = m_saisie + Spl_Quatre.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 5 key.
    ''' </summary>
    Private Sub Spl_Cinq_Click(sender As Object, e As EventArgs) Handles Spl_Cinq.Click
        TextSaisie.Text = m_saisie + Spl_Cinq.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 6 key.
    ''' </summary>
    Private Sub Spl_Six_Click(sender As Object, e As EventArgs) Handles Spl_Six.Click
        TextSaisie.Text = m_saisie + Spl_Six.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 7 key.
    ''' </summary>
    Private Sub Spl_Sept_Click(sender As Object, e As EventArgs) Handles Spl_Sept.Click
        TextSaisie.Text = m_saisie + Spl_Sept.Text
        m_saisie = TextSaisie.Text

        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 8 key.
    ''' </summary>
    Private Sub Spl_Huit_Click(sender As Object, e As EventArgs) Handles Spl_Huit.Click
        TextSaisie.Text = m_saisie + Spl_Huit.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 9 key.
    ''' </summary>
    Private Sub Spl_Neuf_Click(sender As Object, e As EventArgs) Handles Spl_Neuf.Click
        TextSaisie.Text = m_saisie + Spl_Neuf.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Appends the separator that Load matched to the culture; for example 1, then separator, then
    ''' 5 gives "1,5" under a comma culture. The numeric mask decides what the editor accepts.
    ''' </summary>
    Private Sub Spl_Virgule_Click(sender As Object, e As EventArgs) Handles Spl_Virgule.Click
        TextSaisie.Text = m_saisie + Spl_Virgule.Text
        m_saisie = TextSaisie.Text

        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Same buffer-and-target flow for the 0 key, so leading zeros reach the field as typed.
    ''' </summary>
    Private Sub Spl_Zero_Click(sender As Object, e As EventArgs) Handles Spl_Zero.Click
        TextSaisie.Text = m_saisie + Spl_Zero.Text
        m_saisie = TextSaisie.Text
        If m_click = "" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "QTE" Then
            TextQte.Text = m_saisie
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = m_saisie
        End If
        If m_click = "PRIX" Then
            TextPrixVente.Text = m_saisie
        End If
    End Sub
    ''' <summary>
    ''' Empties the buffer and the quantity or weight target. When the target is PRIX, only the
    ''' buffer and TextSaisie are reset.
    ''' </summary>
    Private Sub Spl_Effacer_Click(sender As Object, e As EventArgs) Handles Spl_Effacer.Click
        TextSaisie.Text = ""
        m_saisie = ""

        If m_click = "" Then
            TextQte.Text = ""
        End If
        If m_click = "QTE" Then
            TextQte.Text = ""
        End If
        If m_click = "POIDS" Then
            Textpoids.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' The on-screen Enter key validates exactly as Enter does in the text fields.
    ''' </summary>
    Private Sub Spl_Entree_Click(sender As Object, e As EventArgs) Handles Spl_Entree.Click
        valider()
    End Sub
    ''' <summary>
    ''' Switching to quantity empties the buffer so the next key starts a new value. Selecting all
    ''' lets typing on a physical keyboard replace the current value.
    ''' </summary>
    Private Sub Spl_Qte_Click(sender As Object, e As EventArgs) Handles Spl_Qte.Click
        TextSaisie.Text = ""
        m_saisie = ""
        m_click = "QTE"
        TextQte.SelectAll()
        TextQte.Focus()

    End Sub
    ''' <summary>
    ''' Weight counterpart of the Qte button: new target, empty buffer, whole value selected.
    ''' </summary>
    Private Sub Spl_Poids_Click(sender As Object, e As EventArgs) Handles Spl_Poids.Click
        TextSaisie.Text = ""
        m_saisie = ""
        m_click = "POIDS"
        Textpoids.SelectAll()
        Textpoids.Focus()
    End Sub
    ''' <summary>
    ''' Tapping the price field makes it the keypad target and restarts the buffer.
    ''' </summary>
    Private Sub TextPrixVente_Click(sender As Object, e As EventArgs) Handles TextPrixVente.Click
        m_click = "PRIX"
        m_saisie = ""
        TextSaisie.Text = ""
        TextPrixVente.SelectAll()
    End Sub
    ''' <summary>
    ''' Tapping the weight field makes it the keypad target and restarts the buffer.
    ''' </summary>
    Private Sub Textpoids_Click(sender As Object, e As EventArgs) Handles Textpoids.Click
        m_click = "POIDS"
        m_saisie = ""
        TextSaisie.Text = ""
        Textpoids.SelectAll()
    End Sub
    ''' <summary>
    ''' Tapping the quantity field makes it the keypad target and restarts the buffer.
    ''' </summary>
    Private Sub TextQte_Click(sender As Object, e As EventArgs) Handles TextQte.Click
        m_click = "QTE"
        m_saisie = ""
        TextSaisie.Text = ""
        TextQte.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter in the weight field validates the dialog.
    ''' </summary>
    Private Sub Textpoids_KeyDown(sender As Object, e As KeyEventArgs) Handles Textpoids.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                valider()
            End If
        Catch Fail As Exception
            Call Ralnono.Core.Messaging.LogMsg(Fail)
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the quantity field validates the dialog.
    ''' </summary>
    Private Sub TextQte_KeyDown(sender As Object, e As KeyEventArgs) Handles TextQte.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                valider()
            End If
        Catch Fail As Exception
            Call Ralnono.Core.Messaging.LogMsg(Fail)
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the comment field also validates, so the comment is single-line input.
    ''' </summary>
    Private Sub TextCommentaire_KeyDown(sender As Object, e As KeyEventArgs) Handles TextCommentaire.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                valider()
            End If
        Catch Fail As Exception
            Call Ralnono.Core.Messaging.LogMsg(Fail)
        End Try
    End Sub
    ''' <summary>
    ''' Selecting on mouse-up makes a tap select the whole value, so the next input replaces it.
    ''' </summary>
    Private Sub TextQte_MouseUp(sender As Object, e As MouseEventArgs) Handles TextQte.MouseUp
        TextQte.SelectAll()
    End Sub
    Private Sub Textpoids_MouseUp(sender As Object, e As MouseEventArgs) Handles Textpoids.MouseUp
        Textpoids.SelectAll()
    End Sub
    Private Sub TextPrixVente_MouseUp(sender As Object, e As MouseEventArgs) Handles TextPrixVente.MouseUp
        TextPrixVente.SelectAll()
    End Sub
    ''' <summary>
    ''' Runs before the new quantity is committed, so it reads e.NewValue rather than the editor.
    ''' The stock check gets the previous quantity and the new one. For POIDS articles, weight is
    ''' the quantity times the unit equivalence; for example, 3 × 0.25 gives 0.75. When the
    ''' equivalence is 0 and attributes are managed, weight is the selected attribute's coefficient
    ''' times the quantity.
    ''' </summary>
    Private Sub TextQte_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles TextQte.EditValueChanging
        Dim oldSaise As Decimal
        oldSaise = 0
        Dim oValeurattribut As ORDER.ARTICLE_VALEUR_ATTRIBUT

        Try
            If Not m_new Then
                ' In edit mode, the line's stored quantity is passed to getStock as the old
                ' quantity; new lines pass 0.
                oldSaise = oligne.dol_quantite
            End If
            ' stock 
            Call alerteRupture(oart, oldSaise, Ralnono.Core.Conversion.ConvertirChaineDec(e.NewValue))
            ' calcul POIDS
            If Not IsNothing(oart) Then
                If oart.art_type = "POIDS" Then
                    If oart.art_equivalentPoidsUnitaire <> 0 Then
                        Textpoids.Text = Ralnono.Core.Conversion.ConvertirChaineDec(e.NewValue) * oart.art_equivalentPoidsUnitaire

                    Else
                        ' PAVE 
                        If m_gestionattribut Then
                            oValeurattribut = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(New DevExpress.Data.Filtering.BinaryOperator("atv_id", atd_codeImageComboBoxEdit1.EditValue))
                            If Not IsNothing(oValeurattribut) Then
                                Textpoids.EditValue = oValeurattribut.atd_code.atd_coeff * Ralnono.Core.Conversion.ConvertirChaineDec(e.NewValue)

                            End If
                        End If

                    End If
                End If
            End If
        Catch Failure As System.Exception
            Call Ralnono.Core.Messaging.LogMsg(Failure)
        End Try

    End Sub

    ''' <summary>
    ''' When the quantity is validated for a composite unit with margin calculation on, portions are
    ''' recomputed from it.
    ''' </summary>
    Private Sub TextQte_Validated(sender As Object, e As EventArgs) Handles TextQte.Validated
        ' affiche pcb dans qteportion

        If Not IsNothing(m_dossier) AndAlso m_dossier.soc_activeCalculMarge Then
            If Not IsNothing(oart.art_unite) Then
                If oart.art_unite.art_type = "COMPOSE" Then
                    majPortionViaQte()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Entered portions drive the quantity, through the pcb.
    ''' </summary>
    Private Sub TxtQtePortion_Validated(sender As Object, e As EventArgs) Handles TxtQtePortion.Validated
        ' affiche qte dans le pcb 
        majQteViaPortion()
    End Sub

    ''' <summary>
    ''' A changed pcb recomputes the quantity from the current portions.
    ''' </summary>
    Private Sub TxtPcb_Validated(sender As Object, e As EventArgs) Handles TxtPcb.Validated
        majQteViaPortion()
    End Sub

    ''' <summary>
    ''' Alerts only when the dossier enables stock alerts and the article is stock-managed. The
    ''' stock from getStock is compared with soc_qteMiniStock, and equality also alerts. The first
    ''' open alert form is disposed first. Windows versions with major number 6 or below use the
    ''' alert control; later ones use the first predefined toast. The quantity shows three decimals,
    ''' for example 2.5 as 2.500. Exceptions, including a Nothing article, are logged.
    ''' </summary>
    Sub alerteRupture(ByVal oart As ORDER.ARTICLE, ByVal oldSaisie As Decimal, ByVal qteSaisie As Decimal)
        Dim qteStock As Decimal
        Try
            If Not IsNothing(m_dossier) AndAlso m_dossier.soc_optionAlerteStock Then

                If oart.art_gestionEnStock Then
                    qteStock = oart.getStock(Me.UnitOfWork1, m_dossier, oldSaisie, qteSaisie)

                    If qteStock <= m_dossier.soc_qteMiniStock Then
                        If Me.AlertControl1.AlertFormList.Count > 0 Then
                            Me.AlertControl1.AlertFormList(0).Dispose()
                        End If
                        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                            If Environment.OSVersion.Version.Major <= 6 Then
                                Me.AlertControl1.Show(Me, "Rupture de stock", "Pour l'article : " & oart.art_libelle & vbCrLf & "Qté disponible : " & qteStock.ToString("n3"))
                            Else
                                ToastNotificationsManager1.Notifications(0).Header = "Rupture de stock"
                                ToastNotificationsManager1.Notifications(0).Body = "Pour l'article : " & oart.art_libelle & vbCrLf & "Qté disponible : " & qteStock.ToString("n3")
                                ToastNotificationsManager1.ShowNotification(ToastNotificationsManager1.Notifications(0))
                            End If
                        End If
                    End If
                End If
            End If

        Catch Fail As System.Exception
            Call Ralnono.Core.Messaging.LogMsg(Fail)
        End Try
    End Sub
    ''' <summary>
    ''' Adds each active attribute value of the article to the combo, showing atd_valeur and storing
    ''' atv_id. A default value becomes the selection, and if several are defaults the last one
    ''' wins. Items are appended without clearing the list; Load calls this once. It returns False
    ''' only when an exception was logged.
    ''' </summary>
    Function InitDeclinaison() As Boolean
        '**************************************************************************************************
        Try
            If m_gestionattribut Then
                If Not IsNothing(oart) Then
                    If Not IsNothing(oart.atg_code) Then

                        If oart.ARTICLE_VALEUR_ATTRIBUTs.Count > 0 Then
                            ' active edit attribut 
                            LayoutControlItemAtd_code.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            ' parcourir les valeur d'attribut
                            For Each atgLigne In oart.ARTICLE_VALEUR_ATTRIBUTs
                                If atgLigne.atv_actif Then
                                    atd_codeImageComboBoxEdit1.Properties.Items.Add(atgLigne.atd_code.atd_valeur, atgLigne.atv_id, 0)
                                    If atgLigne.atv_defaut Then
                                        atd_codeImageComboBoxEdit1.EditValue = atgLigne.atv_id
                                    End If
                                End If
                            Next

                        End If
                    End If
                End If

            End If
            Return True
        Catch Fail As System.Exception
            Call Ralnono.Core.Messaging.LogMsg(Fail)
            Return False
        End Try
        '*************************************************************************************************
    End Function

    ''' <summary>
    ''' Weight becomes the coefficient times the quantity; for example, coefficient 1.2 and quantity
    ''' 5 give 6. The price takes atv_prixTTC when the dossier forces attribute prices, or when it
    ''' does not compute the amount from weight. m_dossier is not checked here, because
    ''' m_gestionattribut can only be True when it was found.
    ''' </summary>
    Private Sub atd_codeImageComboBoxEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles atd_codeImageComboBoxEdit1.EditValueChanged
        '**************************************************************************************************
        If m_gestionattribut Then
            Dim oValeurattribut As ORDER.ARTICLE_VALEUR_ATTRIBUT
            oValeurattribut = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(New DevExpress.Data.Filtering.BinaryOperator("atv_id", atd_codeImageComboBoxEdit1.EditValue))

            If Not IsNothing(oValeurattribut) Then
                Textpoids.EditValue = oValeurattribut.atd_code.atd_coeff * Ralnono.Core.Conversion.ConvertirChaineDec(TextQte.Text)
                m_atdCode = oValeurattribut.atd_code.atd_code.ToString("n0")
                'calcul du prix de vente dépendant de l'attribut
                If m_dossier.soc_forcerPrixAttribut Then
                    TextPrixVente.EditValue = oValeurattribut.atv_prixTTC
                Else
                    If Not m_dossier.dos_poidsCalculeMontant Then
                        TextPrixVente.EditValue = oValeurattribut.atv_prixTTC
                    End If

                End If

            End If
        End If
        '*************************************************************************************************
    End Sub
    ''' <summary>
    ''' Gives the main editors a LemonChiffon background while they have focus; it always returns
    ''' True.
    ''' </summary>
    Public Function InitAppearenceFocusColor() As Boolean

        ' text qte
        TextQte.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LemonChiffon
        Textpoids.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LemonChiffon
        atd_codeImageComboBoxEdit1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LemonChiffon
        TextPrixVente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LemonChiffon
        TextCommentaire.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LemonChiffon
        Return True
    End Function

    ''' <summary>
    ''' Quantity is portions divided by pcb; for example, 12 portions with pcb 6 give 2. A pcb of 0
    ''' or less gives quantity 0. Setting TextQte raises the quantity-changing handler, so stock and
    ''' weight follow.
    ''' </summary>
    Public Sub majQteViaPortion()
        Dim Nbportion As Decimal = 0
        Dim pcb As Decimal = 0
        Dim qte As Decimal = 0
        Try
            Nbportion = Convert.ToDecimal(TxtQtePortion.EditValue)
            pcb = Convert.ToDecimal(TxtPcb.EditValue)
            If pcb > 0 Then
                qte = Nbportion / pcb
            End If

            TextQte.EditValue = qte


        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mise à jour du nombre de portions à partir de la quantité
    ''' </summary>
    Public Sub majPortionViaQte()
        ' Portions are quantity times pcb; for example, 2 × 6 gives 12. Convert.ToDecimal turns an
        ' empty (Nothing) EditValue into 0.
        Dim qte As Decimal = 0
        Dim pcb As Decimal = 0
        Dim Nbportion As Decimal = 0
        Try
            qte = Convert.ToDecimal(TextQte.EditValue)
            pcb = Convert.ToDecimal(TxtPcb.EditValue)
            Nbportion = qte * pcb

            TxtQtePortion.EditValue = Nbportion


        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every editor's value into the public results before any check, so they are set even
    ''' when the user declines to close. Component lines close at once. Otherwise, a quantity
    ''' converting to zero asks for confirmation: Yes closes, and No returns to the quantity field
    ''' with the form left open.
    ''' </summary>
    Public Sub valider()
        Dim outilpoints As Boolean = False
        Dim oSerie As ORDER.ATTRIBUT_GROUPE_DETAIL = Nothing
        Dim oValeurattribut As ORDER.ARTICLE_VALEUR_ATTRIBUT = Nothing

        Try

            Me.m_qteSaisie = Me.TextQte.EditValue
            Me.m_poidsSaisie = Me.Textpoids.EditValue
            Me.m_commSaisie = Me.TextCommentaire.EditValue
            Me.m_libelleSaisie = Me.TextLibelle.EditValue
            Me.m_prixVenteSaisie = TextPrixVente.EditValue
            Me.m_nbPortionSaisie = TxtQtePortion.EditValue

            ' attribut
            If m_gestionattribut Then
                ' The attribute code is cleared when the combo selection matches no attribute
                ' value; otherwise, the code set by the combo handler is kept.
                oValeurattribut = Me.UnitOfWork1.FindObject(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(New DevExpress.Data.Filtering.BinaryOperator("atv_id", atd_codeImageComboBoxEdit1.EditValue))
                If IsNothing(oValeurattribut) Then
                    m_atdCode = ""
                End If
            End If


            If Not m_composant Then


                If Ralnono.Core.Conversion.ConvertirChaineDec(m_qteSaisie) = 0 Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Attention : la quantité saisie est égal à zéro." &
                                                           " Voulez-vous continuer ?",
                                                           "Alerte",
                                                           MessageBoxButtons.YesNo,
                                                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Me.Close()
                    Else
                        TextQte.SelectAll()
                        TextQte.Focus()

                    End If
                Else
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch Fail As System.Exception
            Call Ralnono.Core.Messaging.LogMsg(Fail)
        End Try
    End Sub
End Class
