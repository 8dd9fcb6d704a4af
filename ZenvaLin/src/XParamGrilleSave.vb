' Saves the current layout of a grid view or a pivot grid as a named, per-user settings set. Each
' set is a PARAM_GRILLE record committed through UnitOfWork1 and an XML layout file in the
' configured directory. The constructor used decides which control is the source and which
' criteria filter the listed records. initCritere may be called next to attach analysis dates,
' type and codes. Saving validates the name, refuses duplicates within the same window, clears any
' other default, commits, then writes the XML. The list of existing sets supports inline renaming,
' deletion of record and file, and overwriting the layout of the applied set.
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.Fichier
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Public Class XParamGrilleSave
    ''' <summary>
    ''' The constructors set exactly one of fenOrigine and pivOrigine and leave the other Nothing,
    ''' and every save path branches on pivOrigine Is Nothing to pick the source.
    ''' </summary>
    Private fenOrigine As DevExpress.XtraGrid.Views.Grid.GridView
    Private pivOrigine As DevExpress.XtraPivotGrid.PivotGridControl
    Private action As String
    Private curParam As Integer
    ''' <summary>
    ''' Combined with the current Windows user name in loadParam, so the list shows only matching
    ''' sets belonging to that user.
    ''' </summary>
    Private critere As DevExpress.Data.Filtering.CriteriaOperator
    'parametre éventuel
    Private dateDebut, dateFin As Date
    Private type As String = ""
    ''' <summary>
    ''' Set only by initCritere; it decides whether the date and type columns are shown and whether
    ''' analysis fields and lines are stored with a new set.
    ''' </summary>
    Private avecParam As Boolean = False
    ''' <summary>
    ''' prm_code of the set whose layout SplModif_Click overwrites.
    ''' </summary>
    Private prmApplique As Integer
    Private dateDebut2, dateFin2 As Date
    Private comparatif As Boolean
    Private reseau As String
    Private cgrCode As Integer
    Private cliCode As Integer
    Private codeArticle As String
    Public Sub New(ByVal pivotOrigine As DevExpress.XtraPivotGrid.PivotGridControl, ByVal critereParam As DevExpress.Data.Filtering.CriteriaOperator, ByVal prmCode As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        critere = critereParam
        fenOrigine = Nothing
        pivOrigine = pivotOrigine
        prmApplique = prmCode
    End Sub
    Public Sub New(ByVal grilleorigine As DevExpress.XtraGrid.Views.Grid.GridView, ByVal critereParam As DevExpress.Data.Filtering.CriteriaOperator, ByVal prmCode As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        critere = critereParam
        Debug.Print(critere.ToString)
        fenOrigine = grilleorigine
        pivOrigine = Nothing
        prmApplique = prmCode

    End Sub
    ''' <summary>
    ''' Initialise les valeurs du paramétrage à sauvegarder
    ''' </summary>
    ''' <param name="debut">date de début du filtre</param>
    ''' <param name="fin">date de fin du filtre</param>
    ''' <param name="unType">type d'analyse choisit</param>
    ''' <param name="chkComparatif">Stocke si ce critère est comparatif</param>
    ''' <param name="debut2">date de début de la période N-1</param>
    ''' <param name="fin2">date de fin de la période N-1</param>
    ''' <param name="sReseau">nom du réseau</param>
    ''' <param name="codeGrpmnt">code du groupement</param>
    ''' <param name="codeCli">code client</param>
    ''' <param name="codeAtelier">code de l'atelier/article</param>
    Public Sub initCritere(ByVal debut As Date, ByVal fin As Date, ByVal unType As String, ByVal chkComparatif As Boolean, ByVal debut2 As Date, ByVal fin2 As Date, ByVal sReseau As String, ByVal codeGrpmnt As Integer, ByVal codeCli As Integer, ByVal codeAtelier As String)
        ' Load reads avecParam once, so this must run before the form is shown for the extra
        ' columns to appear; the values are only copied into a record when a new set is saved.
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
    Private Sub XParamGrilleSave_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Hiding the new-item row and the Append button leaves the save button as the only way to
        ' create a set.
        GridViewParam.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        GridCtrlParam.EmbeddedNavigator.Buttons.Append.Visible = False
        ' Stays disabled until the private box is checked, through
        ' prm_priveCheckEdit_EditValueChanged.
        prm_defautCheckEdit.Enabled = False
        loadParam()
        'On affiche les infos spécifiques au analyse quand on vient de l'analyse
        colprm_dateDebut.Visible = avecParam
        colprm_dateFin.Visible = avecParam
        colprm_type.Visible = avecParam
        If avecParam Then
            ' The increasing indexes keep start date, end date and type in that order among the
            ' visible columns.
            colprm_dateDebut.VisibleIndex = 10
            colprm_dateFin.VisibleIndex = 20
            colprm_type.VisibleIndex = 30
        End If
    End Sub
    Private Sub loadParam()
        ' Re-run after every save and navigator action so the list reflects the committed data.
        XpCollParamGrilles.Criteria = CriteriaOperator.And(critere, New BinaryOperator("prm_user", System.Environment.UserName))
        XpCollParamGrilles.Load()
    End Sub
    Private Sub prm_priveCheckEdit_EditValueChanged(sender As Object, e As EventArgs) Handles prm_priveCheckEdit.EditValueChanged
        ' Only private sets may be default; sauvegarder and ValidateRow also force prm_defaut to
        ' False on non-private sets.
        prm_defautCheckEdit.Enabled = CType(sender, CheckEdit).Checked
    End Sub

    Private Sub SplFermer_Click(sender As Object, e As EventArgs) Handles SplFermer.Click
        Me.Close()
    End Sub

    Private Sub SplEnregistrer_Click(sender As Object, e As EventArgs) Handles SplEnregistrer.Click
        ' An empty name does nothing, with no message.
        If prm_nomTextEdit.Text.Length > 0 Then
            ' The name becomes part of the XML file name, so it must pass the file-name check
            ' before anything is created.
            If isFichierSansExtentionValide(prm_nomTextEdit.Text) Then
                sauvegarder()

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Le nom du paramétrage doit être alphanumérique.", "Nom invalide", MessageBoxButtons.OK, MessageBoxIcon.Information)
                prm_nomTextEdit.Focus()
            End If
        End If
    End Sub

    Private Sub sauvegarder()
        'sauvegarde du fichier de paramétrage 
        Dim repParam As String
        ' The directory is joined to the file name with no separator added, so the configured path
        ' is expected to end with one.
        repParam = FunctionDirectory.getPath("REPPARAMGRILLE")
        If String.IsNullOrEmpty(repParam) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Aucun répertoire configuré.", "Repertoire inexistant", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Not System.IO.Directory.Exists(repParam) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Le répertoire configuré n'existe pas.", "Repertoire inexistant", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The object joins UnitOfWork1 at once; on a duplicate name it is deleted again, so a
        ' later CommitChanges does not persist it.
        Dim paramGrille As New PARAM_GRILLE(UnitOfWork1)
        If pivOrigine Is Nothing Then
            ' The source control's Tag identifies the window; it groups the duplicate and default
            ' checks and prefixes the file name.
            paramGrille.prm_fenetre = fenOrigine.Tag
        Else
            paramGrille.prm_fenetre = pivOrigine.Tag
        End If
        With paramGrille
            .prm_nom = prm_nomTextEdit.Text
            ' With Tag "Ventes", user "user1" and name "Mensuel", this gives
            ' "Ventes_user1_Mensuel.xml".
            .prm_fichier = .prm_fenetre & "_" & System.Environment.UserName & "_" & .prm_nom & ".xml"
            .prm_prive = prm_priveCheckEdit.Checked
            .prm_defaut = prm_defautCheckEdit.Checked
            .prm_user = System.Environment.UserName
        End With
        'on enregistre les paramètres si besoin
        If avecParam Then
            With paramGrille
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
        ' Enforces the private-only default rule even though the checkbox could have been checked
        ' earlier and then the private box unchecked.
        If Not paramGrille.prm_prive Then paramGrille.prm_defaut = False
        If verifDoublonNom(paramGrille) Then
            ' Clearing the other default before Save lets both changes go out in the same commit.
            verifDoublonDefaut(paramGrille)
            paramGrille.Save()
            Try
                ' The record is committed before the XML is written; if writing the layout fails,
                ' the inner catch shows the error and the committed record stays without its file.
                UnitOfWork1.CommitChanges()
                Try
                    If pivOrigine Is Nothing Then
                        fenOrigine.SaveLayoutToXml(repParam & paramGrille.prm_fichier, OptionsLayoutBase.FullLayout)
                    Else
                        pivOrigine.SaveLayoutToXml(repParam & paramGrille.prm_fichier, OptionsLayoutBase.FullLayout)
                    End If
                    ' After a successful save, the list is expanded and reloaded. The name box is
                    ' emptied and made read-only, so this form cannot save a second set.
                    AgrandrirGroupeGerer()
                    loadParam()
                    prm_nomTextEdit.Text = ""
                    prm_nomTextEdit.Properties.ReadOnly = True
                    prm_priveCheckEdit.Checked = False
                    prm_priveCheckEdit.Properties.ReadOnly = True
                    If avecParam Then
                        ' The analysis lines are stored after the record commit and only when
                        ' initCritere was called.
                        paramGrille.saveLignes(UnitOfWork1, fenOrigine)
                    End If
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
            'si un filtre parait par défaut, on décoche les autres filtres
        Else
            paramGrille.Delete()
            DevExpress.XtraEditors.XtraMessageBox.Show("Un paramétrage existe déjà sous ce nom.", "Ajout impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub verifDoublonDefaut(param As PARAM_GRILLE)
        ' Keeps at most one default per window and user. FindObject returns one other default set,
        ' and it is unchecked in the same unit of work for the caller's commit.
        If param.prm_defaut Then
            Dim crFenetre As New DevExpress.Data.Filtering.BinaryOperator("prm_fenetre", param.prm_fenetre)
            Dim crUser As New DevExpress.Data.Filtering.BinaryOperator("prm_user", param.prm_user)
            Dim crDefaut As New DevExpress.Data.Filtering.BinaryOperator("prm_defaut", True)
            ' Excludes the set being checked, so it never conflicts with itself.
            Dim crCode As New DevExpress.Data.Filtering.BinaryOperator("prm_code", param.prm_code, DevExpress.Data.Filtering.BinaryOperatorType.NotEqual)
            Dim prmExistant As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(CriteriaOperator.And(crDefaut, crFenetre, crUser, crCode))
            If Not prmExistant Is Nothing Then
                prmExistant.prm_defaut = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when no other set on the same window has this name. The user is not part of the
    ''' criteria, so names are unique per window across users.
    ''' </summary>
    Private Function verifDoublonNom(param As PARAM_GRILLE) As Boolean
        Dim crFenetre As New DevExpress.Data.Filtering.BinaryOperator("prm_fenetre", param.prm_fenetre)
        Dim crCode As New DevExpress.Data.Filtering.BinaryOperator("prm_code", param.prm_code, DevExpress.Data.Filtering.BinaryOperatorType.NotEqual)
        Dim crNom As New DevExpress.Data.Filtering.BinaryOperator("prm_nom", param.prm_nom)
        Dim prmExistant As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(CriteriaOperator.And(crNom, crFenetre, crCode))
        If Not prmExistant Is Nothing Then Return False
        Return True
    End Function

    Private Sub GridViewParam_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewParam.ValidateRow
        ' A missing or empty name, a non-alphanumeric name and a duplicate each invalidate the row
        ' with its own message.
        If GridViewParam.GetRowCellValue(e.RowHandle, "prm_nom") IsNot Nothing Then
            If CStr(GridViewParam.GetRowCellValue(e.RowHandle, "prm_nom")).Length > 0 Then
                If isFichierSansExtentionValide(CStr(GridViewParam.GetRowCellValue(e.RowHandle, "prm_nom"))) Then
                    e.Valid = True
                    ' A valid edited row follows the same rules as a new save and is committed
                    ' immediately, so grid edits persist on row validation.
                    If verifDoublonNom(GridViewParam.GetRow(e.RowHandle)) Then
                        'si un filtre parait par défaut, on décoche les autres filtres
                        If GridViewParam.GetRowCellValue(e.RowHandle, "prm_prive") = False Then GridViewParam.SetRowCellValue(e.RowHandle, "prm_defaut", False)
                        verifDoublonDefaut(GridViewParam.GetRow(e.RowHandle))
                        Try
                            UnitOfWork1.CommitChanges()
                        Catch ex As Exception
                            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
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

    Private Sub GridCtrlParam_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridCtrlParam.EmbeddedNavigator.ButtonClick
        ' fic_code is read before the set is deleted, because it is needed afterward to remove the
        ' linked FICHIER row.
        Dim idFichier As Integer = 0
        If GridViewParam.RowCount > 0 Then
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                'suppression du fichier xml avant suppression de l'enregistrement de la base
                Dim param As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(New BinaryOperator("prm_code", GridViewParam.GetFocusedRowCellValue("prm_code")))
                If Not IsNothing(param) Then
                    idFichier = param.fic_code
                    Dim rep As String = FunctionDirectory.getPath("REPPARAMGRILLE")
                    Try
                        ' A failed file deletion is reported, but the record is still deleted.
                        IO.File.Delete(rep & param.prm_fichier)
                    Catch ex As Exception
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                    param.Delete()
                End If
                ' Handled stops the navigator's own removal, since the record is deleted here
                ' through the unit of work.
                e.Handled = True
                Try
                    UnitOfWork1.CommitChanges()
                    'Suppression du fichier dans la table fichier
                    Dim fichier As ZenvaLin.ORDER.FICHIER = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.FICHIER)(New BinaryOperator("fic_code", idFichier))
                    If Not IsNothing(fichier) Then
                        UnitOfWork1.Delete(fichier)
                        ' PurgeDeletedObjects physically removes objects marked as deleted before
                        ' the second commit.
                        UnitOfWork1.PurgeDeletedObjects()
                        UnitOfWork1.CommitChanges()
                    End If
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Else
                e.Handled = False
            End If
        End If
        ' Reloads after any navigator click, including when the list is empty.
        loadParam()
    End Sub

    Private Sub SplGerer_Click(sender As Object, e As EventArgs) Handles SplGerer.Click
        ' Toggles the form between a collapsed height of 173 and an expanded height of 450 along
        ' with the group's visibility.
        If GroupeGerer.Expanded Then
            ReduireGroupeGerer()
        Else
            AgrandrirGroupeGerer()
        End If
    End Sub
    Private Sub ReduireGroupeGerer()
        Me.Height = 173
        GroupeGerer.Expanded = False
        GroupeGerer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        SplGerer.Text = "Voir les paramétrages"

    End Sub
    Private Sub AgrandrirGroupeGerer()
        Me.Height = 450
        GroupeGerer.Expanded = True
        GroupeGerer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        SplGerer.Text = "Réduire les paramétrages"
    End Sub

    Private Sub SplModif_Click(sender As Object, e As EventArgs) Handles SplModif.Click
        'sauvegarde du fichier de paramétrage 
        Dim repParam As String
        repParam = FunctionDirectory.getPath("REPPARAMGRILLE")
        ' Only the creator of the applied set may overwrite it. Only the XML file is rewritten,
        ' without the FullLayout option used at first save, and the record itself is unchanged.
        Dim param As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(New BinaryOperator("prm_code", prmApplique))
        If Not param Is Nothing Then
            If param.prm_user = System.Environment.UserName Then
                Try
                    If pivOrigine Is Nothing Then
                        fenOrigine.SaveLayoutToXml(repParam & param.prm_fichier)
                    Else
                        pivOrigine.SaveLayoutToXml(repParam & param.prm_fichier)
                    End If
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le paramétrage " & param.prm_nom & " a bien été mis à jour.", "Fin de l'opération", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Vous n'êtes pas le créateur de ce paramétrage.", "Echec de l'opération", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Ce paramétrage est introuvable.", "Echec de l'opération", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
