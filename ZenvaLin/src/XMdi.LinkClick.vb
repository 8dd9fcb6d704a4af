Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils.Frames
Imports System.Drawing.Imaging
Imports DevExpress.Utils.Taskbar.Core
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo
Imports DevExpress.CodeParser
Imports System.Reflection
Imports DevExpress.XtraGrid.Frames
Imports DevExpress.XtraReports.Design
Imports System.IO.File
Imports DevExpress.XtraSpreadsheet.XtraSpreadsheetCommands
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Camera.Design
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraReports.UI
Imports System
Imports System.Collections
Imports System.Data.OleDb
Imports System.IO
Imports System.Management
Imports DevExpress.Printing.Native.PrintEditor.Localization
Imports DevExpress.Pdf.Native
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.PivotGrid.PivotTable
Imports DevExpress.Pdf.Native.BouncyCastle.Utilities.X509
Imports DevExpress.Utils.DragDrop

Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns a navigation item's name into an action. Most cases build a fresh child form, set its
    ''' Tag, pass it to afficherFenetre and then copy the matching NavBar item's small image onto
    ''' the selected tabbed-MDI page. The other cases run an update or import routine directly, show
    ''' a modal dialog, or start an external process. Nothing is returned, and a name with no case
    ''' shows an error box.
    ''' </summary>
    Public Sub LinkClick(ItemName As String)
        ' Each label must equal the caller's item name exactly. If a NavBar item is renamed
        ' without changing its label here, it falls through to Case Else instead of opening
        ' anything.
        Select Case ItemName
            Case "NavBarDossier"
                ' Every click builds a new instance. Whether an already open window is reused
                ' instead depends on how afficherFenetre treats the Tag set next.
                Dim formAdd As Form = New XRUdossier()
                ' The Tag varies by case. Most use the form's Name; some add "RU" to it, and some
                ' use the menu item name. Changing a case's Tag changes the key its window
                ' carries.
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                ' The icon goes to whichever page is selected once afficherFenetre returns. This
                ' relies on that call leaving the new form's page selected and SelectedPage
                ' non-null; otherwise another tab gets the icon or a NullReferenceException is
                ' raised.
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarDossier.SmallImage
            Case "NavBarMajDossier"
                ' No window opens for this item: MajDossier is called with the form's versionMaj
                ' value.
                MajDossier(versionMaj)
            Case "NavBarProfil"
                ' The profile form is given NavBarControl1 itself, so it works on the live
                ' navigation bar that raised this click.
                Dim formAdd As Form = New XProfilUtilisateur(NavBarControl1)
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarProfil.SmallImage
            Case "NavBarUtilisateur"
                ' The users list is opened with False as its only argument; the constructor
                ' decides what that selects.
                Dim formAdd As Form = New XUtilisateursListe(False)
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarUtilisateur.SmallImage
            Case "NavBarLexique"
                Dim formAdd As Form = New XLexique()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarLexique.SmallImage
            Case "NavBarEdition"
                ' The untyped list holds one element, the integer 0, boxed as an Object.
                ' XRUListeEditions gets it along with odossier.dos_gestionPoids, so odossier must
                ' already be set when this item is clicked.
                Dim listeTypeEdi As New ArrayList
                listeTypeEdi.Add(0)
                Dim formAdd As Form = New XRUListeEditions(False, listeTypeEdi, odossier.dos_gestionPoids)
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarEdition.SmallImage
            Case "NavBarTypeDoc"
                Dim formAdd As Form = New XRUTypeDocument()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarTypeDoc.SmallImage
            Case "NavBarStatut"
                Dim formAdd As Form = New XRUDocStatut()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarStatut.SmallImage
            Case "NavBarSemaineType"
                Dim formAdd As Form = New XRUSemaineType()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarSemaineType.SmallImage
            Case "NavBarVerrou"
                Dim formAdd As Form = New XVerrou()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarVerrou.SmallImage
            Case "NavBarImportFam"
                ' None of the import cases opens a tab. Each passes the form's UnitOfWork1 and the
                ' form itself to an Import routine, so their work goes through the same unit of
                ' work the main form holds.
                Ralnono.Core.Import.importFamille(UnitOfWork1, Me)
            Case "NavBarImportArt"
                Ralnono.Core.Import.importArticles(UnitOfWork1, Me)
            Case "NavBarImportClient"
                Ralnono.Core.Import.importerClient(UnitOfWork1, Me)
            Case "NavBarImportArtFourn"
                Dim formAdd As Form = New XRUImportArtFournisseur()
                ' This tag adds "RU" to the form's Name, as the NavBarParamFTP and NavBarArticle
                ' cases also do. The result is a key distinct from the bare Name.
                formAdd.Tag = formAdd.Name & "RU"
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarImportArtFourn.SmallImage
            Case "NavBarImportAttributsProduits"
                Ralnono.Core.Import.importAttributs(UnitOfWork1, Me)
            Case "NavBarParamFTP"
                Dim formAdd As Form = New XRUParametreFTP
                formAdd.Tag = formAdd.Name & "RU"
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarParamFTP.SmallImage
            Case "NavBarArticle"
                ' The article form is opened with the literal "STANDARD" as its constructor
                ' argument.
                Dim formAdd As Form = New XRUArticle("STANDARD")
                formAdd.Tag = formAdd.Name & "RU"
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarArticle.SmallImage
            Case "NavBarFamille"
                Dim formAdd As Form = New XRUArticleFamille()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarFamille.SmallImage
            Case "NavBarClient"
                ' An empty string is passed to the client form. What an empty value means is
                ' decided inside XRUClient.
                Dim formAdd As Form = New XRUClient("")
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarClient.SmallImage
            Case "NavBarFournisseur"
                Dim formAdd As Form = New XRUFournisseur
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarFournisseur.SmallImage
            Case "NavBarArtUnite"
                Dim formAdd As Form = New XRUArticle_Unite
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarArtUnite.SmallImage
            Case "NavBarAllergene"
                Dim formAdd As Form = New XRUAllergene
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarAllergene.SmallImage
            Case "NavBarValeurNutri"
                Dim formAdd As Form = New XRUElementNutritionnel
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarValeurNutri.SmallImage
            Case "NavBarSite"
                Dim formAdd As Form = New XRUSite
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarSite.SmallImage
            Case "NavBarTypeClient"
                Dim formAdd As Form = New XRUClientType
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarTypeClient.SmallImage
            Case "NavBarAccessoire"
                Dim formAdd As Form = New XRUAccessoires
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarAccessoire.SmallImage
            Case "NavBarLabo"
                Dim formAdd As Form = New XRULabo
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarLabo.SmallImage
            Case "NavBarTypeCateg"
                Dim formAdd As Form = New XRUTypeCategorieComptable
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarTypeCateg.SmallImage
            Case "NavBarCategorieComptable"
                Dim formAdd As Form = New XRUCategorieComptable
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarCategorieComptable.SmallImage
            Case "NavBarTva"
                Dim formAdd As Form = New XRUTVA
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarTva.SmallImage
            Case "NavBarParamCateg"
                ' As with the client form, an empty string is the only constructor argument here.
                Dim formAdd As Form = New XRUCategComptParam("")
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarParamCateg.SmallImage
            Case "NavBarArtEtape"
                Dim formAdd As Form = New XRUArticleEtape()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarArtEtape.SmallImage
            Case "NavBarModeRegl"
                Dim formAdd As Form = New XRUModeReglement()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarModeRegl.SmallImage
            Case "NavBarModeleRegl"
                Dim formAdd As Form = New XRUModeleReglement()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarModeleRegl.SmallImage
            Case "NavBarAttribut"
                Dim formAdd As Form = New XRUAttribut()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarAttribut.SmallImage
            Case "NavBarAppro"
                ' One form class, XRUCommande, serves six menu items here. They differ only in the
                ' integer given to its constructor: 70, 20, 10, 30, 100 or 110 across these cases.
                Dim formAdd As Form = New XRUCommande(70)
                ' Here and for NavBarCommande the Tag is the menu item name rather than
                ' formAdd.Name. These two XRUCommande instances therefore carry different keys
                ' whatever Name the constructor assigns.
                formAdd.Tag = ItemName
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarAppro.SmallImage
            Case "NavBarCommande"
                Dim formAdd As Form = New XRUCommande(20)
                formAdd.Tag = ItemName
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarCommande.SmallImage
            Case "NavBarCommandeAchat"
                Dim formAdd As Form = New XRUCommande(10)
                ' This case is tagged with formAdd.Name, as are NavBarSaisieDevis, NavBarFacture
                ' and NavBarAvoir. Those four share a key whenever their Name values match.
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarCommandeAchat.SmallImage
            Case "NavBarSaisieDevis"
                Dim formAdd As Form = New XRUCommande(30)
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarSaisieDevis.SmallImage
            Case "NavBarCommunication"
                Dim formAdd As Form = New XRUCommunication()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarCommunication.SmallImage
            Case "NavBarHistoSMS"
                Dim formAdd As Form = New XRUHistoriqueSMS()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarHistoSMS.SmallImage
            Case "NavBarHistoCde"
                Dim formAdd As Form = New XRUHistoriqueCommandes()
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarHistoCde.SmallImage
            Case "NavBarFacture"
                Dim formAdd As Form = New XRUCommande(100)
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                ' This tab takes NavBarCommandeAchat's small image, and so does NavBarAvoir's tab
                ' below, instead of an image from their own items.
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarCommandeAchat.SmallImage
            Case "NavBarAvoir"
                Dim formAdd As Form = New XRUCommande(110)
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarCommandeAchat.SmallImage
            Case "NavBarLAF"
                Dim formAdd As Form = New XRUFactureValid
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarLAF.SmallImage
            Case "NavBarSynchroWeb"
                Dim formAdd As Form = New XRUSynchroPrestashop
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
                XtraTabbedMdiManager1.SelectedPage.Image = NavBarSynchroWeb.SmallImage
            Case "NavBarAnalyseProd"
                ' From this case through NavBarAnalyseTemps no image is assigned to the page after
                ' afficherFenetre, so the tab shows whatever it gets by default.
                Dim formAdd As Form = New XRUAnalyseCommande
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarAnalyseCommande"
                Dim formAdd As Form = New XRUAnalyseCommandes
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarAnalyseDispo"
                Dim formAdd As Form = New XRUAnalyseDispo
                ' The Tag is the menu item name here, as it is for NavBarCalculMarge.
                formAdd.Tag = ItemName
                afficherFenetre(formAdd)
            Case "NavBarCalculMarge"
                Dim formAdd As Form = New XRUCalculMarge
                formAdd.Tag = ItemName
                afficherFenetre(formAdd)
            Case "NavBarApropos"
                ' This builds the same XLexique class as the NavBarLexique case and tags it the
                ' same way, with formAdd.Name, but sets no tab image.
                Dim formAdd As Form = New XLexique
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarDashboardCreator"
                Dim formAdd As Form = New XanalyseDashBoardCreator
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarDashboard"
                Dim formAdd As Form = New XRUAnalyseDashBoard
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarOFab"
                ' The production and timekeeping entries from here down follow the same pattern: a
                ' new form, a Name-based Tag, afficherFenetre, and no icon.
                Dim formAdd As Form = New XOFab
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarCharge"
                Dim formAdd As Form = New XCharge
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarPlanningCharge"
                Dim formAdd As Form = New XGantPlanningDeCharge
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarCapacite"
                Dim formAdd As Form = New Xcapacite
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarParamAnnee"
                Dim formAdd As Form = New XParamAnnee
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarOperation"
                Dim formAdd As Form = New XOperation
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarBareme"
                Dim formAdd As Form = New XBareme1
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarEmploye"
                Dim formAdd As Form = New XEmploye
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarPointageManuel"
                Dim formAdd As Form = New XPointageManuel
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarPointageSaisie"
                Dim formAdd As Form = New XPointageSaisie
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarAnalyseTemps"
                Dim formAdd As Form = New XAnalyseTempsProduction
                formAdd.Tag = formAdd.Name
                afficherFenetre(formAdd)
            Case "NavBarTelemaintenance"
                ' This is the one case that shows a modal dialog instead of a tab. The form is
                ' declared with its own type, centred on screen, and never passed to
                ' afficherFenetre.
                Dim formAdd As New Xassistance
                formAdd.StartPosition = FormStartPosition.CenterScreen
                ' ShowDialog blocks this handler until the user closes the dialog, so the main
                ' window stays unusable meanwhile.
                formAdd.ShowDialog()
                ' A form shown with ShowDialog is only hidden when closed, not disposed, so it is
                ' disposed here to free its window handle.
                formAdd.Dispose()
            Case "NavBarSauvegarde"
                ' Both paths are built by joining the application folder with a backslash-led
                ' subpath. Only the Else branch's executable is the one tested here. When that
                ' test fails, a differently named executable in the same subfolder is started
                ' instead.
                If (IO.File.Exists(My.Application.Info.DirectoryPath & "\SQLBackupAndFTP\SQLBackupAndFTP.exe") = False) Then
                    ' Both branches give Ralnono.Core.Process.Start an empty argument string.
                    Ralnono.Core.Process.Start(My.Application.Info.DirectoryPath & "\SQLBackupAndFTP\PRINORA.Application.exe", "")
                Else
                    Ralnono.Core.Process.Start(My.Application.Info.DirectoryPath & "\SQLBackupAndFTP\SQLBackupAndFTP.exe", "")
                End If
            Case "NavBarMAJ"
                ' The update runs only after an explicit Yes. Answering No closes the box and
                ' leaves the application running as before.
                If MessageBox.Show("Vous allez quitter l'application. Etes-vous sûr de vouloir mettre à jour votre logiciel?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dxAssembly As Assembly = Assembly.GetAssembly(GetType(DevExpress.XtraEditors.TileControl))
                    Dim dxAssemblyName As AssemblyName = dxAssembly.GetName
                    Dim urlMaj As String = "https://updates.example/recup/Lumis/MajLogiciel/LumisTraiteur/"
                    ' The address is the fixed folder string joined with the setup file name. It
                    ' is started before Application.Exit, so the process is already launched when
                    ' shutdown begins.
                    System.Diagnostics.Process.Start(urlMaj & "setup_LumisTraiteur.exe")

                    ' Application.Exit ends the message loops and closes every open form through
                    ' its normal closing events. Any tab whose closing handler cancels can hold up
                    ' that shutdown.
                    Application.Exit()
                End If
            Case "NavBarSiteInternet"
                ' Replace removes every occurrence of "/api/", not only a trailing one: "x/api/"
                ' becomes "x", and "a/api/b" becomes "ab". The address is built from odossier, so
                ' it must be set before this item is clicked.
                Ralnono.Core.Process.Start(odossier.soc_URLPrestashop.Replace("/api/", ""), "")
            Case Else
                ' The message names the unmatched item, so a label typo on either side shows up
                ' here rather than failing silently.
                XtraMessageBox.Show("Le menu " & ItemName & " n'est pas pris en charge.", "Erreur")
        End Select

    End Sub

End Class
