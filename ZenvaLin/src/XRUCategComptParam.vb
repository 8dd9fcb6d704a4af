' Maintains the CATEGORIE_COMPTABLE_VISU rows that link a CATEGORIE_COMPTABLE to an article,
' family, sub-family or client, and offers bulk generation of these rows and a recomputation of
' document VAT. The screen type given to the constructor is kept in m_Ecran. On Load, Actualiser
' filters the group list and the link grid by that type, then calls InitGrille to pick the code
' column and narrow the lookup collections. Focusing another group row in WinExpMode re-filters
' the grid and re-runs InitGrille with that row's pag_designation. Grid edits, deletions,
' generation and recalculation all commit through the single UnitOfWork1 that the collections and
' lookups share.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ZenvaLin.ORDER

Public Class XRUCategComptParam
    ''' <summary>
    ''' Screen type from the constructor. When it is empty, Actualiser shows ARTICLE links only.
    ''' When it is "FAMILLE", sub-family links are listed as well.
    ''' </summary>
    Dim m_Ecran As String = ""

    Sub New(ByVal TypeEcran As String)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        m_Ecran = TypeEcran
    End Sub

    ''' <summary>
    ''' Reloads the category and TVA collections each time the form is activated, so rows saved in
    ''' forms opened from the ribbon appear here on return.
    ''' </summary>
    Private Sub XRUCategComptParam_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        XpCollCateg.Reload()
        XpCollTVA.Reload()
    End Sub

    Private Sub XRUCategComptParam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skin and grid filter setup run before Actualiser, so the first filtering happens on an
        ' initialised grid.
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridFilter(GrvVisuCateg, UnitOfWork1)
        Actualiser()
    End Sub


    ''' <summary>
    ''' Article and client codes are stored in ccv_codeStr and family and sub-family codes in
    ''' ccv_codeNum, so exactly one of these columns is shown, with the matching lookup editor. The
    ''' lookup collections of the other three kinds are narrowed to code -1, while the active kind
    ''' is opened up. generer iterates these same collections, so these criteria also decide which
    ''' elements get links. A value that matches no case, such as an empty string, leaves the
    ''' columns and criteria unchanged.
    ''' </summary>
    Public Sub InitGrille(ByVal codeParamGpe As String)
        Select Case codeParamGpe
            Case "ARTICLE"
                colccv_codeStr.Visible = True : colccv_codeStr.VisibleIndex = 1 : colccv_codeStr.Caption = "Article" : colccv_codeStr.ColumnEdit = RptLkUpArticle
                colccv_codeNum.Visible = False : colccv_codeNum.VisibleIndex = -1

                ' Only articles whose art_isSupp is false can be picked or generated.
                XpCollArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_isSupp", "false")

                XpCollFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_code", -1)
                XpCollSsFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sfm_code", -1)
                XpCollClient.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code", "-1")

            Case "FAMILLE"
                colccv_codeNum.Visible = True : colccv_codeNum.VisibleIndex = 1 : colccv_codeNum.Caption = "Famille" : colccv_codeNum.ColumnEdit = RptLkUpFamille
                colccv_codeStr.Visible = False : colccv_codeStr.VisibleIndex = -1
                XpCollFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_code", -1, DevExpress.Data.Filtering.BinaryOperatorType.NotEqual)
                XpCollArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code", "-1")
                XpCollSsFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sfm_code", -1)
                XpCollClient.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code", "-1")

            Case "SOUS-FAMILLE"
                colccv_codeNum.Visible = True : colccv_codeNum.VisibleIndex = 1 : colccv_codeNum.Caption = "Sous Famille" : colccv_codeNum.ColumnEdit = RptLkUpSsFam
                colccv_codeStr.Visible = False : colccv_codeStr.VisibleIndex = -1
                XpCollSsFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sfm_code", -1, DevExpress.Data.Filtering.BinaryOperatorType.NotEqual)
                XpCollArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code", "-1")
                XpCollFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_code", -1)
                XpCollClient.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code", "-1")

            Case "CLIENT"
                colccv_codeStr.Visible = True : colccv_codeStr.VisibleIndex = 1 : colccv_codeStr.Caption = "Client" : colccv_codeStr.ColumnEdit = RptLkUpClient
                colccv_codeNum.Visible = False : colccv_codeNum.VisibleIndex = -1
                XpCollClient.Criteria = New DevExpress.Data.Filtering.BinaryOperator("cli_code", "-1", DevExpress.Data.Filtering.BinaryOperatorType.NotEqual)
                XpCollArticle.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code", "-1")
                XpCollFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_code", -1)
                XpCollSsFamille.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sfm_code", -1)

        End Select
    End Sub


    ''' <summary>
    ''' Sets the group filter and the link-grid filter from m_Ecran, then lays out the columns.
    ''' Example: with m_Ecran = "FAMILLE", both groups and links are filtered with IN
    ''' ('FAMILLE','SOUS-FAMILLE'), and InitGrille("FAMILLE") shows the family column.
    ''' </summary>
    Public Sub Actualiser()
        If Not String.IsNullOrEmpty(m_Ecran) Then
            XpCollGroupe.Criteria = New DevExpress.Data.Filtering.BinaryOperator("pag_code", m_Ecran)
            If m_Ecran = "FAMILLE" Then
                XpCollGroupe.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("pag_code IN ('FAMILLE','SOUS-FAMILLE')")
                XpColCategVisu.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("ccv_type IN ('FAMILLE','SOUS-FAMILLE')")
            Else
                XpCollGroupe.Criteria = New DevExpress.Data.Filtering.BinaryOperator("pag_code", m_Ecran)
                ' The ? placeholder takes m_Ecran as a parameter value instead of concatenating it
                ' into the criteria text.
                XpColCategVisu.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("ccv_type = ?", m_Ecran)
            End If
        Else
            ' With no screen type, only the link filter is set, and XpCollGroupe keeps its
            ' previous criteria.
            XpColCategVisu.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("ccv_type = 'ARTICLE'")
        End If
        ' Runs last so that the lookup collections match the screen type after the filters are
        ' applied.
        InitGrille(m_Ecran)
    End Sub

    ''' <summary>
    ''' After confirmation, creates any missing link for every pair of category in XpCollCateg and
    ''' element of the focused group's kind. Example: 3 categories and 10 articles give at most 30
    ''' new rows, and pairs that already exist are skipped. Actualiser runs even when the user
    ''' answers No. If an exception occurs, it is logged and Actualiser is skipped.
    ''' </summary>
    Public Sub generer()
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous générer les catégories comptables pour tous les éléments ?",
                                                          "Générer", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' With no focused group, or an empty designation, nothing is generated.
                If Not IsNothing(WinExpMode.GetFocusedRowCellValue("pag_designation")) Then
                    Dim type As String = WinExpMode.GetFocusedRowCellValue("pag_designation").ToString()
                    Dim visu As CATEGORIE_COMPTABLE_VISU

                    ' The outer loop is over categories, so the designation is tested again for
                    ' every category. A CLIENT designation matches no case here, so nothing is
                    ' generated for it.
                    If XpCollCateg.Count > 0 Then
                        For Each categ As CATEGORIE_COMPTABLE In XpCollCateg
                            Select Case type
                                Case "ARTICLE"
                                    If XpCollArticle.Count > 0 Then
                                        For Each art As ARTICLE In XpCollArticle

                                            ' "cco_code!Key" compares the key of the referenced
                                            ' category with categ.cco_code. Together with type and
                                            ' code, this identifies an existing link.
                                            visu = UnitOfWork1.FindObject(Of CATEGORIE_COMPTABLE_VISU)(DevExpress.Data.Filtering.CriteriaOperator.And(
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("ccv_type", type),
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("ccv_codeStr", art.art_code),
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("cco_code!Key", categ.cco_code)))

                                            If IsNothing(visu) Then
                                                visu = New CATEGORIE_COMPTABLE_VISU(UnitOfWork1)
                                                visu.ccv_codeStr = art.art_code
                                                visu.cco_code = categ
                                                visu.ccv_type = type
                                                ' A new link starts with its category's TVA code as
                                                ' the default.
                                                visu.tva_code = categ.tva_code
                                                ' Each new row is committed on its own, so rows
                                                ' created before an exception stay saved.
                                                UnitOfWork1.CommitChanges()
                                            End If
                                        Next
                                    End If
                                Case "FAMILLE"
                                    If XpCollFamille.Count > 0 Then
                                        For Each data As ARTICLE_FAMILLE In XpCollFamille

                                            ' Families are matched on the numeric code column
                                            ' using fam_code.
                                            visu = UnitOfWork1.FindObject(Of CATEGORIE_COMPTABLE_VISU)(DevExpress.Data.Filtering.CriteriaOperator.And(
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("ccv_type", type),
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("ccv_codeNum", data.fam_code),
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("cco_code!Key", categ.cco_code)))

                                            If IsNothing(visu) Then
                                                visu = New CATEGORIE_COMPTABLE_VISU(UnitOfWork1)
                                                visu.ccv_codeNum = data.fam_code
                                                visu.cco_code = categ
                                                visu.ccv_type = type
                                                visu.tva_code = categ.tva_code
                                                UnitOfWork1.CommitChanges()
                                            End If
                                        Next
                                    End If
                                Case "SOUS-FAMILLE"
                                    If XpCollSsFamille.Count > 0 Then
                                        For Each data As ARTICLE_FAMILLE_SSFAM In XpCollSsFamille

                                            ' Sub-families use the same numeric column with
                                            ' sfm_code. The type value keeps them apart from
                                            ' families.
                                            visu = UnitOfWork1.FindObject(Of CATEGORIE_COMPTABLE_VISU)(DevExpress.Data.Filtering.CriteriaOperator.And(
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("ccv_type", type),
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("ccv_codeNum", data.sfm_code),
                                                                                   New DevExpress.Data.Filtering.BinaryOperator("cco_code!Key", categ.cco_code)))

                                            If IsNothing(visu) Then
                                                visu = New CATEGORIE_COMPTABLE_VISU(UnitOfWork1)
                                                visu.ccv_codeNum = data.sfm_code
                                                visu.cco_code = categ
                                                visu.ccv_type = type
                                                visu.tva_code = categ.tva_code
                                                UnitOfWork1.CommitChanges()
                                            End If
                                        Next
                                    End If

                            End Select
                        Next
                    End If
                End If
            End If
            Actualiser()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles only real data rows (handle &gt;= 0). The link grid is switched to the focused
    ''' group's type, which replaces the combined FAMILLE/SOUS-FAMILLE filter set by Actualiser.
    ''' </summary>
    Private Sub WinExpMode_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles WinExpMode.FocusedRowChanged
        If WinExpMode.FocusedRowHandle >= 0 Then

            Dim type As String = WinExpMode.GetFocusedRowCellValue("pag_designation").ToString()
            XpColCategVisu.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("ccv_type = ?", type)
            InitGrille(type)
        End If
    End Sub

    Private Sub GrvVisuCateg_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvVisuCateg.InitNewRow
        ' A new row takes the focused group's type, so it still matches the grid filter once
        ' saved.
        Dim type As String = WinExpMode.GetFocusedRowCellValue("pag_designation").ToString()
        GrvVisuCateg.SetFocusedRowCellValue("ccv_type", type)

    End Sub

    ''' <summary>
    ''' When the GridColumn2 column is edited, the category is looked up from the row's
    ''' cco_code!Key. Its type, TVA key and default account are then copied into the row. If no
    ''' category is found, the row is left as entered.
    ''' </summary>
    Private Sub GrvVisuCateg_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GrvVisuCateg.CellValueChanged
        Try


            Dim categ As CATEGORIE_COMPTABLE
            Select Case e.Column.FieldName

                Case GridColumn2.FieldName
                    ' GetFocusedRowCellValue is used because the edited row is the focused one
                    ' during this event.
                    categ = UnitOfWork1.FindObject(Of CATEGORIE_COMPTABLE)(New DevExpress.Data.Filtering.BinaryOperator("cco_code", GrvVisuCateg.GetFocusedRowCellValue("cco_code!Key")))
                    If Not IsNothing(categ) Then
                        GrvVisuCateg.SetFocusedRowCellValue("tyc_code!Key", categ.tyc_code.tyc_code)
                        GrvVisuCateg.SetFocusedRowCellValue("tva_code!Key", categ.tva_code.tva_code)
                        GrvVisuCateg.SetFocusedRowCellValue("ccv_compte", categ.cco_compteParDefaut)

                    End If
            End Select
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvVisuCateg_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvVisuCateg.RowUpdated
        ' Each finished row edit is committed straight away. A failed commit is only logged, and
        ' the change stays pending in UnitOfWork1.
        Dim visuCateg As CATEGORIE_COMPTABLE_VISU = e.Row
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrdCtlVisuCateg_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlVisuCateg.EmbeddedNavigator.ButtonClick
        ' Remove on an existing row is replaced by a confirmed XPO deletion, looked up again by
        ' ccv_code.
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            ' For the new-item row the grid's default Remove behaviour is kept.
            If GrvVisuCateg.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim categV As CATEGORIE_COMPTABLE_VISU = UnitOfWork1.FindObject(Of CATEGORIE_COMPTABLE_VISU)(New DevExpress.Data.Filtering.BinaryOperator("ccv_code", GrvVisuCateg.GetFocusedRowCellValue("ccv_code")))
                If categV Is Nothing = False Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer cet élément ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        Try
                            UnitOfWork1.Delete(categV)
                            ' PurgeDeletedObjects is called between Delete and CommitChanges, so
                            ' the purge is part of the same commit.
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()

                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)
                        End Try
                    End If
                End If
                ' Set for every existing row, even when the user answers No or no object is found.
                ' The grid's own removal therefore never runs for those rows.
                e.Handled = True
            End If
        End If


    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        ' Closing the form does not commit anything, so edits that RowUpdated has not yet
        ' committed are not saved.
        Close()
    End Sub

    ''' <summary>
    ''' Opens the category editor as an MDI sibling. The wait form is closed on both the success
    ''' path and the error path.
    ''' </summary>
    Private Sub BarBtnCategorie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnCategorie.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim frm As New XRUCategorieComptable
            frm.MdiParent = Me.MdiParent
            frm.Show()
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the TVA editor the same way. Its changes reach this form through the reload in
    ''' Activated.
    ''' </summary>
    Private Sub BarBtnTVA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnTVA.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim frm As New XRUTVA
            frm.MdiParent = Me.MdiParent
            frm.Show()
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the category-type editor as another MDI sibling, with the same wait-form handling.
    ''' </summary>
    Private Sub BarBtnType_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnType.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim frm As New XRUTypeCategorieComptable
            frm.MdiParent = Me.MdiParent
            frm.Show()
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub


    ''' <summary>
    ''' generer logs its own exceptions, so this catch only sees failures around the wait form.
    ''' </summary>
    Private Sub BarBtnGenerer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnGenerer.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            generer()
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes TVA and totals for every DOCENTETE that UnitOfWork1 can load. For each document
    ''' line, the TVA account is resolved first and then the TVA and HT amounts are updated using
    ''' the first DOSSIER with dos_code &gt;= 1. The header's HT total and due dates are then
    ''' recalculated. Nothing happens without such a DOSSIER or without documents.
    ''' </summary>
    Private Sub BarBtnRecalculTVA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnRecalculTVA.ItemClick
        Dim docEnteteColl As New DevExpress.Xpo.XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
        Dim enteteTmp As ORDER.DOCENTETE
        Dim indiceEtape As Integer = 1
        Dim indiceentete As Integer = 1
        Dim str As String = ""
        Dim doss As ORDER.DOSSIER
        Try
            doss = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

            If IsNothing(doss) = False Then
                If (docEnteteColl.Count > 0) Then
                    ' The splash form is shown only when there are documents, but CloseForm is
                    ' called on every path.
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    For Each enteteTmp In docEnteteColl
                        ' Documents without lines skip the line loop but still get their totals
                        ' and due dates recalculated.
                        If enteteTmp.DOCLIGNEs.Count > 0 Then
                            indiceentete = 1
                            For Each ligneTmp As ORDER.DOCLIGNE In enteteTmp.DOCLIGNEs
                                ' The progress text counts documents, not lines. Example: every
                                ' line of the 5th of 40 documents shows "Document N° 5/40".
                                str = "Document N° " + indiceEtape.ToString + "/" + docEnteteColl.Count.ToString
                                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(str)
                                ligneTmp.getCompteTVA(UnitOfWork1)
                                ligneTmp.MajTvaetHT(UnitOfWork1, doss)
                                indiceentete = indiceentete + 1
                            Next
                        End If
                        enteteTmp.majMontantHT(UnitOfWork1, False)
                        enteteTmp.calculEcheance(UnitOfWork1)
                        ' Committed once per document, so documents processed before an exception
                        ' keep their new values.
                        UnitOfWork1.CommitChanges()
                        indiceEtape = indiceEtape + 1
                    Next
                End If

            End If

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
