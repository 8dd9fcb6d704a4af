' A form that manages user profiles and their per-menu access rights, with every grid edit saved
' through the one shared UnitOfWork1. On load, each navigation bar link is first recorded as a
' MENU row, and every profile then builds its rights rows. Only after that are the grids set up.
' Focusing a profile filters the rights grid to that profile and sets which columns may be edited.
' On close, the tiles of the child form tagged "Accueil" are rebuilt from the saved rights.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Skin
Imports DevExpress.XtraLayout
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraNavBar
Imports ZenvaLin.Ralnono.Core.Messaging
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering


Public Class XProfilUtilisateur

    ''' <summary>
    ''' Navigation bar supplied by the caller; memoriserMenu reads its groups and links during Load,
    ''' so it must be set through the constructor.
    ''' </summary>
    Private oNavBarCtrl As NavBarControl
    ''' <summary>
    ''' First DOSSIER whose dos_code is 1 or more, looked up again both on load and on close.
    ''' </summary>
    Private oDoss As ORDER.DOSSIER

    Public Sub New(ByVal oNavBar As NavBarControl)
        InitializeComponent()
        oNavBarCtrl = oNavBar
    End Sub

    ''' <summary>
    ''' Runs only inside an MDI parent, since MdiParent is dereferenced without a check; each
    ''' sibling tagged "Accueil" gets its tiles rebuilt.
    ''' </summary>
    Private Sub XProfilUtilisateur_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim x As Integer
        x = MdiParent.MdiChildren.Length - 1

        For i = 0 To x
            If Not (IsNothing(MdiParent.MdiChildren(i).Tag)) Then
                If MdiParent.MdiChildren(i).Tag.Equals("Accueil") Then
                    Dim baseScreen As Xaccueil
                    ' The implicit conversion assumes the child tagged "Accueil" is an Xaccueil;
                    ' any other form type with that tag would make this assignment throw.
                    baseScreen = MdiParent.MdiChildren(i)
                    XMdi.OpenAdmin()
                    ZenvaLin.Ralnono.Core.waitForm.ShowWait(Me, "Mise à jour profil utilisateur")
                    ' The DOSSIER is read again here so InitTuile works with the record as it
                    ' stands after the edits on this form.
                    oDoss = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                    ZenvaLin.Ralnono.skin.Menu.InitTuile(UnitOfWork1, oDoss, baseScreen.SvgImageCollection1, XMdi.NavBarControl1, baseScreen.TileControl1)
                    ZenvaLin.Ralnono.Core.waitForm.CloseWait(Me)
                End If
            End If
        Next


    End Sub

    Private Sub XProfilUtilisateur_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' memoriserMenu must run before the grids are configured, because it creates the MENU and
        ' rights rows those grids show.
        memoriserMenu()

        ZenvaLin.Ralnono.skin.GridView.GridNoFilter(GrdVwProfil, UnitOfWork1)
        ZenvaLin.Ralnono.skin.GridView.GridFilter(GridViewMenu, UnitOfWork1)
        ' The rights grid offers no new item row: its rows come only from creerDroitsMenu.
        GridViewMenu.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        GridViewMenu.OptionsView.ShowFooter = True
        GridCtrlDroits.UseEmbeddedNavigator = False
        oDoss = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))

        ' When no DOSSIER exists, both touch columns keep their designer visibility.
        If IsNothing(oDoss) = False Then
            If oDoss.soc_tactilViaProfil = True Then
                coltactilVente.Visible = True
                ' Indexes 2 and 3 place the two touch columns right after the first two visible
                ' columns.
                coltactilVente.VisibleIndex = 2
                coltactilAchat.Visible = True
                coltactilAchat.VisibleIndex = 3
            Else
                coltactilVente.Visible = False
                coltactilAchat.Visible = False

            End If
        End If
    
    End Sub

    
    ''' <summary>
    ''' Registers each navigation link as a MENU row keyed by its ItemName, then has every profile
    ''' in XpCollProfil create its rights.
    ''' </summary>
    Private Sub memoriserMenu()
        Dim oDroitMenu As ORDER.MENU
        Dim frmParent As XMdi
        Dim grp As NavBarGroup
        Dim lnk As NavBarItemLink
        frmParent = MdiParent

        For Each grp In oNavBarCtrl.Groups
            For Each lnk In grp.ItemLinks

                ' If a link name repeats in another group and its first record was committed, this
                ' lookup finds that record, so no second row is created.
                oDroitMenu = UnitOfWork1.FindObject(Of ORDER.MENU)(New BinaryOperator("menuItem", lnk.ItemName))
                Debug.Print(grp.Name & " :" & lnk.ItemName)
                If oDroitMenu Is Nothing Then
                    oDroitMenu = New ORDER.MENU(UnitOfWork1, lnk.ItemName, lnk.Caption)
                    ' Each new menu is committed on its own, so a failed commit is logged and the
                    ' loop moves on to the next link.
                    oDroitMenu.Save()


                    Try
                        UnitOfWork1.CommitChanges()
                    Catch ex As Exception
                        LogMsg(ex)
                    End Try

                End If
            Next

        Next

        ' Clearing the criteria makes XpViewMenu list every menu.
        XpViewMenu.Criteria = Nothing


        Dim oprofil As ORDER.UTILISATEUR_PROFIL

        ' Profiles get their rights only after all menu records exist, so the new menus are
        ' included.
        For Each oprofil In XpCollProfil
            oprofil.creerDroitsMenu(UnitOfWork1)

        Next

    End Sub

    Private Sub GrdVwProfil_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GrdVwProfil.FocusedRowChanged
        ' The code and name are unlocked for every row, the new item row included; the profile 99
        ' branch below locks them again.
        colCodeProfil.OptionsColumn.AllowEdit = True
        colCodeProfil.OptionsColumn.ReadOnly = False
        colNomProfil.OptionsColumn.AllowEdit = True
        colNomProfil.OptionsColumn.ReadOnly = False

        ' On the filter row or the new item row, the rights grid keeps its previous filter, and
        ' the code and name stay editable so a new profile can be entered.
        If e.FocusedRowHandle = GridControl.AutoFilterRowHandle Then
            Exit Sub
        ElseIf e.FocusedRowHandle = GridControl.NewItemRowHandle Then

            Exit Sub
        End If

        Dim prof As ORDER.UTILISATEUR_PROFIL
        prof = GrdVwProfil.GetRow(e.FocusedRowHandle)
        If IsNothing(prof) = False Then


            ' The rights grid then shows only MENU_PROFIL rows whose codeProfil equals the focused
            ' profile's code.
            XpCollMenuProfil.Criteria = New BinaryOperator("codeProfil", prof.CodeProfil)

            CheckCocherDecocher.Enabled = True
            colactif.OptionsColumn.AllowEdit = True
            colactif.OptionsColumn.ReadOnly = False

            colOrdreTuile.OptionsColumn.AllowEdit = True
            colOrdreTuile.OptionsColumn.ReadOnly = False

            ' For AdminRALNONO, the check-all box, code, name and actif are locked, while tile
            ' order stays editable.
            If prof.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO Then
                CheckCocherDecocher.Enabled = False
                colCodeProfil.OptionsColumn.AllowEdit = False
                colCodeProfil.OptionsColumn.ReadOnly = True
                colNomProfil.OptionsColumn.AllowEdit = False
                colNomProfil.OptionsColumn.ReadOnly = True
                colactif.OptionsColumn.AllowEdit = False
                colactif.OptionsColumn.ReadOnly = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Example: a code of 0 is rejected as not positive; a code of 5 with an empty name is rejected
    ''' as missing its name.
    ''' </summary>
    Private Sub GrdVwProfil_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GrdVwProfil.ValidateRow
        Dim prof As ORDER.UTILISATEUR_PROFIL
        prof = e.Row
        ' A profile is accepted only with CodeProfil above 0 and a non-empty NomProfil. If the
        ' commit throws, creerDroitsMenu is skipped, the error is logged and the row is marked
        ' invalid.
        If prof.CodeProfil > 0 Then
            If Not IsNothing(prof.NomProfil) Then
                If prof.NomProfil.Length > 0 Then
                    e.Valid = True

                    Try
                        UnitOfWork1.CommitChanges()
                        ' Rights are created after the commit, so a newly entered profile gets its
                        ' MENU_PROFIL rows once it is saved.
                        prof.creerDroitsMenu(UnitOfWork1)
                    Catch ex As Exception
                        LogMsg(ex)
                        e.Valid = False
                        e.ErrorText = ex.Message
                    End Try


                Else
                    e.Valid = False
                    e.ErrorText = "Le champ NomProfil est obligatoire."
                End If
            Else
                e.Valid = False
                e.ErrorText = "Le champ NomProfil est obligatoire."
            End If

        Else
            e.Valid = False
            e.ErrorText = "Le champ CodeProfil doit être positif."
        End If


    End Sub

    ''' <summary>
    ''' Only the Remove button is handled here; every other navigator button passes through
    ''' unchanged. A remove is cancelled through e.Handled unless the profile is neither
    ''' AdminRALNONO nor Administrateur, no UTILISATEUR has its code, and the user confirms.
    ''' </summary>
    Private Sub GrdCtlProfil_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlProfil.EmbeddedNavigator.ButtonClick

        If XpCollProfil.Count > 0 Then
            Dim oProfil As ORDER.UTILISATEUR_PROFIL
            ' The profile to remove is taken from the CurrencyManager bound to XpCollProfil, not
            ' from the grid's focused handle.
            oProfil = CType(CType(Me.BindingContext.Item(XpCollProfil), CurrencyManager).Current, ORDER.UTILISATEUR_PROFIL)
            If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
                If oProfil.CodeProfil <> SuiviProdEnum.Profil.AdminRALNONO Then
                    If oProfil.CodeProfil <> SuiviProdEnum.Profil.Administrateur Then
                    Dim oUtilisateur As ORDER.UTILISATEUR

                        oUtilisateur = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeProfil", oProfil.CodeProfil))
                        If oUtilisateur Is Nothing Then

                            If XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer ce profil?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                                ' The rights rows are removed before the profile, and both
                                ' deletions are saved by the single commit below.
                                oProfil.supprimerDroitsMenu(UnitOfWork1)
                                oProfil.Delete()

                                e.Handled = True
                                Try
                                    UnitOfWork1.CommitChanges()
                                Catch ex As Exception
                                    LogMsg(ex)
                                    ' On failure, the transaction is rolled back and both
                                    ' collections are reloaded so the grids show the stored state
                                    ' again.
                                    UnitOfWork1.RollbackTransaction()
                                    XpCollProfil.Reload()
                                    XpCollMenuProfil.Reload()
                                End Try
                            Else
                                e.Handled = True
                            End If
                        Else
                            e.Handled = True
                            XtraMessageBox.Show("Il existe des utilisateurs rattachés à ce profil.", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        e.Handled = True
                        XtraMessageBox.Show("Le profil Administrateur ne peut pas être supprimé.", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    e.Handled = True
                    XtraMessageBox.Show("Le profil AdminRALNONO ne peut pas être supprimé.", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If
        End If
    End Sub


    Private Sub CheckCocherDecocher_CheckedChanged(sender As Object, e As EventArgs) Handles CheckCocherDecocher.CheckedChanged
        ' XpCollMenuProfil is filtered to the focused profile, so only that profile's rights are
        ' switched, then saved in one commit.
        For Each mnuProfil As ORDER.MENU_PROFIL In XpCollMenuProfil
            mnuProfil.actif = CheckCocherDecocher.Checked
        Next
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each edited rights row is saved as soon as it is validated; a failed commit is only logged
    ''' and the row still counts as valid.
    ''' </summary>
    Private Sub GridViewMenu_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewMenu.ValidateRow
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
End Class
