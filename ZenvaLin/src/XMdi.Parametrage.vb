' Startup and maintenance routines of the main MDI form, plus the navigation links that open child
' windows. They refresh the status bar from the current user, database mode and display mode. They
' seed or default reference data and dossier settings. They also keep .repx report layouts in step
' between database FICHIER records, per-machine EDITION records and files in the user's Documents
' folder. All of this runs on the shared UnitOfWork1 and form-level globals; majRepx calls
' RepxInitDateDernModif and addRepxPourPoste as needed, and every non-handler routine logs
' exceptions through LogMsg instead of rethrowing them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Xpo
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraBars
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTabbedMdi.ViewInfo
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraEditors.Controls

Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the status bar captions for the logged-in user and profile, the database engine and
    ''' the display mode, and loads the site picker when the dossier manages rights per site. The
    ''' value returned is chaine, which is never assigned, so callers get an empty string on success
    ''' and on a logged exception alike.
    ''' </summary>
    Public Function MajStatusBar(UnitOfWork1 As UnitOfWork, odos As ORDER.DOSSIER) As String
        Dim chaine As String = ""
        Dim ListUtsi As XPCollection(Of ORDER.UTILISATEUR_SITE) = New XPCollection(Of ORDER.UTILISATEUR_SITE)(UnitOfWork1)
        Dim message_erreur As String = ""
        Dim reponse As String = ""
        Try
            ' With no current user code, only the display-mode caption further down is updated.
            If Not String.IsNullOrEmpty(GlobCodeUtilisateur) Then
                Dim objUtilisateur = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
                If IsNothing(objUtilisateur) = False Then
                    BarStaticItemUtilisateur.Caption = objUtilisateur.CodeUtilisateur
                End If
                Dim objProfil = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR_PROFIL)(New BinaryOperator("CodeProfil", objUtilisateur.CodeProfil))
                If IsNothing(objProfil) = False Then
                    BarStaticItemProfil.Caption = objProfil.NomProfil
                End If
                If GlobAzureConnect Then
                    BarStaticModeBase.Caption = "Moteur BDD Azure"
                Else
                    BarStaticModeBase.Caption = "Moteur SQL SERVER"
                End If
                ' The site picker is hidden by default and shown only when the dossier enables
                ' per-site rights, so it never lingers from an earlier call on a dossier without
                ' them.
                BarEditListSite.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                If odos.soc_droitsParSite Then
                    BarEditListSite.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    ' Only the current user's sites flagged usi_actif are offered.
                    ListUtsi.Criteria = CriteriaOperator.And(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur), New BinaryOperator("usi_actif", True))
                    RepositoryItemImgListSite.Items.Clear()
                    If ListUtsi.Count > 0 Then
                        RepositoryItemImgListSite.Items.Clear()
                        For Each uti In ListUtsi
                            ' Each item shows the site label, carries the sit_code object as its
                            ' value, and starts with image 0.
                            Dim ImgItem As New DevExpress.XtraEditors.Controls.ImageComboBoxItem(uti.sit_code.sit_libelle, uti.sit_code, 0)
                            ' If several sites are flagged principal, the last one enumerated
                            ' becomes the picker's value.
                            If uti.usi_principal Then
                                ImgItem.ImageIndex = 1 ' L'element par defaut aura un Flag vert
                                BarEditListSite.EditValue = ImgItem.Value
                            End If
                            RepositoryItemImgListSite.Items.Add(ImgItem)
                        Next
                    Else
                        Ralnono.Core.Messaging.ShowWarningMsg("L'utilisateur n'a pas de site actif", "Gestion des droits")
                    End If
                End If
            End If
            ' Values other than 0, 1 or 2 leave the display-mode caption as it was.
            Select Case globNiveauHighDPI
                Case 0
                    BarStaticModeAffichage.Caption = "Affichage standard"
                Case 1
                    BarStaticModeAffichage.Caption = "High DPI"
                Case 2
                    BarStaticModeAffichage.Caption = "High DPI par moniteur"
            End Select
            Return chaine
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Stamps every FICHIER and EDITION row and the dossier with one shared timestamp, so majRepx's
    ''' later comparison of the newest edition date against soc_repxDateDernModif can match. Changes
    ''' are committed row by row, so an exception part way leaves the earlier rows saved.
    ''' </summary>
    Sub RepxInitDateDernModif(odossier As ORDER.DOSSIER, uow As UnitOfWork)
        Try
            Dim xpc_fichier = New XPCollection(Of ORDER.FICHIER)(uow)
            ' Taken once before the loops so every row gets exactly the same value; calling
            ' Date.Now per row would make the dates differ.
            Dim DateDernModif As Date = Date.Now
            For Each fic In xpc_fichier
                fic.fic_user = "INIT DATE"
                fic.fic_dateModif = DateDernModif
                uow.CommitChanges()
            Next

            Dim xpc_edition = New XPCollection(Of ORDER.EDITION)(uow)
            For Each edit In xpc_edition
                edit.edi_dateDerniereVersion = DateDernModif
                uow.CommitChanges()
            Next
            odossier.soc_repxDateDernModif = DateDernModif
            uow.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every call and marks every user except login AdminRALNONO as a seller, committing
    ''' after each one.
    ''' </summary>
    Sub majvendeur()
        ' Each user is committed separately, so an exception stops the loop with the earlier users
        ' already saved.
        Try
            Dim listUtilisateur As New XPCollection(Of ORDER.UTILISATEUR)(UnitOfWork1)
            listUtilisateur.Criteria = New BinaryOperator("login", "AdminRALNONO", BinaryOperatorType.NotEqual)
            If listUtilisateur.Count > 0 Then
                For Each uti In listUtilisateur
                    uti.estVendeur = True
                    UnitOfWork1.CommitChanges()
                Next
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Seeds the eight week types, coded 0 to 7 in ts_codeScavo, but only when the table is
    ''' completely empty; an existing partial set is not completed.
    ''' </summary>
    Sub majSemaineType()
        Dim dicoTyp As New Dictionary(Of String, Integer)
        Dim semtype As ORDER.SEMAINE_TYPE
        Try
            dicoTyp.Add("Semaine normale", 0)
            dicoTyp.Add("Semaine avec dimanche férié", 1)
            dicoTyp.Add("Semaine avec lundi férié", 2)
            dicoTyp.Add("Semaine avec mardi férié", 3)
            dicoTyp.Add("Semaine avec mercredi férié", 4)
            dicoTyp.Add("Semaine avec jeudi férié", 5)
            dicoTyp.Add("Semaine avec vendredi férié", 6)
            dicoTyp.Add("Semaine avec samedi férié", 7)

            Dim xpc_semaine = New XPCollection(Of ORDER.SEMAINE_TYPE)(UnitOfWork1)
            ' Count is read before any insert, so the seeding happens on the first run only.
            If xpc_semaine.Count = 0 Then
                For Each valTyp In dicoTyp
                    semtype = New ORDER.SEMAINE_TYPE(Me.UnitOfWork1)
                    semtype.ts_libelle = valTyp.Key
                    semtype.ts_codeScavo = valTyp.Value
                    UnitOfWork1.CommitChanges()
                Next
            End If
            xpc_semaine.Reload()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Brings this machine's report layouts up to date with the database copies. It returns early
    ''' when the newest edition date recorded for this machine equals the dossier's repx timestamp.
    ''' </summary>
    Sub majRepx()
        Dim xpc_edi = New XPCollection(Of ORDER.EDITION)(UnitOfWork1)
        Dim xpc_fichier = New XPCollection(Of ORDER.FICHIER)(UnitOfWork1)
        Dim fichier As ORDER.FICHIER
        Dim edition As ORDER.EDITION
        Dim pathEdi As String
        pathEdi = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dim pathFic As String = ""
        Try
            ' Uses the first dossier found with dos_code of 1 or more; nothing happens without one
            ' or when dos_editionRepx is off.
            Dim odossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
            If IsNothing(odossier) = False Then
                If odossier.dos_editionRepx Then
                    'Verifie si la date de derniere modif en base est diff de celle stocké dans l'entite dossier
                    If Date.Compare(odossier.soc_repxDateDernModif, Date.MinValue) <= 0 Then
                        RepxInitDateDernModif(odossier, UnitOfWork1)
                    End If

                    ' Aggregates the latest edi_dateDerniereVersion over the editions registered
                    ' to this machine name.
                    Using viewquery = New XPView(UnitOfWork1, GetType(ORDER.EDITION))
                        viewquery.Criteria = New BinaryOperator("edi_user", Environment.MachineName)
                        viewquery.AddProperty("maxDate", "max(edi_dateDerniereVersion)", False, True, DevExpress.Xpo.SortDirection.None)
                        If viewquery.Count > 0 Then
                            Dim val = viewquery(0)("maxDate")
                            Dim DernModifBase As DateTime
                            If DateTime.TryParse(val, DernModifBase) Then
                                ' Both dates are rebuilt without their fractional seconds, so
                                ' 10:15:30.250 and 10:15:30.900 compare equal and a round trip
                                ' through the database does not force a resync.
                                Dim DernModifBase2 As DateTime = New DateTime(DernModifBase.Year, DernModifBase.Month, DernModifBase.Day, DernModifBase.Hour, DernModifBase.Minute, DernModifBase.Second)
                                Dim DernModif2 As DateTime = New DateTime(odossier.soc_repxDateDernModif.Year, odossier.soc_repxDateDernModif.Month, odossier.soc_repxDateDernModif.Day, odossier.soc_repxDateDernModif.Hour, odossier.soc_repxDateDernModif.Minute, odossier.soc_repxDateDernModif.Second)
                                If DateTime.Compare(DernModifBase2, DernModif2) = 0 Then
                                    ' Equal dates mean this machine already holds the current
                                    ' layouts, so the file work below is skipped.
                                    Exit Sub
                                End If
                            End If
                        End If
                    End Using

                    ' All layout files for this machine are placed under Documents\Lumis
                    ' traiteur\Editions, created if missing.
                    pathEdi = pathEdi + "\Lumis traiteur\Editions\" 'chemin par defaut
                    If Not Directory.Exists(pathEdi) Then
                        Directory.CreateDirectory(pathEdi)
                    End If
                    xpc_edi.Criteria = New BinaryOperator("edi_user", Environment.MachineName)
                    ' A machine with no editions of its own but unassigned ones (null edi_user)
                    ' first gets copies of those through addRepxPourPoste.
                    If xpc_edi.Count = 0 Then
                        xpc_edi.Criteria = New NullOperator("edi_user")
                        If xpc_edi.Count > 0 Then
                            addRepxPourPoste(pathEdi)
                        End If
                    End If
                    ' Reloaded and requeried so editions just created by addRepxPourPoste are
                    ' counted.
                    xpc_edi.Reload()
                    xpc_edi.Criteria = New BinaryOperator("edi_user", Environment.MachineName)
                    ' Still none for this machine: one EDITION is built per stored FICHIER, with
                    ' its path in the default folder and the .repx extension appended.
                    If xpc_edi.Count = 0 Then
                        If xpc_fichier.Count > 0 Then
                            For Each fic As ORDER.FICHIER In xpc_fichier
                                edition = New ORDER.EDITION(UnitOfWork1)
                                edition.edi_typeEdition = fic.fic_typeEdition
                                edition.edi_dateDerniereVersion = fic.fic_dateModif
                                edition.edi_Multi = True 'Initialise à vrai car pas de moyen de savoir
                                edition.edi_nomEdition = fic.fic_nom
                                edition.edi_cheminFichier = pathEdi + edition.edi_nomEdition + ".repx"
                                edition.RecupRepxSql(fic)
                                ' The version is read only when the file exists at the expected
                                ' path, and only then is the edition assigned to this machine and
                                ' committed.
                                If File.Exists(edition.edi_cheminFichier) Then
                                    Dim report = XtraReport.FromFile(edition.edi_cheminFichier, True)
                                    Dim versionInt As Integer
                                    If String.IsNullOrEmpty(report.Tag) = False Then
                                        ' Tag is converted implicitly to Integer; a non-numeric
                                        ' Tag throws, and the outer catch ends the whole
                                        ' synchronisation.
                                        versionInt = report.Tag
                                    Else
                                        versionInt = 0
                                    End If
                                    edition.edi_version = versionInt
                                    edition.edi_poid = odossier.dos_gestionPoids
                                    report.Dispose()
                                    edition.edi_user = Environment.MachineName
                                    UnitOfWork1.CommitChanges()
                                End If
                            Next
                        End If
                    Else
                        ' For existing editions, only the file name is kept and the file is looked
                        ' for in the default folder, whatever folder edi_cheminFichier names.
                        For Each edit As ORDER.EDITION In xpc_edi
                            pathFic = pathEdi + Path.GetFileName(edit.edi_cheminFichier)
                            If File.Exists(pathFic) Then
                                Dim report = XtraReport.FromFile(pathFic, True)
                                Dim versionInt As Integer
                                If String.IsNullOrEmpty(report.Tag) = False Then
                                    versionInt = report.Tag
                                Else
                                    versionInt = 0
                                End If
                                report.Dispose()
                                ' The database copy is matched by file name without extension plus
                                ' edition type.
                                fichier = UnitOfWork1.FindObject(Of ORDER.FICHIER)(CriteriaOperator.And(New BinaryOperator("fic_nom", Path.GetFileNameWithoutExtension(edit.edi_cheminFichier)), New BinaryOperator("fic_typeEdition", edit.edi_typeEdition)))
                                If IsNothing(fichier) = False Then
                                    ' The layout is reloaded from the database only when versions
                                    ' differ, for example a file tagged 3 against fic_version 4.
                                    If versionInt <> fichier.fic_version Then
                                        edit.RecupRepxSql(fichier)
                                        UnitOfWork1.CommitChanges()
                                    End If
                                End If
                            Else
                                ' A missing local file is always refreshed from the matching
                                ' database record, whatever its version.
                                fichier = UnitOfWork1.FindObject(Of ORDER.FICHIER)(CriteriaOperator.And(New BinaryOperator("fic_nom", Path.GetFileNameWithoutExtension(edit.edi_cheminFichier)), New BinaryOperator("fic_typeEdition", edit.edi_typeEdition)))
                                If IsNothing(fichier) = False Then
                                    edit.RecupRepxSql(fichier)
                                    UnitOfWork1.CommitChanges()
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' For each unassigned edition whose file exists, moves that file into repertoireDefaut and
    ''' registers a copy of the edition for this machine. The version comes from the report Tag, and
    ''' a FICHIER record is added holding the file's content when none matches.
    ''' </summary>
    Sub addRepxPourPoste(repertoireDefaut As String)
        Dim xpc_edi = New XPCollection(Of ORDER.EDITION)(UnitOfWork1)
        Dim edition As ORDER.EDITION
        Dim pathNewFic As String = ""
        Dim fichier As ORDER.FICHIER
        Dim report As DevExpress.XtraReports.UI.XtraReport
        Dim versionInt As Integer = 0
        ' One timestamp is shared by every edition and file record created in this call.
        Dim dateDernModif As Date = Date.Now
        Try
            xpc_edi.Criteria = New NullOperator("edi_user")
            If xpc_edi.Count > 0 Then
                For Each edi In xpc_edi
                    If File.Exists(edi.edi_cheminFichier) Then
                        ' The destination is the folder plus edi_nomEdition, with no extension
                        ' added.
                        pathNewFic = repertoireDefaut + edi.edi_nomEdition
                        ' File.Move throws if the destination already exists; the catch then stops
                        ' processing the remaining editions.
                        File.Move(edi.edi_cheminFichier, pathNewFic)
                        edition = New ORDER.EDITION(Me.UnitOfWork1)
                        With edition
                            .edi_nomEdition = edi.edi_nomEdition
                            .edi_cheminFichier = pathNewFic
                            .edi_Multi = edi.edi_Multi
                            .edi_poid = edi.edi_poid
                            .edi_typeEdition = edi.edi_typeEdition
                            .edi_user = Environment.MachineName
                            .edi_dateDerniereVersion = dateDernModif
                            report = XtraReport.FromFile(pathNewFic, True)
                            If String.IsNullOrEmpty(report.Tag) = False Then
                                versionInt = report.Tag
                            Else
                                versionInt = 0
                            End If
                            report.Dispose()
                            .edi_version = versionInt
                        End With
                        ' The new edition is committed before the FICHIER lookup below reads its
                        ' path.
                        UnitOfWork1.CommitChanges()
                        ' Controle si fichier repx dans la base
                        fichier = UnitOfWork1.FindObject(Of ORDER.FICHIER)(CriteriaOperator.And(New BinaryOperator("fic_nom", Path.GetFileName(edition.edi_cheminFichier)), New BinaryOperator("fic_typeEdition", edition.edi_typeEdition)))
                        ' A FICHIER is created only when none matches this name and type; its
                        ' version is copied from the unassigned edition, not from the Tag just
                        ' read.
                        If IsNothing(fichier) Then
                            fichier = New ORDER.FICHIER(UnitOfWork1)
                            fichier.fic_nom = Path.GetFileName(edition.edi_cheminFichier)
                            fichier.fic_typeEdition = edi.edi_typeEdition
                            fichier.fic_version = edi.edi_version
                            fichier.saveFichierSql(UnitOfWork1, edition.edi_cheminFichier, ORDER.FICHIER.TypeFichier.TypeRepx)
                            fichier.fic_dateModif = dateDernModif
                            UnitOfWork1.CommitChanges()
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Ensures the two accounting category types Achat and Vente exist; running it again adds
    ''' nothing.
    ''' </summary>
    Sub majTypeCateg()
        Try
            Dim TypeCateg = UnitOfWork1.FindObject(Of ORDER.TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Achat"))
            If IsNothing(TypeCateg) Then
                TypeCateg = New ORDER.TYPE_CATEGORIE_COMPTABLE(UnitOfWork1)
                TypeCateg.tyc_libelle = "Achat"
                UnitOfWork1.CommitChanges()
            End If
            TypeCateg = UnitOfWork1.FindObject(Of ORDER.TYPE_CATEGORIE_COMPTABLE)(New BinaryOperator("tyc_libelle", "Vente"))
            If IsNothing(TypeCateg) Then
                TypeCateg = New ORDER.TYPE_CATEGORIE_COMPTABLE(UnitOfWork1)
                TypeCateg.tyc_libelle = "Vente"
                UnitOfWork1.CommitChanges()
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Creates any missing group parameters for the four codes and sets each designation equal to
    ''' its code, overwriting any other designation on every run.
    ''' </summary>
    Sub MajParamGpe()
        Dim ParamGpe As ORDER.PARAM_GROUPE
        Dim codes As New ArrayList
        Try
            codes.Add("ARTICLE")
            codes.Add("FAMILLE")
            codes.Add("SOUS-FAMILLE")
            codes.Add("CLIENT")
            For k = 0 To codes.Count - 1
                ParamGpe = UnitOfWork1.FindObject(Of ORDER.PARAM_GROUPE)(New BinaryOperator("pag_code", codes(k)))
                If IsNothing(ParamGpe) Then
                    ParamGpe = New ORDER.PARAM_GROUPE(UnitOfWork1)
                    ParamGpe.pag_code = codes(k).ToString
                End If
                ParamGpe.pag_designation = codes(k).ToString
                UnitOfWork1.CommitChanges()
            Next
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the dossier's options to the globals and fills unset dossier settings with defaults,
    ''' saving them all in one commit at the end.
    ''' </summary>
    Sub ParamDossier(odossier As ORDER.DOSSIER)
        Try
            If odossier.soc_optFacturation Then
                globModeFacturation = True
                ' The wait form is closed while VerifConfigFacturation runs with this form as
                ' owner, then reopened with an empty caption.
                Ralnono.Core.waitForm.CloseWait(Me)
                odossier.VerifConfigFacturation(UnitOfWork1, Me)
                Ralnono.Core.waitForm.ShowWait(Me, "")
            Else
                globModeFacturation = False
            End If
            If odossier.soc_activePrestashop Then
                globPrestashop = True
            Else
                globPrestashop = False
            End If
            ' A zero request delay becomes 3000 both in GlobTempo and in the dossier, so later
            ' runs read the stored value.
            If odossier.soc_temporequete = 0 Then
                GlobTempo = 3000
                odossier.soc_temporequete = 3000
            Else
                GlobTempo = odossier.soc_temporequete
            End If
            ' Zero values get defaults: 2 decimals, 15 characters for account numbers, and the 411
            ' prefix when it is empty.
            If odossier.soc_nbreDecimal = 0 Then odossier.soc_nbreDecimal = 2
            If IsNothing(odossier.soc_afficheApproParSite) Then odossier.soc_afficheApproParSite = False
            If odossier.soc_NbreCaractCompteComptable = 0 Then odossier.soc_NbreCaractCompteComptable = 15
            If IsNothing(odossier.soc_AfficheTuile) Then odossier.soc_AfficheTuile = False
            If String.IsNullOrEmpty(odossier.soc_prefixComptable) Then odossier.soc_prefixComptable = "411"
            ' An unset stock period becomes the current calendar year, for example 1 January to 31
            ' December of the current year.
            If IsNothing(odossier.soc_dateDebStock) Or Date.MinValue = odossier.soc_dateDebStock Then odossier.soc_dateDebStock = DateSerial(Now.Year, 1, 1)
            If IsNothing(odossier.soc_dateFinStock) Or Date.MinValue = odossier.soc_dateFinStock Then odossier.soc_dateFinStock = DateSerial(Now.Year, 12, 31)
            ' The default payment term is taken from the condition template with this exact label;
            ' if none exists the setting stays 0 and is looked up again on the next run.
            If odossier.soc_echeanceParDefaut = 0 Then
                Dim condition_modele = UnitOfWork1.FindObject(Of ORDER.CONDITION_MODELE)(New BinaryOperator("cmd_libelle", "Paiement comptant: Par: Carte bancaire"))
                If IsNothing(condition_modele) = False Then
                    odossier.soc_echeanceParDefaut = condition_modele.cmd_code
                End If
            End If
            If IsNothing(odossier.soc_afficheSite) Then odossier.soc_afficheSite = False
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ' Ouvrir une page profil
    Private Sub NavBarProfil_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarProfil.LinkClicked
        ' Each navigation link creates a new child window whose Tag is its Name, shows it through
        ' afficherFenetre, and then puts the link's small icon on the tab page selected at that
        ' point.
        Dim fen1 As New XProfilUtilisateur(NavBarControl1)
        fen1.Tag = fen1.Name
        afficherFenetre(fen1)
        XtraTabbedMdiManager1.SelectedPage.Image = NavBarProfil.SmallImage
    End Sub

    Private Sub NavBarArticle_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarArticle.LinkClicked
        Dim fen As New XRUArticle("STANDARD")
        fen.Tag = fen.Name
        afficherFenetre(fen)

        XtraTabbedMdiManager1.SelectedPage.Image = NavBarArticle.SmallImage
    End Sub

    Private Sub NavBarClient_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarClient.LinkClicked
        Dim fen As New XRUClient("")
        fen.Tag = fen.Name
        afficherFenetre(fen)

        XtraTabbedMdiManager1.SelectedPage.Image = NavBarClient.SmallImage
    End Sub

    Private Sub NavBarFournisseur_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarFournisseur.LinkClicked
        Dim fen As New XRUFournisseur()
        fen.Tag = fen.Name
        afficherFenetre(fen)

        XtraTabbedMdiManager1.SelectedPage.Image = NavBarFournisseur.SmallImage
    End Sub
End Class
