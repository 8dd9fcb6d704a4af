' Manages the user list as a master/detail pair of grids. Selecting a user filters the site grid
' to that user's site links, and validating a row in either grid commits the shared unit of work.
' Editing the name or first name rebuilds the login as "nom.prenom". Deleting through the grid
' navigator removes the user's site links before the user and rolls back on failure. Closing the
' form inside an MDI parent rebuilds the tiles of the child tagged "Accueil" from the first
' dossier whose code is at least 1.
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering


Public Class XUtilisateursListe

    ''' <summary>
    ''' Set once by the constructor; when true, the user grid gets a Tag value that differs from the
    ''' unfiltered case.
    ''' </summary>
    Private CheckSeulementconnecte As Boolean
    Dim chemin As String = ""
    ''' <summary>
    ''' Set on close to the dossier used to rebuild the home tiles.
    ''' </summary>
    Dim oDoss As ORDER.DOSSIER

    Public Sub New(ByVal seulementConnecte As Boolean)
        InitializeComponent()
        Me.CheckSeulementconnecte = seulementConnecte
        If CheckSeulementconnecte Then
            ' For a grid named "GrdVwUser", the Tag becomes "GrdVwUser_connecte".
            GrdVwUser.Tag = Me.GrdVwUser.Name & "_connecte"
        End If
    End Sub

    Private Sub XUtilisateursListe_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not IsNothing(MdiParent) Then
            Dim vForm As Xaccueil
            ' Every MDI child is scanned, and each child tagged "Accueil" reopens the admin menu
            ' and regenerates the tiles, so several matching children would each trigger a
            ' rebuild.
            For i = 0 To MdiParent.MdiChildren.Length - 1
                ' Tested first because calling Equals on a Nothing Tag would throw.
                If Not MdiParent.MdiChildren(i).Tag Is Nothing Then
                    If MdiParent.MdiChildren(i).Tag.Equals("Accueil") Then
                        vForm = MdiParent.MdiChildren(i)
                        XMdi.OpenAdmin()
                        waitForm.ShowWait(Me, "Mise à jour profil utilisateur")
                        ' The criterion matches dos_code >= 1; FindObject returns a single
                        ' matching object, or Nothing when none exists.
                        oDoss = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                        Ralnono.skin.Menu.InitTuile(UnitOfWork1, oDoss, vForm.SvgImageCollection1, XMdi.NavBarControl1, vForm.TileControl1)
                        waitForm.CloseWait(Me)
                    End If
                End If
            Next i
        End If
    End Sub

    Private Sub XUtilisateursListe_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Reloads on every activation so that changes made in other forms appear when the user
        ' returns to this one.
        XpCollUtilisateurs.Reload()
    End Sub

    Private Sub XUtilisateursListe_Load(sender As Object, e As EventArgs) Handles Me.Load

        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridFilter(GrdVwUser, UnitOfWork1)
        Ralnono.skin.GridView.GridFilter(GridViewUserSite, UnitOfWork1)
        ' The site grid offers no new-item row; its rows are only edited, not typed in.
        GridViewUserSite.OptionsView.NewItemRowPosition = NewItemRowPosition.None
        GridViewUserSite.OptionsView.ShowFooter = True
        GridCtrl.UseEmbeddedNavigator = False

        chemin = configUser.GetCheminJson(configUser.typePref.prefLogin)

    End Sub

    Private Sub GrdVwUser_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GrdVwUser.FocusedRowChanged
        ' The auto-filter row and the new-item row have no UTILISATEUR behind them, so they are
        ' skipped before GetRow.
        If e.FocusedRowHandle = GridControl.AutoFilterRowHandle Then Return
        If e.FocusedRowHandle = GridControl.NewItemRowHandle Then Return
        Dim oUser As UTILISATEUR = GrdVwUser.GetRow(e.FocusedRowHandle)
        If Not oUser Is Nothing Then
            oUser.genererSite(Me.UnitOfWork1)
            ' Filters the detail collection by comparing CodeUtilisateur with the selected user
            ' object itself.
            Me.XpCollUserSite.Criteria = New BinaryOperator("CodeUtilisateur", oUser)
        End If

    End Sub

    Private Sub GrdVwUser_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GrdVwUser.CellValueChanged
        Dim logg As String = ""
        ' Both branches build the same value. For example, Nom "Dupont" and Prénom "Marie" give
        ' the login "Dupont.Marie". A Nothing cell concatenates as an empty string, so with only
        ' Nom set the login becomes "Dupont.".
        Select Case e.Column.FieldName
            Case Me.colNom.FieldName
                logg = Me.GrdVwUser.GetFocusedRowCellValue(Me.colNom) & "." & Me.GrdVwUser.GetFocusedRowCellValue(Me.colPrenom)
                Me.GrdVwUser.SetFocusedRowCellValue(Me.collogin, logg)
            Case Me.colPrenom.FieldName
                logg = Me.GrdVwUser.GetFocusedRowCellValue(Me.colNom) & "." & Me.GrdVwUser.GetFocusedRowCellValue(Me.colPrenom)
                Me.GrdVwUser.SetFocusedRowCellValue(Me.collogin, logg)
        End Select

    End Sub

    ''' <summary>
    ''' Checks CodeUtilisateur, Nom, Prenom, CodeProfil and Email in that order, and the first
    ''' failure sets the error text. Email is optional: Nothing passes, while a set value must pass
    ''' EmailValide. Only a valid row commits and then refreshes the JSON memo through configUser. A
    ''' commit failure is only logged, and the row still counts as valid.
    ''' </summary>
    Private Sub GrdVwUser_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrdVwUser.ValidateRow
        Dim vUser As UTILISATEUR = CType(e.Row, UTILISATEUR)
        If Not vUser.CodeUtilisateur Is Nothing Then
            If vUser.CodeUtilisateur.Length > 0 Then
                If Not vUser.Nom Is Nothing Then
                    If vUser.Nom.Length > 0 Then
                        If Not vUser.Prenom Is Nothing Then
                            If vUser.Prenom.Length > 0 Then
                                ' A CodeProfil of 0 or below counts as no profile selected.
                                If vUser.CodeProfil > 0 Then
                                    If Not vUser.Email Is Nothing Then
                                        If Ralnono.Core.Mail.EmailValide(vUser.Email) Then
                                            e.Valid = True
                                        Else
                                            e.Valid = False
                                            e.ErrorText = "L'adresse mail n'est pas valide."
                                        End If
                                    Else
                                        e.Valid = True
                                    End If
                                    If e.Valid Then
                                        Try
                                            UnitOfWork1.CommitChanges()
                                            configUser.MemoJsonApi(UnitOfWork1)
                                        Catch ex As Exception
                                            Messaging.LogMsg(ex)
                                        End Try
                                    End If
                                Else
                                    e.Valid = False
                                    e.ErrorText = "Le champ Profil est obligatoire."
                                End If

                            Else
                                e.Valid = False
                                e.ErrorText = "Le champ Prénom est obligatoire."
                            End If
                        Else
                            e.Valid = False
                            e.ErrorText = "Le champ Prénom est obligatoire."
                        End If

                    Else
                        e.Valid = False
                        e.ErrorText = "Le champ Nom est obligatoire."
                    End If
                Else
                    e.Valid = False
                    e.ErrorText = "Le champ Nom est obligatoire."
                End If

            Else
                e.Valid = False
                e.ErrorText = "Le champ CodeUtilisateur est obligatoire."
            End If
        Else
            e.Valid = False
            e.ErrorText = "Le champ CodeUtilisateur est obligatoire."
        End If

    End Sub

    Private Sub GrdCtlUser_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlUser.EmbeddedNavigator.ButtonClick
        ' Remove is acted on only when the collection has items; the current user is taken from
        ' the form's CurrencyManager for that collection.
        If XpCollUtilisateurs.Count > 0 Then
            Dim oUtilisateur As UTILISATEUR
            oUtilisateur = TryCast(Me.BindingContext(Me.XpCollUtilisateurs), CurrencyManager).Current
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cet utilisateur?", "Demande de confirmation", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    ' The site links are removed before the user is deleted, so the single commit
                    ' below covers both.
                    oUtilisateur.supprimerUserSite(Me.UnitOfWork1)
                    oUtilisateur.Delete()
                    ' Handled stops the navigator's own removal because the deletion is done here;
                    ' answering No also sets Handled, so nothing is removed.
                    e.Handled = True
                    Try
                        Me.UnitOfWork1.CommitChanges()
                    Catch ex As Exception
                        Messaging.LogMsg(ex)
                        ' On failure the transaction is rolled back and both collections are
                        ' reloaded, so the grids show the stored state again.
                        Me.UnitOfWork1.RollbackTransaction()
                        XpCollUtilisateurs.Reload()
                        XpCollUserSite.Reload()
                    End Try
                Else
                    e.Handled = True
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears usi_principal on every row of the currently filtered site collection except the one
    ''' whose usi_code equals ligneCoche, committing after each row. This leaves only that row
    ''' flagged among the listed rows. Any exception is logged and makes the function return False.
    ''' </summary>
    Private Function decocherPrincipal(ByVal ligneCoche As Integer) As Boolean
        Try
            If XpCollUserSite.Count > 0 Then
                Dim oUs As ORDER.UTILISATEUR_SITE
                For Each oUs In XpCollUserSite
                    If oUs.usi_code <> ligneCoche Then
                        oUs.usi_principal = False
                    End If
                    Me.UnitOfWork1.CommitChanges()
                Next
            End If
            Return True
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    Private Sub GridViewUserSite_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridViewUserSite.ValidateRow
        Dim vUserSite As ORDER.UTILISATEUR_SITE = CType(e.Row, ORDER.UTILISATEUR_SITE)
        Try
            ' The edited row is committed first. Then, if it is marked principal, the other rows
            ' are cleared and the collection is reloaded to show the new flags. For example,
            ' ticking principal on usi_code 7 leaves only row 7 flagged.
            UnitOfWork1.CommitChanges()
            If vUserSite.usi_principal = True Then
                decocherPrincipal(vUserSite.usi_code)
                Me.XpCollUserSite.Reload()
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnExport.ItemClick
        ' Lets the user choose an .xls file, starting in the Documents folder, and exports the
        ' user grid as currently displayed.
        Dim sfd As New SaveFileDialog
        With sfd
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .Title = "Enregistrer le fichier"
            .Filter = "Fichier (*.xls)|*.xls"
            .FileName = "ListeUtilisateur.xls"
        End With
        If sfd.ShowDialog() = DialogResult.OK Then
            Me.GrdVwUser.ExportToXls(sfd.FileName)
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
