' Saves the current layout of a grid view or a pivot grid as a named setting for the current user.
' It records a PARAM_GRILLE row through UnitOfWork1 and writes the layout to an XML file in the
' configured settings directory. The caller picks the constructor that matches its control, and
' may call initCritere before the form loads to attach filter values that are stored with the
' record. A nonzero applied code turns the form into an updater for that record instead of an
' adder. A grid lists the user's settings, filtered by the constructor's criteria, where rows can
' be edited, validated and deleted together with their file.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraPivotGrid
Imports LumisCore

Public Class XRUParamGrilleSave


    ''' <summary>
    ''' Exactly one of these two is set by the constructor; every save path tests pivOrigine Is
    ''' Nothing to decide which control's layout and Tag to use.
    ''' </summary>
    Private fenOrigine As GridView
    Private pivOrigine As PivotGridControl
    Private action As String
    Private curParam As Integer
    ''' <summary>
    ''' Filter supplied by the caller, combined with the current user name in loadParam to choose
    ''' which saved settings are listed.
    ''' </summary>
    Private critere As CriteriaOperator
    Private dateDebut As Date
    Private dateFin As Date
    Private type As String = ""
    ''' <summary>
    ''' Becomes True only through initCritere; it decides whether the date and type columns show and
    ''' whether the filter values below are copied into a new record.
    ''' </summary>
    Private avecParam As Boolean = False
    ''' <summary>
    ''' Code of the setting currently applied by the caller. Zero means a new setting is being
    ''' created; any other value enables updating that record.
    ''' </summary>
    Private prmApplique As Integer
    Private dateDebut2 As Date
    Private dateFin2 As Date
    Private comparatif As Boolean
    Private reseau As String
    Private cgrCode As Integer
    Private cliCode As Integer
    Private codeArticle As String
    'Variable de classe
    'Récupère le code du paramètre validé
    Public m_codeParam As Integer

    ''' <summary>
    ''' Pivot variant. Unlike the grid constructor it leaves m_codeParam at 0, so the caller only
    ''' gets a code back after a successful save.
    ''' </summary>
    Public Sub New(ByVal pivotOrigine As PivotGridControl, ByVal critereParam As CriteriaOperator, prmCode As Integer)
        InitializeComponent()
        critere = critereParam
        fenOrigine = Nothing
        pivOrigine = pivotOrigine
        prmApplique = prmCode
    End Sub

    ''' <summary>
    ''' Grid variant. It presets m_codeParam to the applied code, so the caller reads that code back
    ''' when nothing new is saved.
    ''' </summary>
    Public Sub New(ByVal grilleorigine As GridView, ByVal critereParam As CriteriaOperator, prmCode As Integer)
        InitializeComponent()
        critere = critereParam
        Debug.Print(critere.ToString)
        fenOrigine = grilleorigine
        pivOrigine = Nothing
        prmApplique = prmCode
        m_codeParam = prmCode
    End Sub

    ''' <summary>
    ''' Stores the analysis filter values and sets avecParam. It has to run before the form loads
    ''' for the extra columns to appear, and before saving for the values to be recorded.
    ''' </summary>
    Sub initCritere(ByVal debut As Date, ByVal fin As Date, ByVal unType As String, ByVal chkComparatif As Boolean, ByVal debut2 As Date, fin2 As Date, sReseau As String, codeGrpmnt As Integer, codeCli As Integer, codeAtelier As String)
        dateDebut = debut
        dateFin = fin
        type = unType
        avecParam = True
        dateDebut2 = debut2
        dateFin2 = fin2
        comparatif = chkComparatif
        cgrCode = codeGrpmnt
        reseau = sReseau
        cliCode = codeCli
        codeArticle = codeAtelier
    End Sub

    Private Sub XRUParamGrilleSave_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GridViewParam, UnitOfWork1)
        Ralnono.skin.GridView.InitImgEmbeddedNavigator(GridViewParam)
        ' With no applied setting there is nothing to update, so the update button is hidden.
        ' Otherwise the add area is hidden and the fields are prefilled from the stored record; if
        ' no record matches, they stay empty.
        If prmApplique = 0 Then
            Me.BarBtnMajExistant.Visibility = BarItemVisibility.Never
        Else
            Me.LayoutCtrISplAjouter.Visibility = LayoutVisibility.Never
            Dim prmGrilleAppliquee As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(New BinaryOperator("prm_code", prmApplique))
            If Not IsNothing(prmGrilleAppliquee) Then
                Me.prm_nomTextEdit.Text = prmGrilleAppliquee.prm_nom
                Me.prm_priveCheckEdit.EditValue = prmGrilleAppliquee.prm_prive
                Me.prm_defautCheckEdit.EditValue = prmGrilleAppliquee.prm_defaut
            End If

        End If
        ' Removes the grid's new-item row, so new settings can only be created through the save
        ' button.
        GridViewParam.OptionsView.NewItemRowPosition = NewItemRowPosition.None
        loadParam()
        ' The three filter columns show only when filter values were supplied. The spaced indexes
        ' keep them in start, end, type order.
        colprm_dateDebut.Visible = avecParam
        colprm_dateFin.Visible = avecParam
        colprm_type.Visible = avecParam
        If avecParam Then
            colprm_dateDebut.VisibleIndex = 10
            colprm_dateFin.VisibleIndex = 20
            colprm_type.VisibleIndex = 30
        End If

    End Sub

    Private Sub SplFermer_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' An empty name does nothing. The name becomes part of the XML file name, so it must pass the
    ''' file-name check before sauvegarder runs.
    ''' </summary>
    Private Sub SplEnregistrer_Click(sender As Object, e As EventArgs) Handles SplEnregistrer.Click
        If prm_nomTextEdit.Text.Length > 0 Then
            'Verification du nom
            If Ralnono.Core.Fichier.isFichierSansExtentionValide(prm_nomTextEdit.Text) Then
                sauvegarder()
            Else
                XtraMessageBox.Show("Le nom du paramétrage doit être alphanumérique.", "Nom invalide", MessageBoxButtons.OK, MessageBoxIcon.Information)
                prm_nomTextEdit.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A Remove deletes the layout file first and then the record, and commits. A failed file
    ''' delete is reported but does not stop the record deletion. Setting Handled stops the grid's
    ''' own removal; other buttons keep their default behaviour. The list is reloaded after any
    ''' button.
    ''' </summary>
    Private Sub GridCtrlParam_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridCtrlParam.EmbeddedNavigator.ButtonClick
        If GridViewParam.RowCount > 0 Then
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                Dim prmGrille As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(New BinaryOperator("prm_code", GridViewParam.GetFocusedRowCellValue("prm_code"), BinaryOperatorType.Equal))
                Dim chemintravail As String = Ralnono.Core.cheminParametrage.getCheminParametrage
                Try
                    File.Delete(chemintravail & prmGrille.prm_fichier)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
                prmGrille.Delete()
                e.Handled = True
                Try
                    UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Else
                e.Handled = False
            End If
        End If
        loadParam()
    End Sub


    ''' <summary>
    ''' Checks run in this order: name missing, name empty, name not valid as a file name, name
    ''' already used for the same window. Only a row that passes all four is committed, immediately.
    ''' </summary>
    Private Sub GridViewParam_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridViewParam.ValidateRow
        If Not GridViewParam.GetRowCellValue(e.RowHandle, "prm_nom") Is Nothing Then
            If CStr(GridViewParam.GetRowCellValue(e.RowHandle, "prm_nom")).Length > 0 Then
                'Verification du nom
                If Ralnono.Core.Fichier.isFichierSansExtentionValide(CStr(GridViewParam.GetRowCellValue(e.RowHandle, "prm_nom"))) Then
                    e.Valid = True
                    If verifDoublonNom(GridViewParam.GetRow(e.RowHandle)) Then
                        ' A public (non-private) row cannot stay the default, so its default flag
                        ' is cleared before another default is looked for.
                        If GridViewParam.GetRowCellValue(e.RowHandle, "prm_prive") = False Then
                            GridViewParam.SetRowCellValue(e.RowHandle, "prm_defaut", False)
                        End If
                        verifDoublonDefaut(GridViewParam.GetRow(e.RowHandle))
                        Try
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End Try
                    Else
                        e.Valid = False
                        e.ErrorText = "Un paramétrage existe déjà sous ce nom."
                    End If
                Else
                    e.Valid = False
                    e.ErrorText = "Le nom du paramétrage doit être alphanumérique."
                End If
            Else
                e.Valid = False
                e.ErrorText = "Le champ nom est obligatoire."
            End If
        Else
            e.Valid = False
            e.ErrorText = "Le champ nom est obligatoire."
        End If
    End Sub

    ''' <summary>
    ''' Shows only the current Windows user's settings that also match the caller's criteria; it is
    ''' called again after every save or delete.
    ''' </summary>
    Private Sub loadParam()
        XpCollParamGrilles.Criteria = CriteriaOperator.And(critere, New BinaryOperator("prm_user", Environment.UserName))
        XpCollParamGrilles.Load()
    End Sub

    ''' <summary>
    ''' Expanded state, form height of 450 and button caption change together; ReduireGroupeGerer
    ''' undoes them with a height of 270, and BarBtnVoirParam_ItemClick reads Expanded to choose
    ''' between the two.
    ''' </summary>
    Private Sub AgrandrirGroupeGerer()
        Height = 450
        GroupeGerer.Expanded = True
        GroupeGerer.Visibility = LayoutVisibility.Always
        BarBtnVoirParam.Caption = "Réduire les paramétrages"
    End Sub

    Private Sub ReduireGroupeGerer()
        Height = 270
        GroupeGerer.Expanded = False
        GroupeGerer.Visibility = LayoutVisibility.Never
        BarBtnVoirParam.Caption = "Voir les paramétrages"
    End Sub

    ''' <summary>
    ''' Returns True when no other record, with a different prm_code, on the same window has this
    ''' name. The user is not part of the test, so names are unique per window across all users.
    ''' Example: record 5 on a window is named "Mensuel"; validating record 7 with that name returns
    ''' False, while record 5 passes.
    ''' </summary>
    Private Function verifDoublonNom(param As PARAM_GRILLE) As Boolean
        Dim critfen As New BinaryOperator("prm_fenetre", param.prm_fenetre, BinaryOperatorType.Equal)
        Dim critencode As New BinaryOperator("prm_code", param.prm_code, BinaryOperatorType.NotEqual)
        Dim critennom As New BinaryOperator("prm_nom", param.prm_nom, BinaryOperatorType.Equal)
        Dim prmtr As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(CriteriaOperator.And(critennom, critfen, critencode))
        If Not prmtr Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Applies only when param is marked default. It clears one other default record with the same
    ''' window and user. The change stays pending in UnitOfWork1 until the next commit.
    ''' </summary>
    Private Sub verifDoublonDefaut(param As PARAM_GRILLE)
        If param.prm_defaut Then
            Dim critfen As New BinaryOperator("prm_fenetre", param.prm_fenetre, BinaryOperatorType.Equal)
            Dim critenUser As New BinaryOperator("prm_user", param.prm_user, BinaryOperatorType.Equal)
            Dim critendefaut As New BinaryOperator("prm_defaut", True, BinaryOperatorType.Equal)
            Dim critencode As New BinaryOperator("prm_code", param.prm_code, BinaryOperatorType.NotEqual)
            Dim pDefaut As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(CriteriaOperator.And(critendefaut, critfen, critenUser, critencode))
            If Not pDefaut Is Nothing Then
                pDefaut.prm_defaut = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The settings directory must be configured and must exist. The file path is the configured
    ''' path concatenated directly with the file name, so the path must end with a separator.
    ''' </summary>
    Private Sub sauvegarder()
        Dim chemintravail As String = Ralnono.Core.cheminParametrage.getCheminParametrage()
        If String.IsNullOrEmpty(chemintravail) Then
            XtraMessageBox.Show("Aucun répertoire configuré.", "Repertoire inexistant", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If Not Directory.Exists(chemintravail) Then
                XtraMessageBox.Show("Le répertoire configuré n'existe pas.", "Repertoire inexistant", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim prm As New PARAM_GRILLE(UnitOfWork1)
                If pivOrigine Is Nothing Then
                    prm.prm_fenetre = fenOrigine.Tag
                Else
                    prm.prm_fenetre = pivOrigine.Tag
                End If
                With prm
                    .prm_nom = prm_nomTextEdit.Text
                    ' Example: window Tag "Ventes", user "u1", name "Mensuel" gives
                    ' "Ventes_u1_Mensuel.xml"; the same name saved on another window or by another
                    ' user gives a different file.
                    .prm_fichier = .prm_fenetre & "_" & Environment.UserName & "_" & .prm_nom & ".xml"
                    .prm_prive = prm_priveCheckEdit.Checked
                    .prm_defaut = prm_defautCheckEdit.Checked

                    .prm_user = Environment.UserName
                End With
                If avecParam Then
                    With prm
                        .prm_type = type
                        .prm_dateDebut = dateDebut
                        .prm_dateFin = dateFin
                        .prm_dateDeb2 = dateDebut2
                        .prm_dateFin2 = dateFin2
                        .prm_analyseComparative = comparatif
                        .prm_reseau = reseau
                        .cgr_code = cgrCode
                        .prm_reseau = reseau
                        .cli_code = cliCode
                        .art_codeAtelier = codeArticle
                    End With
                End If
                ' When the name is taken, the new object is deleted from the unit of work before
                ' any commit, so nothing is stored.
                If verifDoublonNom(prm) Then
                    ' Runs after the name check. Any default flag it clears on another record is only
                    ' changed in UnitOfWork1 and is written by the next CommitChanges.
                    verifDoublonDefaut(prm)
                    prm.Save()
                    Try
                        ' The record is committed before the layout file is written. If writing
                        ' the file or any later step fails, the record stays committed and only
                        ' the error is shown.
                        UnitOfWork1.CommitChanges()
                        Try
                            If pivOrigine Is Nothing Then
                                fenOrigine.SaveLayoutToXml(chemintravail & prm.prm_fichier, OptionsLayoutBase.FullLayout)
                            Else
                                pivOrigine.SaveLayoutToXml(chemintravail & prm.prm_fichier, OptionsLayoutBase.FullLayout)
                            End If
                            prm.SaveFichier(UnitOfWork1, chemintravail)
                            AgrandrirGroupeGerer()
                            loadParam()
                            ' After a successful save, the name and private fields are cleared and
                            ' locked.
                            prm_nomTextEdit.Text = ""
                            prm_nomTextEdit.Properties.ReadOnly = True
                            prm_priveCheckEdit.Checked = False
                            prm_priveCheckEdit.Properties.ReadOnly = True
                            If avecParam Then
                                prm.saveLignes(UnitOfWork1, fenOrigine)
                            End If
                            ' Set last, so the caller receives the new code only if every step
                            ' above succeeded.
                            m_codeParam = prm.prm_code
                        Catch ex As Exception
                            XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End Try
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                Else
                    prm.Delete()
                    XtraMessageBox.Show("Un paramétrage existe déjà sous ce nom.", "Ajout impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub BarBtnVoirParam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnVoirParam.ItemClick
        If GroupeGerer.Expanded Then
            Call ReduireGroupeGerer()
        Else
            Call AgrandrirGroupeGerer()
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the file of the applied setting and updates its private and default flags; the
    ''' name is not changed. Only the user who created the record may do this. The file is written
    ''' before the flags change and before the commit.
    ''' </summary>
    Private Sub BarBtnMajExistant_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnMajExistant.ItemClick
        Dim chemintravail As String = Ralnono.Core.cheminParametrage.getCheminParametrage()
        Dim prm As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(New BinaryOperator("prm_code", prmApplique, BinaryOperatorType.Equal))
        If Not prm Is Nothing Then
            If prm.prm_user = Environment.UserName Then
                If Not Directory.Exists(chemintravail) Then
                    XtraMessageBox.Show("Le répertoire configuré n'existe pas.", "Repertoire inexistant", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Try
                    If pivOrigine Is Nothing Then
                        fenOrigine.SaveLayoutToXml(chemintravail & prm.prm_fichier)
                    Else
                        pivOrigine.SaveLayoutToXml(chemintravail & prm.prm_fichier)
                    End If
                    prm.prm_prive = prm_priveCheckEdit.Checked
                    prm.prm_defaut = prm_defautCheckEdit.Checked
                    verifDoublonDefaut(prm)
                    prm.SaveFichier(UnitOfWork1, chemintravail)
                    UnitOfWork1.CommitChanges()
                    XtraMessageBox.Show("Le paramétrage " & prm.prm_nom & " a bien été mis à jour.", "Fin de l'opération", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Else
                XtraMessageBox.Show("Vous n'êtes pas le créateur de ce paramétrage.", "Echec de l'opération", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Else
            XtraMessageBox.Show("Ce paramétrage est introuvable.", "Echec de l'opération", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, whether or not anything was saved.
    ''' </summary>
    Private Sub XRUParamGrilleSave_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RalnonoFichierPartage.RefreshAll(UnitOfWork1)
    End Sub
End Class
