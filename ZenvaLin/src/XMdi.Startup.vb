' Builds the main MDI window's startup sequence. On load it keeps only status bars visible and
' shows a modal login dialog. If the login succeeds, it loads the user's menu rights, fetches one
' dossier and, under a wait form, runs history, report, import and schema update steps before
' opening the home child window. OpenAdmin shows or hides navigation items from the active
' MENU_PROFIL rows of the current user's profile, which it looks up through GlobCodeUtilisateur.
' CheckValidUser sets that code and the display name from the Windows logon name. All steps share
' UnitOfWork1 and the global odossier.
Imports DevExpress.Dashboard.Native
Imports DevExpress.Spreadsheet.Compatibility.Excel
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.DirectXPaint.Svg
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports LumisCore
Imports DevExpress.Data.Filtering
Imports System.Security.Cryptography
Imports ZenvaLin.Ralnono.Core

Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stays True until the whole post-login sequence finishes; a failed login or a caught
    ''' exception leaves it True.
    ''' </summary>
    Dim m_isloading = True
    ''' <summary>
    ''' Schema update level that the code compares with the level stored on the dossier.
    ''' </summary>
    Dim versionMaj As String = ""

    Public Sub New()
        ' Skins are initialised before InitializeComponent creates the controls.
        InitSkins()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Initialisations ajoutées après l'appel InitializeComponent().

    End Sub
    Private Sub XMdi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' GlobMdi is published first, so code called later in the load can reach this form.
            GlobMdi = Me
            barDockControlTop.Visible = False
            ' Only bars whose name contains "Status" stay visible, with a case-sensitive match:
            ' "StatusBar" stays and "Main" is hidden.
            For i = 0 To BarManager1.Bars.Count - 1
                If Not BarManager1.Bars(i).BarName.Contains("Status") Then
                    BarManager1.Bars(i).Visible = False
                End If
            Next
            barDockControlBottom.Visible = True
            waitForm.ShowWait(Me, "Chargement de la fenêtre principale")
            GlobFichierParamLog = configUser.GetCheminJson(configUser.typePref.prefLogin)
            ' Called with False before the login and with True only after a successful one.
            MajAdmin(False)

            Dim identification As New XIdentificationLumis(False, Me)
            identification.StartPosition = FormStartPosition.CenterScreen
            ' The wait form is closed before ShowDialog, which blocks until the login dialog is
            ' dismissed.
            waitForm.CloseWait(Me)
            identification.ShowDialog()
            ' If m_res is False, none of the steps below run and only the status bar remains.
            If identification.m_res Then
                waitForm.ShowWait(Me, "Chargement des droits utilisateurs...")
                MajAdmin(True)
                OpenAdmin()
                ' Fetches one DOSSIER with dos_code of at least 1; if none matches, every
                ' dossier-dependent step is skipped, but the wait form still closes and loading
                ' ends.
                odossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                If Not IsNothing(odossier) Then
                    ' Only a positive method replaces the global margin method; zero or a negative
                    ' value keeps the current one.
                    If odossier.soc_methodeCalculMarge > 0 Then
                        globMethodeTauxMarge = odossier.soc_methodeCalculMarge
                    End If
                    ParamDossier(odossier)

                    waitForm.UpdateMessage("Reprise de l'historique...")
                    ' The shared file is initialised before the history is taken over, in this
                    ' order.
                    RalnonoFichierPartage.MajInitFichier(UnitOfWork1)
                    RalnonoFichierPartage.RepriseHisto(UnitOfWork1)

                    waitForm.UpdateMessage("Chargement des éditions...")
                    majRepx()

                    waitForm.UpdateMessage("Mise en mémoire des paramétrages...")
                    RalnonoFichierPartage.ChargeHashTable()


                    waitForm.UpdateMessage("Contrôle de cohérence...")
                    majHeureLivraison2022()
                    ' Supplier article and time-slot imports run only when the dossier's export
                    ' option is set.
                    If odossier.soc_optExportCdeFourn Then
                        Ralnono.Core.Import.importArticlesFournisseur(UnitOfWork1, SplashScreenManager1, Nothing, True, Me)
                        Ralnono.Core.Import.importCreneauFournisseur(UnitOfWork1, SplashScreenManager1, Nothing, True, Me)
                    End If

                    ' The home child receives the navigation bar control and is parented to this
                    ' MDI form.
                    Dim fils As New Xaccueil(Me.NavBarControl1)
                    fils.MdiParent = Me
                    fils.Show()
                    waitForm.CloseWait(Me)


                    versionMaj = "03"
                    ' Plain string comparison: a stored "02", an empty value or any other value
                    ' besides "03" triggers MajDossier("03").
                    If odossier.soc_versionMaj <> versionMaj Then
                        MajDossier(versionMaj)
                    End If

                    Me.Text = My.Application.Info.ProductName & " version " & odossier.soc_numVersionLogiciel & " - " & My.User.Name

                    waitForm.ShowWait(Me, "Chargement du lexique...")
                    GlobLexique.initColl()
                    Ralnono.skin.GridView.initGlobCollImg()

                    '20022023
                    waitForm.UpdateMessage("Génération de la préparation de commande en PDF")
                    ' Saves order preparations from today to two months ahead, for example from 10
                    ' March to 10 May.
                    If (odossier.soc_sauvegarderPrepaCde) Then
                        odossier.sauvegarderPrepaCde(UnitOfWork1, Today, Today.AddMonths(2))
                    End If
                    '20022023 

                    Me.Text = My.Application.Info.ProductName & " version " & My.Application.Info.Version.ToString & " - " & My.User.Name

                    MajStatusBar(UnitOfWork1, odossier)

                    waitForm.CloseWait(Me)
                End If

                waitForm.CloseWait(Me)
                m_isloading = False
            End If

        Catch ex As Exception
            ' Any exception is logged and the wait form closed; m_isloading is not reset.
            Messaging.LogMsg(ex)
            waitForm.CloseWait(Me)
        End Try
    End Sub

    Public Function CheckValidUser() As Boolean
        ' Matches on the Windows logon name; if nothing matches, it returns False without touching
        ' the globals.
        Dim utilisateur = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", System.Environment.UserName))
        If utilisateur Is Nothing Then
            Return False
        End If
        GlobCodeUtilisateur = System.Environment.UserName
        GlobNomUtilisateur = utilisateur.Nom & " " & utilisateur.Prenom
        ' Stamps the last login time; a failed commit is only logged, and the function still
        ' returns True.
        utilisateur.DateDernierConnexion = Now
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
        Return True
    End Function

    Public Sub OpenAdmin()
        Try
            ' Relies on GlobCodeUtilisateur being set beforehand; an unknown user hides the whole
            ' navigation bar.
            Dim utilisateur = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
            If utilisateur Is Nothing Then
                NavBarControl1.Visible = False
                Exit Sub
            End If
            ' AdminRALNONO additionally gets both dashboard items; other profiles leave them as
            ' designed.
            Select Case utilisateur.CodeProfil
                Case SuiviProdEnum.Profil.AdminRALNONO
                    ' affichage complet.
                    NavBarDashboard.Visible = True
                    NavBarDashboardCreator.Visible = True
                Case Else
            End Select
            Dim opprofil = New BinaryOperator("codeProfil", utilisateur.CodeProfil)
            Dim opactif = New BinaryOperator("actif", True)

            ' When the NavBarSemaineType menu exists, an active MENU_PROFIL row for it is created
            ' and committed if missing, so every profile that reaches this code gets that item.
            Dim menuSem = UnitOfWork1.FindObject(Of ORDER.MENU)(New BinaryOperator("menuItem", "NavBarSemaineType"))
            '20220403
            If Not IsNothing(menuSem) Then
                Dim menuProfilSem = UnitOfWork1.FindObject(Of ORDER.MENU_PROFIL)(CriteriaOperator.And(opactif, opprofil, New BinaryOperator("menuItem", menuSem.menuItem)))
                If IsNothing(menuProfilSem) Then
                    menuProfilSem = New ORDER.MENU_PROFIL(UnitOfWork1)
                    menuProfilSem.actif = True
                    menuProfilSem.menuItem = menuSem.menuItem
                    menuProfilSem.codeProfil = utilisateur.CodeProfil
                    UnitOfWork1.CommitChanges()
                End If
            End If

            ' A single collection of the profile's active rows is narrowed per item with Filter,
            ' instead of one FindObject query per item.
            Dim coll = New XPCollection(Of ORDER.MENU_PROFIL)(UnitOfWork1, CriteriaOperator.And(opactif, opprofil))
            For Each group As NavBarGroup In NavBarControl1.Groups
                ' Each group starts hidden and becomes visible as soon as one of its links is
                ' shown.
                group.Visible = False
                For Each item As NavBarItemLink In group.ItemLinks
                    coll.Filter = New BinaryOperator("menuItem", item.ItemName)
                    Dim menuprofil As ORDER.MENU_PROFIL = Nothing
                    If coll.Count > 0 Then
                        menuprofil = coll.Object(0)
                    End If

                    If Not IsNothing(menuprofil) Then
                        item.Visible = True
                        group.Visible = True
                    Else
                        ' Administrateur always sees NavBarProfil, even without a matching row;
                        ' every other unmatched item is hidden.
                        If (utilisateur.CodeProfil = SuiviProdEnum.Profil.Administrateur And item.ItemName = "NavBarProfil") Then
                            item.Visible = True
                            group.Visible = True
                        Else
                            item.Visible = False
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub
    '20220403
    Public Sub OpenAdmin_old()
        ' Applies the same visibility rules as OpenAdmin, but queries once per item and never
        ' creates the NavBarSemaineType row.
        Try
            Dim utilisateur = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
            If utilisateur Is Nothing Then
                NavBarControl1.Visible = False
                Exit Sub
            End If
            Select Case utilisateur.CodeProfil
                Case SuiviProdEnum.Profil.AdminRALNONO
                    ' affichage complet.
                    NavBarDashboard.Visible = True
                    NavBarDashboardCreator.Visible = True
                Case Else
            End Select
            Dim opprofil = New BinaryOperator("codeProfil", utilisateur.CodeProfil)
            Dim opactif = New BinaryOperator("actif", True)
            For Each group As NavBarGroup In NavBarControl1.Groups
                group.Visible = False
                For Each item As NavBarItemLink In group.ItemLinks
                    ' One database lookup per link, combining active, profile and item name.
                    Dim menuprofil = UnitOfWork1.FindObject(Of ORDER.MENU_PROFIL)(CriteriaOperator.And(opactif, opprofil, New BinaryOperator("menuItem", item.ItemName)))
                    If Not IsNothing(menuprofil) Then
                        item.Visible = True
                        group.Visible = True
                    Else
                        If (utilisateur.CodeProfil = SuiviProdEnum.Profil.Administrateur And item.ItemName = "NavBarProfil") Then
                            item.Visible = True
                            group.Visible = True
                        Else
                            item.Visible = False
                        End If
                    End If
                Next
            Next

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

End Class
