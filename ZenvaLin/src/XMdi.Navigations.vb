' Opens child windows from the navigation bar. Each item handler builds a new form, tags it with
' its own name, hands it to afficherFenetre, then copies the item's small image onto the selected
' tabbed MDI page. Clicks on NavBarControl1 are forwarded to LinkClick by item name.
Imports System.Data.SqlClient
Imports System.Management
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.SearchControl
Imports DevExpress.XtraNavBar
Imports LumisCore
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.DataAccess.Native.Web
Imports DevExpress.Entity.Model.Metadata
Imports DevExpress.Office
Imports DevExpress.Office.Utils
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraRichEdit.API.Native

Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Navigations"

    Private Sub NavBarStatut_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarStatut.LinkClicked
        Dim frm As New XRUDocStatut
        ' Tag is set before afficherFenetre receives the form, so the name is already in place for
        ' that call.
        frm.Tag = frm.Name
        afficherFenetre(frm)
        ' The image goes to whichever page is selected once afficherFenetre returns, so this line
        ' must stay after that call.
        XtraTabbedMdiManager1.SelectedPage.Image = NavBarStatut.SmallImage
    End Sub

    Private Sub NavBarTypeClient_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarTypeClient.LinkClicked
        Dim frm As New XRUClientType
        frm.Tag = frm.Name
        afficherFenetre(frm)
        XtraTabbedMdiManager1.SelectedPage.Image = NavBarTypeClient.SmallImage
    End Sub

    Private Sub NavBarCommandeAchat_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarCommandeAchat.LinkClicked
        ' This is the same form type as NavBarCommande; only the constructor argument, 10 here and
        ' 20 there, tells the two links apart.
        Dim frm As New XRUCommande(10)
        frm.Tag = frm.Name
        afficherFenetre(frm)
        XtraTabbedMdiManager1.SelectedPage.Image = NavBarCommandeAchat.SmallImage
    End Sub

    Private Sub NavBarCommande_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarCommande.LinkClicked
        Dim frm As New XRUCommande(20)
        frm.Tag = frm.Name
        afficherFenetre(frm)
        XtraTabbedMdiManager1.SelectedPage.Image = NavBarCommande.SmallImage
    End Sub

    Private Sub NavBarControl1_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' Dispatch goes by the link's ItemName string, so renaming an item changes the value
        ' LinkClick receives.
        LinkClick(e.Link.ItemName)
    End Sub

#End Region

End Class
