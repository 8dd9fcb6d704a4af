' Builds the report menu attached either to a drop-down button or to a bar sub-item of a host
' form, then routes each menu click to the printing routines in Ralnono.Core.Imprimer. Every
' constructor stores its context in fields, prepares an XPView over EDITION records sorted by
' name, sets up a BarManager on the form and calls initButton. initButton fills the menu from
' stored editions when the dossier uses repx editions, or from fixed captions otherwise.
' barManager_ItemClick reads the clicked item's caption and Tag to pick the document type,
' preview, print or mail mode, and single or multi-document output. choixEdition asks which
' edition to print when several match.
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core
Imports System.Collections

''' <summary>
''' Fields set by a constructor are read again on each click, so public fields such as m_numEdition
''' or m_filtrePrepa that the caller changes after construction take effect at the next click, while
''' the menu content is fixed once initButton has run.
''' </summary>
Public Class ParametreurReport

    ''' <summary>
    ''' Host form: the bar manager is bound to it, and its cursor shows the wait state during
    ''' multi-document printing.
    ''' </summary>
    Private fenOrigine As DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Its Images supply icons by index, and its ItemClick event is the single entry point for
    ''' every menu action.
    ''' </summary>
    Private barManager As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' Drop-down menu for the DDB path; not every constructor creates it.
    ''' </summary>
    Private popupMenu As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' DDB and m_BarSubParam are alternatives: each constructor sets exactly one, and initButton
    ''' tests IsNothing(DDB) to decide whether items go into popupMenu or into the bar sub-item.
    ''' </summary>
    Private DDB As DevExpress.XtraEditors.DropDownButton
    Private m_BarSubParam As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Unit of work used for the edition view, the edition lookups and every print call.
    ''' </summary>
    Private uow As DevExpress.Xpo.UnitOfWork
    ''' <summary>
    ''' Lists edition code, name, weight flag and type, sorted by name ascending, so repx entries
    ''' appear alphabetically; its Criteria is set only when the menu is built.
    ''' </summary>
    Private xpviewReport As DevExpress.Xpo.XPView
    ''' <summary>
    ''' Dossier settings read throughout: dos_editionRepx chooses between stored editions and fixed
    ''' captions, dos_gestionPoids filters editions, and soc_optBarquettage and soc_optionLabo gate
    ''' the barquette and labo entries.
    ''' </summary>
    Private odossier As DOSSIER
    ''' <summary>
    ''' Single document type; the constructors taking a type list leave it at 0, which switches
    ''' initButton and choixEdition to the list held in m_ListeTypeDoc.
    ''' </summary>
    Private m_typeDoc As Integer
    Public m_codePiece As Integer
    ''' <summary>
    ''' Piece codes sent as a whole to ImprimerMultiDocument when m_EstListeCommande is set.
    ''' </summary>
    Public m_ListeCodePiece As ArrayList
    ''' <summary>
    ''' Multi-document mode: a click prints every code in m_ListeCodePiece after confirmation, and
    ''' the mail entry is never offered.
    ''' </summary>
    Private m_EstListeCommande As Boolean
    Private m_ListeTypeDoc As ArrayList
    ''' <summary>
    ''' Only the SVG constructors set this; when it is Nothing, no SVG image is assigned and items
    ''' rely on barManager.Images by index.
    ''' </summary>
    Private m_imagecollection As SvgImageCollection
    ''' <summary>
    ''' When not Nothing at construction, the mail entry is left out of the menu; at click time it
    ''' is passed to ImprimerDocument unless m_numEdition replaces it.
    ''' </summary>
    Public m_filtrePrepa As CriteriaOperator = Nothing
    ''' <summary>
    ''' Article filter forwarded unchanged to the article print routines.
    ''' </summary>
    Public m_filtreArticle As CriteriaOperator = Nothing
    ''' <summary>
    ''' Number of articles covered by m_filtreArticle; above 1 the click asks for confirmation
    ''' first.
    ''' </summary>
    Public m_totalArt As Integer = 0
    ''' <summary>
    ''' Text form of the preparation criteria, forwarded together with m_filtrePrepa.
    ''' </summary>
    Public m_StrCritPrepa As String = ""
    ''' <summary>
    ''' Stays -1 unless the caller sets it; any value above 0 makes the next click filter on
    ''' dol_numEdition instead of m_filtrePrepa.
    ''' </summary>
    Public m_numEdition As Integer = -1

    ''' <summary>
    ''' Drop-down button for a single piece: builds its own two-image collection for barManager, and
    ''' m_imagecollection stays Nothing, so no SVG image is set on the items.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, DDButton As DevExpress.XtraEditors.DropDownButton, odoss As DOSSIER, typeDoc As Integer, codePiece As Integer)

        uow = unitWork
        fenOrigine = fen
        DDB = DDButton
        odossier = odoss
        m_codePiece = codePiece
        m_typeDoc = typeDoc

        ' The same view setup is repeated in each constructor; the column names are read later as
        ' rec("edi_nomEdition") and rec("edi_typeEdition"), so they must stay in step with
        ' initButton.
        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
         New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
         })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        Dim imagecollection = New ImageCollection()
        imagecollection.AddImage(DevExpress.Images.ImageResourceCache.Default.GetImage("images/mail/newmail_16x16.png"))
        imagecollection.AddImage(DevExpress.Images.ImageResourceCache.Default.GetImage("images/print/preview_16x16.png"))
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = imagecollection
        popupMenu = New DevExpress.XtraBars.PopupMenu()

        ' Called last because it reads every field set above; odossier must not be Nothing here,
        ' since initButton reads dos_editionRepx from it.
        initButton()
    End Sub

    ''' <summary>
    ''' Drop-down button, list of pieces with one document type; m_codePiece keeps its default 0,
    ''' which is what ImprimerMultiDocument then receives.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, DDButton As DevExpress.XtraEditors.DropDownButton, odoss As DOSSIER, typeDoc As Integer, codePiece As ArrayList, estListeCommande As Boolean)

        uow = unitWork
        fenOrigine = fen
        DDB = DDButton
        odossier = odoss
        m_ListeCodePiece = codePiece
        m_typeDoc = typeDoc
        m_EstListeCommande = estListeCommande


        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
         New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
         })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        Dim imagecollection = New ImageCollection()
        imagecollection.AddImage(DevExpress.Images.ImageResourceCache.Default.GetImage("images/mail/newmail_16x16.png"))
        imagecollection.AddImage(DevExpress.Images.ImageResourceCache.Default.GetImage("images/print/preview_16x16.png"))
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = imagecollection
        popupMenu = New DevExpress.XtraBars.PopupMenu()

        initButton()
    End Sub

    ''' <summary>
    ''' Drop-down button with lists of both types and pieces; m_typeDoc stays 0, so repx editions
    ''' are filtered with an In on every type in the list.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, DDButton As DevExpress.XtraEditors.DropDownButton, odoss As DOSSIER, ListetypeDoc As ArrayList, codePiece As ArrayList, estListeCommande As Boolean)

        uow = unitWork
        fenOrigine = fen
        DDB = DDButton
        odossier = odoss
        m_ListeCodePiece = codePiece
        m_ListeTypeDoc = ListetypeDoc
        m_EstListeCommande = estListeCommande

        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
         New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
         })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        Dim imagecollection = New ImageCollection()
        imagecollection.AddImage(DevExpress.Images.ImageResourceCache.Default.GetImage("images/mail/newmail_16x16.png"))
        imagecollection.AddImage(DevExpress.Images.ImageResourceCache.Default.GetImage("images/print/preview_16x16.png"))
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = imagecollection
        popupMenu = New DevExpress.XtraBars.PopupMenu()

        initButton()
    End Sub

    ''' <summary>
    ''' Bar sub-item with SVG images for one piece; a non-Nothing filtrePrepa removes the mail entry
    ''' and is forwarded when printing.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, BarSub As DevExpress.XtraBars.BarSubItem, odoss As DOSSIER, typeDoc As Integer, codePiece As Integer, svgCollection As SvgImageCollection, filtrePrepa As CriteriaOperator)

        uow = unitWork
        fenOrigine = fen
        m_BarSubParam = BarSub
        odossier = odoss
        m_codePiece = codePiece
        m_typeDoc = typeDoc
        m_filtrePrepa = filtrePrepa

        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
         New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
         })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        ' The caller's SVG collection must reach index 6, since initButton reads index 4 for
        ' document entries, 5 for mail and 6 for print.
        m_imagecollection = svgCollection
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = m_imagecollection
        popupMenu = New DevExpress.XtraBars.PopupMenu()

        initButton()
    End Sub

    ''' <summary>
    ''' Bar sub-item in list mode; popupMenu is not created, and initButton never touches it here
    ''' because DDB stays Nothing.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, BarSub As DevExpress.XtraBars.BarSubItem, odoss As DOSSIER, typeDoc As Integer, ListeCodePiece As ArrayList, estListeCommande As Boolean, svgCollection As SvgImageCollection)

        uow = unitWork
        fenOrigine = fen
        m_BarSubParam = BarSub
        odossier = odoss
        m_ListeCodePiece = ListeCodePiece
        m_typeDoc = typeDoc
        m_EstListeCommande = estListeCommande

        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
         New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
         })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        m_imagecollection = svgCollection
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = m_imagecollection

        initButton()
    End Sub

    ''' <summary>
    ''' Bar sub-item with type and piece lists; m_typeDoc stays 0, and without repx editions the
    ''' non-Nothing type list yields the Ticket entry and the two label entries.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, BarSub As DevExpress.XtraBars.BarSubItem, odoss As DOSSIER, ListetypeDoc As ArrayList, ListeCodePiece As ArrayList, estListeCommande As Boolean, svgCollection As SvgImageCollection)

        uow = unitWork
        fenOrigine = fen
        m_BarSubParam = BarSub

        odossier = odoss
        m_ListeCodePiece = ListeCodePiece
        m_ListeTypeDoc = ListetypeDoc
        m_EstListeCommande = estListeCommande

        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
         New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
         New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
         })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        m_imagecollection = svgCollection
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = m_imagecollection

        initButton()
    End Sub

    ''' <summary>
    ''' Article menu: keeps the article filter and total used by the Article branch of the click
    ''' handler; no piece code is set.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, BarSub As DevExpress.XtraBars.BarSubItem, dossier As DOSSIER, TypeDoc As Integer, svgCollection As SvgImageCollection, filtreArticle As CriteriaOperator, TotalArt As Integer)
        uow = unitWork
        fenOrigine = fen
        m_BarSubParam = BarSub
        m_typeDoc = TypeDoc
        m_filtreArticle = filtreArticle

        odossier = dossier
        m_totalArt = TotalArt

        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
             New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
             New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
             New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
             New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
             })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        m_imagecollection = svgCollection
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = m_imagecollection
        popupMenu = New DevExpress.XtraBars.PopupMenu()

        initButton()
    End Sub

    ''' <summary>
    ''' Bar sub-item for one piece over several types, carrying both a criteria object and a
    ''' criteria string that are forwarded together to ImprimerDocument; m_typeDoc stays 0.
    ''' </summary>
    Public Sub New(unitWork As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm, BarSub As DevExpress.XtraBars.BarSubItem, odoss As DOSSIER, ListeTypeDoc As ArrayList, codePiece As Integer, svgCollection As SvgImageCollection, filtrePrepa As CriteriaOperator, StrCritPrepa As String)

        uow = unitWork
        fenOrigine = fen
        m_BarSubParam = BarSub
        odossier = odoss
        m_codePiece = codePiece
        m_ListeTypeDoc = ListeTypeDoc
        m_filtrePrepa = filtrePrepa
        m_StrCritPrepa = StrCritPrepa

        xpviewReport = New DevExpress.Xpo.XPView(uow, GetType(EDITION))
        xpviewReport.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
        New DevExpress.Xpo.ViewProperty("edi_code", DevExpress.Xpo.SortDirection.None, "[edi_code]", False, True),
        New DevExpress.Xpo.ViewProperty("edi_nomEdition", DevExpress.Xpo.SortDirection.None, "[edi_nomEdition]", False, True),
        New DevExpress.Xpo.ViewProperty("edi_poid", DevExpress.Xpo.SortDirection.None, "[edi_poid]", False, True),
        New DevExpress.Xpo.ViewProperty("edi_typeEdition", DevExpress.Xpo.SortDirection.None, "[edi_typeEdition]", False, True)
        })
        xpviewReport.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("edi_nomEdition", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        m_imagecollection = svgCollection
        barManager = New DevExpress.XtraBars.BarManager()
        barManager.Images = m_imagecollection
        popupMenu = New DevExpress.XtraBars.PopupMenu()

        initButton()
    End Sub

    ''' <summary>
    ''' Builds the menu items once. With repx editions it adds one entry per EDITION row matching
    ''' the dossier's weight flag, the type or types and this machine name. Otherwise it adds fixed
    ''' captions chosen by m_typeDoc or, when a type list exists, a Ticket and label trio. Print
    ''' and, outside list mode, mail entries follow. If anything throws, the exception is logged and
    ''' the click handler is not attached.
    ''' </summary>
    Private Sub initButton()
        Try
            ' The manager needs its form before items are created and linked, and
            ' BeginUpdate/EndUpdate batch the additions.
            barManager.Form = fenOrigine
            barManager.BeginUpdate()

            Dim numItem As Integer = 1

            If odossier.dos_editionRepx Then

                ' m_typeDoc 0 means the type list decides: a list {A, B} gives edi_typeEdition In
                ' (A, B). Unlike choixEdition, there is no fallback when no edition is recorded
                ' for this machine, so the loop then adds nothing.
                If m_typeDoc = 0 Then
                    xpviewReport.Criteria = CriteriaOperator.And(New BinaryOperator("edi_poid", odossier.dos_gestionPoids), New InOperator("edi_typeEdition", m_ListeTypeDoc), New BinaryOperator("edi_user", System.Environment.MachineName))
                Else
                    xpviewReport.Criteria = CriteriaOperator.And(New BinaryOperator("edi_poid", odossier.dos_gestionPoids), New BinaryOperator("edi_typeEdition", m_typeDoc), New BinaryOperator("edi_user", System.Environment.MachineName))
                End If
                If xpviewReport.Count > 0 Then
                    For Each rec As DevExpress.Xpo.ViewRecord In xpviewReport
                        ' The caption is the edition name itself; the click handler later looks
                        ' the EDITION up by this caption, so captions act as keys.
                        Dim item1 As DevExpress.XtraBars.BarButtonItem = New DevExpress.XtraBars.BarButtonItem(barManager, rec("edi_nomEdition").ToString)
                        If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                        ' On the drop-down button every matching edition is listed; only the bar
                        ' sub-item path filters by type and tags the item.
                        If Not IsNothing(DDB) Then
                            popupMenu.AddItem(item1)
                        Else
                            ' Barquette and labo editions appear only when the matching dossier
                            ' option is on; the Tag strings set here are the same ones the
                            ' non-repx branch uses.
                            If Not IsNothing(rec("edi_typeEdition")) Then
                                Select Case rec("edi_typeEdition")
                                    Case SuiviProdEnum.TypeDoc.PreparationBarquette
                                        If odossier.soc_optBarquettage Then
                                            item1.Tag = "Prepa Barq"
                                            m_BarSubParam.AddItem(item1)
                                        End If
                                    Case SuiviProdEnum.TypeDoc.PreparationLabo
                                        If odossier.soc_optionLabo Then
                                            item1.Tag = "Prepa lab"
                                            m_BarSubParam.AddItem(item1)
                                        End If
                                    Case SuiviProdEnum.TypeDoc.PreparationArticle
                                        item1.Tag = "Prepa Art"
                                        m_BarSubParam.AddItem(item1)
                                    Case SuiviProdEnum.TypeDoc.PreparationCde
                                        item1.Tag = "Prepa CDE"
                                        m_BarSubParam.AddItem(item1)
                                    Case SuiviProdEnum.TypeDoc.PreparationClient
                                        item1.Tag = "Prepa Client"
                                        m_BarSubParam.AddItem(item1)
                                    ' Any other edition type is added without a Tag.
                                    Case Else
                                        m_BarSubParam.AddItem(item1)
                                End Select
                            Else
                                m_BarSubParam.AddItem(item1)
                            End If
                        End If
                        numItem = numItem + 1
                    Next
                End If
            Else
                Dim item1 As DevExpress.XtraBars.BarButtonItem
                ' Without a type list, at most one entry is made from m_typeDoc; a code with no
                ' case, or a disabled barquette or labo option, leaves item1 Nothing and nothing
                ' is added.
                If IsNothing(m_ListeTypeDoc) Then
                    Select Case m_typeDoc
                        ' These plain numeric codes map straight to a caption without a Tag, so a
                        ' click on them reaches the untagged branches of the handler.
                        Case 30
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Devis")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                        Case 20
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Bon de commande")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                        Case 10
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Bon d'achat")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                        Case 100
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Facture")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                        Case 110
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Avoir")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                        ' The SuiviProdEnum cases set a Tag alongside the caption, matching the
                        ' Tag switch in barManager_ItemClick.
                        Case SuiviProdEnum.TypeDoc.Ticket
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Ticket")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                            item1.Tag = "Ticket"

                        Case SuiviProdEnum.TypeDoc.Article
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Fiche article")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                            item1.Tag = "Article"
                        Case SuiviProdEnum.TypeDoc.Etiquette
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Etiquette par commande et par article")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                            item1.Tag = "Etiquette"
                        Case SuiviProdEnum.TypeDoc.PreparationArticle
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Préparation par article")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                            item1.Tag = "Prepa Art"
                        Case SuiviProdEnum.TypeDoc.PreparationBarquette
                            If odossier.soc_optBarquettage Then
                                item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Préparation par article (Barquette)")
                                If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                                item1.Tag = "Prepa Barq"
                            Else
                                item1 = Nothing
                            End If

                        Case SuiviProdEnum.TypeDoc.PreparationCde
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Préparation par commande")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                            item1.Tag = "Prepa CDE"
                        Case SuiviProdEnum.TypeDoc.PreparationClient
                            item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Préparation par client")
                            If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                            item1.Tag = "Prepa Client"
                        Case SuiviProdEnum.TypeDoc.PreparationLabo
                            If odossier.soc_optionLabo Then
                                item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Préparation par laboratoire")
                                If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                                item1.Tag = "Prepa lab"
                            Else
                                item1 = Nothing
                            End If

                        Case Else
                            item1 = Nothing
                    End Select
                    If Not IsNothing(item1) Then
                        If Not IsNothing(DDB) Then
                            popupMenu.AddItem(item1)
                        Else
                            m_BarSubParam.AddItem(item1)
                        End If
                    End If
                Else
                    ' With a type list and no repx editions, the menu always offers one Ticket and
                    ' two label sizes; each Tag equals its caption, and both label Tags map to the
                    ' Etiquette type in the click handler.
                    item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Ticket")
                    If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                    item1.Tag = "Ticket"
                    If Not IsNothing(DDB) Then
                        popupMenu.AddItem(item1)
                    Else
                        m_BarSubParam.AddItem(item1)
                    End If
                    item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Etiquette - 105mm-57mm")
                    If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                    item1.Tag = "Etiquette - 105mm-57mm"
                    If Not IsNothing(DDB) Then
                        popupMenu.AddItem(item1)
                    Else
                        m_BarSubParam.AddItem(item1)
                    End If
                    item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Etiquette - 100mm-76mm")
                    If Not IsNothing(m_imagecollection) Then item1.ImageOptions.SvgImage = m_imagecollection(4)
                    item1.Tag = "Etiquette - 100mm-76mm"
                    If Not IsNothing(DDB) Then
                        popupMenu.AddItem(item1)
                    Else
                        m_BarSubParam.AddItem(item1)
                    End If
                    ' Outside list mode, a separator is drawn above the last label entry through
                    ' the first link just created for it.
                    If Not m_EstListeCommande Then
                        item1.Links(0).BeginGroup = True
                    End If
                End If
            End If

            ' The handler recognises printing by the exact caption "Imprimer"; the third argument
            ' is an index into barManager.Images, overridden by the SVG image when one exists.
            Dim item2 As DevExpress.XtraBars.BarButtonItem = New DevExpress.XtraBars.BarButtonItem(barManager, "Imprimer", 6)
            If Not IsNothing(m_imagecollection) Then item2.ImageOptions.SvgImage = m_imagecollection(6)
            If Not IsNothing(DDB) Then
                popupMenu.AddItem(item2)
            Else
                m_BarSubParam.AddItem(item2)
            End If

            ' Mail is offered only for single-document menus without a preparation filter, and not
            ' for articles. The plain And evaluates every operand, which changes nothing here
            ' since none has side effects.
            If Not m_EstListeCommande And IsNothing(m_filtrePrepa) And m_typeDoc <> SuiviProdEnum.TypeDoc.Article Then
                Dim item3 As DevExpress.XtraBars.BarButtonItem = New DevExpress.XtraBars.BarButtonItem(barManager, "Envoi par mail", 5)
                If Not IsNothing(m_imagecollection) Then item3.ImageOptions.SvgImage = m_imagecollection(5)
                If Not IsNothing(DDB) Then
                    popupMenu.AddItem(item3)
                Else
                    m_BarSubParam.AddItem(item3)
                End If
            End If

            ' Only the drop-down path needs wiring; items added to a bar sub-item are shown
            ' through that sub-item itself.
            If Not IsNothing(DDB) Then
                DDB.MenuManager = barManager
                DDB.DropDownControl = popupMenu
            End If
            ' One handler serves every item, so captions and Tags are what tell the actions apart.
            AddHandler barManager.ItemClick, AddressOf barManager_ItemClick
            barManager.EndUpdate()
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the mode from the caption ("Imprimer" prints, "Envoi par mail" mails, anything else
    ''' previews), then splits into list mode, article mode and single-document mode. Clicks on
    ''' items that are not BarButtonItem do nothing.
    ''' </summary>
    Private Sub barManager_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xpview As XPView = Nothing
        Dim myString As String = ""
        Dim oEdition As EDITION
        Dim estMail As Boolean = False
        Dim estImprimer As Boolean = False

        Dim item = TryCast(e.Item, DevExpress.XtraBars.BarButtonItem)
        If Not item Is Nothing Then
            If item.Caption = "Imprimer" Then
                estImprimer = True
            End If
            If m_EstListeCommande Then
                'Impression multidocument
                If m_ListeCodePiece.Count > 0 Then
                    ' Example: with 12 piece codes the prompt reads "Voulez-vous imprimer les 12
                    ' commandes de la liste?"; answering No prints nothing, and an empty list
                    ' shows the information message instead.
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous imprimer les " & m_ListeCodePiece.Count & " commandes de la liste?" & vbCrLf & "(Il est conseillé d'éffectuer un filtre au préalable)", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        ' The wait cursor covers the whole multi-document run.
                        fenOrigine.Cursor = Cursors.WaitCursor
                        If Not IsNothing(odossier) Then
                            If odossier.dos_editionRepx Then
                                ' Printing goes through choixEdition, which may open a selection
                                ' dialog; when it returns Nothing, nothing is printed.
                                If estImprimer Then
                                    oEdition = choixEdition()
                                    If Not IsNothing(oEdition) Then
                                        Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, oEdition.edi_typeEdition, m_codePiece,
                                                                                 False, m_ListeCodePiece, oEdition.edi_nomEdition, fenOrigine, "", estImprimer)
                                    End If
                                Else
                                    ' Preview: the caption is the edition name, so the matching
                                    ' EDITION supplies the type; if several editions share a name,
                                    ' only one of them is found.
                                    oEdition = uow.FindObject(Of EDITION)(New BinaryOperator("edi_nomEdition", item.Caption))
                                    If Not IsNothing(oEdition) Then
                                        Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, oEdition.edi_typeEdition, m_codePiece,
                                                                     False, m_ListeCodePiece, item.Caption, fenOrigine, "", False)
                                    End If
                                End If
                            Else
                                ' Without repx editions the Tag picks the document type; both
                                ' label sizes send the Etiquette type and differ only by the
                                ' caption passed along.
                                If Not IsNothing(item.Tag) Then
                                    Select Case item.Tag.ToString
                                        Case "Ticket"
                                            ZenvaLin.Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, SuiviProdEnum.TypeDoc.Ticket, m_codePiece, False, m_ListeCodePiece, item.Caption, fenOrigine, "", False)
                                        Case "Etiquette - 105mm-57mm"
                                            ZenvaLin.Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, SuiviProdEnum.TypeDoc.Etiquette, m_codePiece, False, m_ListeCodePiece, item.Caption, fenOrigine, "", False)
                                        Case "Etiquette - 100mm-76mm"
                                            ZenvaLin.Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, SuiviProdEnum.TypeDoc.Etiquette, m_codePiece, False, m_ListeCodePiece, item.Caption, fenOrigine, "", False)
                                        Case Else
                                            ZenvaLin.Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, m_typeDoc, m_codePiece, False, m_ListeCodePiece, item.Caption, fenOrigine, "", False)
                                    End Select
                                Else
                                    ' Untagged items, such as the numeric-code previews and
                                    ' Imprimer, use m_typeDoc and forward estImprimer, so only
                                    ' Imprimer prints directly.
                                    ZenvaLin.Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, m_typeDoc, m_codePiece, False, m_ListeCodePiece, item.Caption, fenOrigine, "", estImprimer)
                                End If

                            End If
                            fenOrigine.Cursor = Cursors.Default

                        End If
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Aucune commande d'affichée", "Edition", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                If item.Caption = "Envoi par mail" Then
                    estMail = True
                End If
                ' Article mode ignores piece codes and prints through m_filtreArticle; repx
                ' dossiers use ImprimerRepxArticle, the others ImprimerArticle.
                If m_typeDoc = SuiviProdEnum.TypeDoc.Article Then
                    Dim OkArticle As Boolean = False
                    ' Example: m_totalArt = 25 asks "Voulez-vous imprimer les 25 articles ?"; with
                    ' 0 or 1 the print starts without a question.
                    If m_totalArt > 1 Then
                        If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous imprimer les " & m_totalArt & " articles ? " & vbCrLf & "(Il est conseillé d'éffectuer un filtre au préalable)", "Edition", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            OkArticle = True
                        Else
                            OkArticle = False
                        End If
                    Else
                        OkArticle = True
                    End If
                    If OkArticle = True Then
                        If odossier.dos_editionRepx Then
                            ' The wait form is shown before the print call in both branches.
                            waitForm.ShowWait(fenOrigine, String.Empty)
                            ZenvaLin.Ralnono.Core.Imprimer.ImprimerRepxArticle(uow, m_typeDoc, item.Caption, estMail, fenOrigine, m_filtreArticle)
                        Else
                            waitForm.ShowWait(fenOrigine, String.Empty)
                            ZenvaLin.Ralnono.Core.Imprimer.ImprimerArticle(uow, m_typeDoc, item.Caption, estMail, fenOrigine, m_filtreArticle)
                        End If
                    End If

                Else


                    waitForm.ShowWait(fenOrigine, String.Empty)

                    ' A positive edition number overwrites the field itself, not a local copy, so
                    ' every later click keeps using the dol_numEdition filter.
                    If m_numEdition > 0 Then
                        m_filtrePrepa = New BinaryOperator("dol_numEdition", m_numEdition)
                    End If
                    ' Single-document call: the piece code, the mail and print flags, the caption
                    ' and both preparation criteria are forwarded.
                    ZenvaLin.Ralnono.Core.Imprimer.ImprimerDocument(uow, m_typeDoc, m_codePiece, estMail, estImprimer, Nothing, item.Caption, fenOrigine, m_filtrePrepa, m_StrCritPrepa)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the popup from scratch. Mail comes first outside list mode, then either one entry
    ''' per edition matching the weight flag and the type or types, with no machine restriction, or
    ''' one fixed preview caption, and Imprimer comes last. Image indices 0, 1 and 6 refer to
    ''' barManager.Images.
    ''' </summary>
    Private Sub MAJMenuReport()
        ' Clearing the links first keeps repeated calls from stacking entries.
        popupMenu.ClearLinks()

        If Not m_EstListeCommande Then
            Dim item3 As New DevExpress.XtraBars.BarButtonItem(barManager, "Envoi par mail", 0)
            popupMenu.AddItem(item3)
        End If

        If odossier.dos_editionRepx Then

            ' Editions
            If m_typeDoc = 0 Then
                xpviewReport.Criteria = CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("edi_poid", odossier.dos_gestionPoids), New InOperator("edi_typeEdition", m_ListeTypeDoc))
            Else
                xpviewReport.Criteria = CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("edi_poid", odossier.dos_gestionPoids), New DevExpress.Data.Filtering.BinaryOperator("edi_typeEdition", m_typeDoc))
            End If

            For Each rec As DevExpress.Xpo.ViewRecord In xpviewReport
                Dim item1 As New DevExpress.XtraBars.BarButtonItem(barManager, rec("edi_nomEdition").ToString, 1)
                popupMenu.AddItem(item1)
            Next
        Else
            Dim item1 As DevExpress.XtraBars.BarButtonItem
            Select Case m_typeDoc
                Case 30
                    item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Devis", 1)
                Case 20
                    item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Bon de commande", 1)
                ' Codes other than 30 and 20 all fall back to the purchase-order caption.
                Case Else
                    item1 = New DevExpress.XtraBars.BarButtonItem(barManager, "Aperçu Bon de commande achat", 1)
            End Select

            popupMenu.AddItem(item1)
        End If

        Dim item4 As New DevExpress.XtraBars.BarButtonItem(barManager, "Imprimer", 6)
        popupMenu.AddItem(item4)

    End Sub

    ''' <summary>
    ''' Returns the edition to print for the current type or types. It tries editions for this
    ''' machine first, then all machines if none match. One match is returned directly, several open
    ''' the selection dialog, and none gives Nothing; exceptions are logged and also give Nothing.
    ''' </summary>
    Public Function choixEdition() As EDITION
        Try
            Dim CritTypeDoc As CriteriaOperator = Nothing
            Dim ListeEdition As New DevExpress.Xpo.XPCollection(Of EDITION)(uow)
            ' A positive m_typeDoc is appended to the shared m_ListeTypeDoc, which is created if
            ' needed; the field keeps the added code, so each call appends it once more, and the
            ' In test still matches the same editions.
            If m_typeDoc > 0 Then
                If IsNothing(m_ListeTypeDoc) Then
                    m_ListeTypeDoc = New ArrayList
                End If
                m_ListeTypeDoc.Add(m_typeDoc)
            End If
            CritTypeDoc = New InOperator("edi_typeEdition", m_ListeTypeDoc)
            ' First attempt: editions of the listed types and weight flag registered under this
            ' machine name.
            ListeEdition.Criteria = CriteriaOperator.And(CritTypeDoc, New BinaryOperator("edi_poid", odossier.dos_gestionPoids), New DevExpress.Data.Filtering.BinaryOperator("edi_user", System.Environment.MachineName))

            If ListeEdition.Count = 0 Then ' Si pas d'édition pour ce poste, alors aucune restriction sur le poste
                ListeEdition.Criteria = CriteriaOperator.And(CritTypeDoc, New BinaryOperator("edi_poid", odossier.dos_gestionPoids))
            End If
            Dim oEdition As EDITION
            ' The dialog receives the type list and weight flag; its oEdition is read after it
            ' closes, and the dialog is disposed right after.
            If ListeEdition.Count > 1 Then
                Dim liste As New XRUListeEditions(True, m_ListeTypeDoc, odossier.dos_gestionPoids)
                liste.StartPosition = FormStartPosition.CenterScreen
                liste.ShowDialog()
                oEdition = liste.oEdition
                liste.Dispose()
            ElseIf ListeEdition.Count = 1 Then
                ' The single match is read again by edi_code through uow before being returned.
                oEdition = uow.FindObject(Of EDITION)(New BinaryOperator("edi_code", ListeEdition(0).edi_code))
            Else
                oEdition = Nothing
            End If
            Return oEdition

        Catch ex As Exception
            LogMsg(ex)
            Return Nothing
        End Try

    End Function

End Class
