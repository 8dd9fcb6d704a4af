' Upgrades the open company file (odossier) and its data to the running program version from the
' MDI main form, and opens child windows without opening the same one twice. MajDossier asks for
' confirmation, reloads odossier into UnitOfWork1, runs a fixed sequence of upgrade steps, stamps
' the software and upgrade versions, fills missing defaults and commits. Every step shares
' UnitOfWork1, and most commit after each changed record and catch their own exceptions with
' LogMsg, so one failing step does not stop the others. MajChamps instead rethrows SQL errors;
' these leave MajDossier through its Finally, which closes the wait form and skips the success
' message.
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.FonctionsDivers
Imports ZenvaLin.Ralnono.Core.FonctionsModules
Imports ZenvaLin.Ralnono.Core.FonctionsModules.Rib
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Export
Imports DevExpress.Export
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Native
Imports DevExpress.XtraReports.Menu
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Printing
Imports DevExpress.XtraReports.UserDesigner.Native
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core.Messaging
Imports System.Management
Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These are process-wide DevExpress settings, so they affect every skinned form and control
    ''' created after this call, including the default Verdana 8 font.
    ''' </summary>
    Sub InitSkins()
        SkinManager.EnableFormSkins()
        BonusSkins.Register()
        DevExpress.Utils.AppearanceObject.DefaultFont = New System.Drawing.Font("Verdana", 8)
        WindowsFormsSettings.AllowDpiScale = True


    End Sub
    ''' <summary>
    ''' Tag serves as the window identity: a child matches only when its Tag equals the candidate's
    ''' Tag, so windows with no Tag never match. On a match the ByRef argument is replaced by the
    ''' already open child, so the caller then works with that instance instead of the new one.
    ''' </summary>
    Private Function fenetreExisteDeja(ByRef fenetre As Form) As Boolean
        For i As Integer = 0 To Me.MdiChildren.Length - 1
            If Not Me.MdiChildren.ElementAt(i).Tag Is Nothing Then
                If Me.MdiChildren.ElementAt(i).Tag.Equals(fenetre.Tag) Then

                    fenetre = Me.MdiChildren.ElementAt(i)
                    Return True
                End If
            End If
        Next

        Return False
    End Function
    ''' <summary>
    ''' Because f is ByRef, after the call the caller's variable refers to the window actually
    ''' displayed, which is either the existing child brought forward or the new one attached to
    ''' this MDI parent.
    ''' </summary>
    Private Sub afficherFenetre(ByRef f As Form)

        Ralnono.Core.waitForm.ShowWait(Me, "Chargement de la fenêtre [" & f.Text & "]")
        Try


            If fenetreExisteDeja(f) Then
                f.BringToFront()
            Else


                f.MdiParent = Me
                f.Show()

            End If

        Catch ex As Exception
            ' Opening errors are shown to the user, not thrown, so execution always reaches
            ' CloseWait below and the wait form is closed.
            XtraMessageBox.Show(ex.Message, "Impossible d'ouvrir la fenêtre: " & f.Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Ralnono.Core.waitForm.CloseWait(Me)
    End Sub
    Public Sub MajDossier(versionMaj As String)
        ' Nothing happens when no dossier is open or when the user answers No.
        If Not IsNothing(odossier) Then
            Dim dr = XtraMessageBox.Show("Voulez-vous effectuer la mise à jour du dossier ?", "Mise à jour dossier", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = DialogResult.Yes Then
                waitForm.ShowWait(Me, "Mise à jour du dossier")
                Try
                    ' Reload discards values cached in UnitOfWork1 so that the steps below start
                    ' from the database state of odossier.
                    UnitOfWork1.Reload(odossier)
                    MajBase()
                    MajTypeDoc()
                    MajParamGpe()
                    MajTypeClient()
                    MajChamps()
                    MajLexique()
                    majTypeCateg()
                    majClientReglManquant()
                    majHeureLivraison()
                    majvendeur()
                    majSemaineType()
                    majVueArticle()
                    ' These fields are only set on the object here. Because every step shares
                    ' UnitOfWork1, any step that commits after this point, such as MajMarge, also
                    ' saves them; otherwise the final CommitChanges does.
                    odossier.soc_numVersionLogiciel = My.Application.Info.Version.ToString
                    odossier.soc_versionMaj = versionMaj
                    MajMarge()
                    ' A missing mode and a stored 0 are both replaced by ParPrix, so older rows
                    ' holding zero are treated the same as unset ones.
                    If IsNothing(odossier.soc_modeCalculHt) Then odossier.soc_modeCalculHt = SuiviProdEnum.ModeCalculHt.ParPrix
                    If odossier.soc_modeCalculHt = 0 Then odossier.soc_modeCalculHt = SuiviProdEnum.ModeCalculHt.ParPrix
                    ' The same default is also written in SQL by MajChamps; this line covers the
                    ' copy held in memory.
                    If IsNothing(odossier.soc_optArtActiveImprime) Then odossier.soc_optArtActiveImprime = True

                    ' Past stock bounds are moved to the current year. For example, if this runs
                    ' in June with a start date of March 3 and an end date of last December, they
                    ' become January 1 and December 31 of this year. A start date earlier today is
                    ' also reset.
                    If odossier.soc_dateDebStock < Date.Now Then
                        odossier.soc_dateDebStock = DateSerial(Date.Now.Year, 1, 1)
                    End If
                    If odossier.soc_dateFinStock < Date.Now Then
                        odossier.soc_dateFinStock = DateSerial(Date.Now.Year, 12, 31)
                    End If

                    UnitOfWork1.CommitChanges()
                Finally
                    ' Finally closes the wait form even when a step throws. The success message is
                    ' after the Try, so it appears only if no exception escaped.
                    waitForm.CloseWait(Me)
                End Try
                XtraMessageBox.Show("Mise à jour du dossier réussie.", "Réussie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Registers the article grid export layout file as a PARAM_GRILLE record for the current user,
    ''' but only when that file exists in the dossier's grid folder.
    ''' </summary>
    Sub majVueArticle()
        Dim sDossier As String = ""

        Dim nomVue As String = "GrvArticle_ExportMajTarif.xml"
        Dim pathGrille As String = ""
        Dim oParamGrille As PARAM_GRILLE = Nothing
        Try

            If Not IsNothing(odossier) Then
                sDossier = odossier.soc_repertoireGrille
                ' The folder and file name are joined by plain concatenation, so
                ' soc_repertoireGrille must already end with a path separator for File.Exists to
                ' find the file.
                pathGrille = sDossier & nomVue
                If File.Exists(pathGrille) Then
                    oParamGrille = UnitOfWork1.FindObject(Of PARAM_GRILLE)(CriteriaOperator.And( _
                    New BinaryOperator("prm_nom", "Export Maj Tarif"), _
                    New BinaryOperator("prm_fenetre", "GrvArticle"), _
                    New BinaryOperator("prm_user", GlobCodeUtilisateur)))
                    ' An existing record with the same name, window and user is reused, so running
                    ' the upgrade again does not create duplicates.
                    If IsNothing(oParamGrille) Then
                        oParamGrille = New PARAM_GRILLE(UnitOfWork1)
                        oParamGrille.prm_nom = "Export Maj Tarif"
                        oParamGrille.prm_fenetre = "GrvArticle"
                        oParamGrille.prm_user = GlobCodeUtilisateur
                        oParamGrille.prm_fichier = nomVue
                    End If
                    ' The commit comes before SaveFichier, so a newly created record is already
                    ' persisted when SaveFichier receives the same unit of work and folder.
                    UnitOfWork1.CommitChanges()
                    oParamGrille.SaveFichier(UnitOfWork1, sDossier)

                End If


            End If

        Catch ex As Exception
            ' Failures are only logged, so MajDossier goes on with its next step.
            LogMsg(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Runs only in billing mode. Each client of type CLIENT that has no payment template receives
    ''' one default template from ReglementParDefaut.
    ''' </summary>
    Sub majClientReglManquant()
        Try
            If globModeFacturation Then
                Dim clients As New XPCollection(Of CLIENT)(UnitOfWork1)
                clients.Criteria = New BinaryOperator("cli_type", "CLIENT")
                If clients.Count > 0 Then
                    For Each client As CLIENT In clients
                        If client.CLIENT_MODELE_REGLEMENTs.Count = 0 Then
                            ReglementParDefaut(client)
                        End If
                    Next
                End If
            End If


        Catch ex As Exception
            LogMsg(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Copies the default due-date condition of the first DOSSIER with dos_code &gt;= 1 into a new
    ''' CLIENT_MODELE_REGLEMENT for the client. If any link in the chain is missing (dossier,
    ''' default due date, condition model, its payment line, or the client), nothing is created and
    ''' no error is raised.
    ''' </summary>
    Sub ReglementParDefaut(oClient As CLIENT)
        Try
            Dim oDossierDefaut As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(oDossierDefaut) Then
                If Not IsNothing(oDossierDefaut.soc_echeanceParDefaut) Then
                    Dim oConditionModele As CONDITION_MODELE = UnitOfWork1.FindObject(Of CONDITION_MODELE)(New BinaryOperator("cmd_code", oDossierDefaut.soc_echeanceParDefaut))
                    If Not IsNothing(oConditionModele) Then
                        ' FindObject returns a single payment line, so only one line is copied
                        ' even if the condition model has several.
                        Dim oCrMdlReg As CONDITION_MODELE_REGLEMENT = UnitOfWork1.FindObject(Of CONDITION_MODELE_REGLEMENT)(New BinaryOperator("cmd_code", oConditionModele.cmd_code))
                        If Not IsNothing(oCrMdlReg) Then
                            If Not IsNothing(oClient) Then
                                Dim oRegClient As New CLIENT_MODELE_REGLEMENT(UnitOfWork1)
                                oRegClient.cli_code = oClient
                                oRegClient.cmd_code = oConditionModele.cmd_code

                                oRegClient.mre_code = oCrMdlReg.mre_code
                                oRegClient.cte_code = oCrMdlReg.cte_code
                                oRegClient.ccr_nbJour = oCrMdlReg.cre_nbJour
                                oRegClient.ccr_leJour = oCrMdlReg.cre_leJour
                                oRegClient.ccr_solde = oCrMdlReg.cre_solde
                                oRegClient.ccr_repartition = oCrMdlReg.cre_repartition
                                ' The copied line is flagged as the client's default payment rule.
                                oRegClient.ccr_pardefaut = True
                                ' Committing once per client means clients handled before a later
                                ' failure keep their new record.
                                UnitOfWork1.CommitChanges()
                            End If

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Repairs delivery times stored on a fixed day instead of on the delivery date. Hour and
    ''' minute are moved onto the delivery date, and seconds are dropped.
    ''' </summary>
    Sub majHeureLivraison()
        Dim commands As New XPCollection(Of DOCENTETE)(UnitOfWork1)
        Dim DateLiv As Date = Date.MinValue
        Try
            ' The two string bounds select doe_heurelivraison values that fall within one fixed
            ' calendar day.
            commands.Criteria = CriteriaOperator.And(New BinaryOperator("doe_heurelivraison", "2000-01-01", BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_heurelivraison", "2000-01-02", BinaryOperatorType.Less))
            If commands.Count > 0 Then
                For Each commande As DOCENTETE In commands


                    ' Orders whose delivery date is Date.MinValue are skipped, since they have no
                    ' real date to move the time onto.
                    If Not IsNothing(commande.doe_datelivraison) And Date.MinValue.CompareTo(commande.doe_datelivraison) <> 0 Then

                        ' Rewritten only when the date parts differ. Example: with a delivery date
                        ' on the 14th and a stored time of 09:30:45 on another day,
                        ' doe_heurelivraison becomes the 14th at 09:30:00.
                        If commande.doe_datelivraison.Date.CompareTo(commande.doe_heurelivraison.Date) <> 0 Then

                            DateLiv = DateSerial(commande.doe_datelivraison.Year, commande.doe_datelivraison.Month, commande.doe_datelivraison.Day)
                            DateLiv = DateLiv.AddHours(commande.doe_heurelivraison.Hour)
                            DateLiv = DateLiv.AddMinutes(commande.doe_heurelivraison.Minute)
                            commande.doe_heurelivraison = DateLiv
                            UnitOfWork1.CommitChanges()
                        End If

                    End If
                Next

            End If
            ' The second pass applies the same repair to every document dated from the first day
            ' of the current month, whatever day its time is stored on.
            Dim DateFirst As Date = FonctionsDate.GetFirstDateOfMonth(Date.Now)
            ' Assigning a new Criteria makes the same XPCollection load the records matching the
            ' new filter.
            commands.Criteria = New BinaryOperator("doe_date", DateFirst, BinaryOperatorType.GreaterOrEqual)
            If commands.Count > 0 Then
                For Each commande As DOCENTETE In commands


                    If Not IsNothing(commande.doe_datelivraison) And Date.MinValue.CompareTo(commande.doe_datelivraison) <> 0 Then

                        If commande.doe_datelivraison.Date.CompareTo(commande.doe_heurelivraison.Date) <> 0 Then

                            DateLiv = DateSerial(commande.doe_datelivraison.Year, commande.doe_datelivraison.Month, commande.doe_datelivraison.Day)
                            DateLiv = DateLiv.AddHours(commande.doe_heurelivraison.Hour)
                            DateLiv = DateLiv.AddMinutes(commande.doe_heurelivraison.Minute)
                            commande.doe_heurelivraison = DateLiv
                            UnitOfWork1.CommitChanges()
                        End If

                    End If
                Next

            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same repair as the first pass of majHeureLivraison, limited to documents that
    ''' are not closed and whose delivery date is on or after dstart. Each changed document is also
    ''' tagged in its internal comment.
    ''' </summary>
    Sub majHeureLivraison2022()
        Dim commands As New XPCollection(Of DOCENTETE)(UnitOfWork1)
        Dim DateLiv As Date = Date.MinValue
        Dim dstart As Date = DateSerial(2022, 9, 1)
        Try
            commands.Criteria = CriteriaOperator.And(New BinaryOperator("doe_heurelivraison", "2000-01-01", BinaryOperatorType.GreaterOrEqual), New BinaryOperator("doe_heurelivraison", "2000-01-02", BinaryOperatorType.Less), New BinaryOperator("doe_cloture", False), New BinaryOperator("doe_datelivraison", dstart, BinaryOperatorType.GreaterOrEqual))
            If commands.Count > 0 Then
                For Each commande As DOCENTETE In commands


                    If Not IsNothing(commande.doe_datelivraison) And Date.MinValue.CompareTo(commande.doe_datelivraison) <> 0 Then

                        If commande.doe_datelivraison.Date.CompareTo(commande.doe_heurelivraison.Date) <> 0 Then

                            DateLiv = DateSerial(commande.doe_datelivraison.Year, commande.doe_datelivraison.Month, commande.doe_datelivraison.Day)
                            DateLiv = DateLiv.AddHours(commande.doe_heurelivraison.Hour)
                            DateLiv = DateLiv.AddMinutes(commande.doe_heurelivraison.Minute)
                            commande.doe_heurelivraison = DateLiv
                            ' The tag is appended, so any existing internal comment text is kept.
                            commande.doe_commentaireInterne = commande.doe_commentaireInterne & " @PbHeureLiv"
                            UnitOfWork1.CommitChanges()
                        End If

                    End If
                Next

            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates HT amounts for every document that is not closed. It works in its own
    ''' UnitOfWork, separate from UnitOfWork1, and reports progress through waitForm.UpdateMessage.
    ''' No commit happens here, so whether changes are saved depends on majMontantHT. The collection
    ''' and the session are both disposed in Finally.
    ''' </summary>
    Sub MajMontantHT(ForceMajDossier As Boolean)
        Dim usession As New UnitOfWork
        Dim commands As New XPCollection(Of DOCENTETE)(usession, New BinaryOperator("doe_cloture", False))
        Try
            If commands.Count > 0 Then
                For Each commande As DOCENTETE In commands
                    waitForm.UpdateMessage("Recalcul pièce " & commande.doe_piece & " ...")
                    commande.majMontantHT(usession, ForceMajDossier)

                Next
            End If
        Catch ex As Exception
            LogMsg(ex)
        Finally
            commands.Dispose()
            usession.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Ensures a DOCTYPE row exists for each value of SuiviProdEnum.TypeDoc, titled with the enum
    ''' member name. Existing rows are left untouched, so titles edited later are kept.
    ''' </summary>
    Sub MajTypeDoc()
        Dim doctype As DOCTYPE
        Try

            For Each item As Integer In [Enum].GetValues(GetType(SuiviProdEnum.TypeDoc))
                doctype = UnitOfWork1.FindObject(Of DOCTYPE)(New BinaryOperator("dot_code", item))
                If IsNothing(doctype) Then
                    doctype = New DOCTYPE(UnitOfWork1)
                    doctype.dot_code = item
                    doctype.dot_titre = [Enum].GetName(GetType(SuiviProdEnum.TypeDoc), item)
                    UnitOfWork1.CommitChanges()
                End If

            Next

        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure the client types Particulier and Professionnel exist, and assigns Particulier to
    ''' each client that has no type.
    ''' </summary>
    Sub MajTypeClient()
        Dim type As CLIENT_TYPE
        Dim clients As New XPCollection(Of CLIENT)(UnitOfWork1)
        Try

            type = UnitOfWork1.FindObject(Of CLIENT_TYPE)(New BinaryOperator("clit_libelle", "Particulier"))
            If IsNothing(type) Then
                type = New CLIENT_TYPE(UnitOfWork1)
                type.clit_libelle = "Particulier"
                UnitOfWork1.CommitChanges()
            End If
            ' clit_code!Key tests the key of the referenced object, so this selects clients whose
            ' type reference is null.
            clients.Criteria = New NullOperator("clit_code!Key")

            If clients.Count > 0 Then

                For Each client As CLIENT In clients
                    client.clit_code = type
                    ' Committing per client means clients updated before a later failure stay
                    ' updated.
                    UnitOfWork1.CommitChanges()
                Next
            End If
            type = UnitOfWork1.FindObject(Of CLIENT_TYPE)(New BinaryOperator("clit_libelle", "Professionnel"))
            If IsNothing(type) Then
                type = New CLIENT_TYPE(UnitOfWork1)
                type.clit_libelle = "Professionnel"
                UnitOfWork1.CommitChanges()
            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs two raw SQL statements on GlobConnectionString, outside XPO. The first widens
    ''' DOCLIGNE.dol_commentaire to nvarchar(255). The second sets soc_optArtActiveImprime to 1 on
    ''' DOSSIER rows with dos_code &gt;= 1, but only when the value read by the subquery is null.
    ''' </summary>
    Sub MajChamps()
        Dim cmd As SqlCommand
        Dim query As String = ""
        Dim sqlConnection1 As SqlConnection = Nothing
        Dim c As Integer
        Try
            query = "ALTER TABLE DOCLIGNE ALTER COLUMN dol_commentaire nvarchar(255)"
            sqlConnection1 = New SqlConnection(GlobConnectionString)
            sqlConnection1.Open()
            cmd = New SqlCommand(query, sqlConnection1)
            ' A 1200-second timeout gives the schema change time to run on a large table.
            cmd.CommandTimeout = 1200
            c = cmd.ExecuteNonQuery()
            sqlConnection1.Close()

            query = "Declare @optImp bit Set @optImp = (Select soc_optArtActiveImprime FROM DOSSIER WHERE dos_code >= 1) If @optImp Is null BEGIN UPDATE DOSSIER Set soc_optArtActiveImprime = 1 WHERE dos_code >=1 End"
            sqlConnection1 = New SqlConnection(GlobConnectionString)
            sqlConnection1.Open()
            cmd = New SqlCommand(query, sqlConnection1)
            cmd.CommandTimeout = 1200
            c = cmd.ExecuteNonQuery()


            If (Not (sqlConnection1) Is Nothing) _
           AndAlso (sqlConnection1.State = ConnectionState.Open) Then
                sqlConnection1.Close()
                sqlConnection1 = Nothing
            End If
        Catch ex As SqlException
            LogMsg(ex)
            Throw New Exception("Problème à la connexion" & vbCrLf & ex.Message & vbCrLf & query)
        Finally
            ' Disposal happens whether or not a statement failed, and covers a connection left
            ' open by an error.
            If Not IsNothing(sqlConnection1) Then sqlConnection1.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs three independent passes over articles, each reusing the same collection with a new
    ''' Criteria and committing after every changed article.
    ''' </summary>
    Sub MajMarge()
        Dim articles As New XPCollection(Of ARTICLE)(UnitOfWork1)

        Try
            ' Articles with a null or zero calculation mode are set to Marge first, so they have a
            ' mode when the margin pass below runs.
            articles.Criteria = CriteriaOperator.Or(New NullOperator("art_modeCalcul"), New BinaryOperator("art_modeCalcul", 0))
            If articles.Count > 0 Then
                For Each article As ARTICLE In articles
                    article.art_modeCalcul = SuiviProdEnum.ModeCalculMargeArt.Marge
                    UnitOfWork1.CommitChanges()
                Next
            End If
            ' Articles with no stored margin are recalculated by MajPrixHTetMarge.
            articles.Criteria = New NullOperator("art_marge")
            If articles.Count > 0 Then
                For Each article As ARTICLE In articles
                    article.MajPrixHTetMarge(UnitOfWork1)
                    UnitOfWork1.CommitChanges()
                Next
            End If

            ' A COMPOSE article with 0 portions is set to 1 portion.
            articles.Criteria = CriteriaOperator.And(New BinaryOperator("art_type", "COMPOSE"), New BinaryOperator("art_NbPortion", 0))
            If articles.Count > 0 Then
                For Each article As ARTICLE In articles
                    article.art_NbPortion = 1
                    UnitOfWork1.CommitChanges()
                Next
            End If


        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Profile 99 is created if missing. Menu rights are created only when majDroits is True. The
    ''' AdminRalnono user is created if missing and is always set back to profile 99. Commit errors
    ''' are logged, not thrown.
    ''' </summary>
    Sub MajAdmin(ByVal majDroits As Boolean)
        ' The profile is searched by the literal 99 but created with
        ' SuiviProdEnum.Profil.AdminRALNONO. If these values differ, a new profile is created on
        ' every call.
        Dim profil As UTILISATEUR_PROFIL = UnitOfWork1.FindObject(Of UTILISATEUR_PROFIL)(New BinaryOperator("CodeProfil", 99))
        If profil Is Nothing Then
            profil = New UTILISATEUR_PROFIL(UnitOfWork1)
            profil.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO
            profil.NomProfil = "AdminRALNONO"
            profil.Save()
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                LogMsg(ex)

            End Try

        End If
        If majDroits Then
            ' Menu rights are created even when the profile already existed.
            profil.creerDroitsMenu(UnitOfWork1)
        End If

        ' A SITE or UTILISATEUR_SITE record with code -1 only raises a warning; nothing is changed
        ' or removed.
        Dim osite As SITE = UnitOfWork1.FindObject(Of SITE)(New BinaryOperator("sit_code", "-1"))
        If Not IsNothing(osite) Then ShowWarningMsg("erreur site", "erreur")
        Dim oUsite As UTILISATEUR_SITE = UnitOfWork1.FindObject(Of UTILISATEUR_SITE)(New BinaryOperator("usi_code", -1))
        If Not IsNothing(oUsite) Then ShowWarningMsg("erreur", "erreur")
        Dim user As UTILISATEUR = UnitOfWork1.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", "AdminRalnono"))
        If IsNothing(user) Then
            user = New UTILISATEUR(UnitOfWork1)
            user.CodeUtilisateur = "AdminRalnono"
            user.Nom = "AdminRALNONO"
            user.login = "AdminRALNONO"
            user.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO

            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                LogMsg(ex)

            End Try
        Else
            ' The existing user's profile is reset on every call, so any change made to it
            ' elsewhere is undone here.
            user.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                LogMsg(ex)
            End Try
        End If
    End Sub

End Class
