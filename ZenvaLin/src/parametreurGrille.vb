' Manages the saved layouts (PARAM_GRILLE records) of one GridView and offers them either in a
' DropDownButton popup or inside a BarSubItem, depending on which constructor was used. Each
' constructor builds an XPView over PARAM_GRILLE, uses the grid's Tag as the window key, wires the
' menu and then calls loadParamGrille, which filters the records and rebuilds the menu. Every menu
' click arrives in barManager_ItemClick, which either opens the save dialog or restores the chosen
' layout. curParamGrille holds the code of the layout currently applied; it drives the highlighted
' icon and the target of Modifier.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class parametreurGrille
    Implements IComponent
    Private uow As UnitOfWork
    Private DDB As DevExpress.XtraEditors.DropDownButton
    Private fenOrigine As DevExpress.XtraEditors.XtraForm
    Private barManager As BarManager
    Private popupMenu As PopupMenu
    Private xpviewParamGrille As XPView
    Private gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Public dateDebut As Date
    Public dateFin As Date
    Public paramType As String
    ''' <summary>
    ''' Zero means no layout has been applied through this instance; MAJBarSubParamGrille then
    ''' highlights the record flagged prm_defaut instead.
    ''' </summary>
    Private curParamGrille As Integer = 0
    Private _site As System.ComponentModel.ISite
    Private BarSubParam As BarSubItem
    ''' <summary>
    ''' Icons used by index: 0 for an unselected layout, 1 for the current or default one, 2 for
    ''' Ajouter, 3 for Modifier. Only the BarSubItem constructor sets this collection.
    ''' </summary>
    Private m_imgColl As SvgImageCollection
    Public Event Disposed As EventHandler Implements IComponent.Disposed

    ''' <summary>
    ''' The popup variant's view omits prm_defaut, because MAJMenuParamGrille never reads it.
    ''' </summary>
    Public Sub New(ByVal unitWork As UnitOfWork, ByVal fen As XtraForm, ByVal DDButton As DevExpress.XtraEditors.DropDownButton, ByVal GrdVw As DevExpress.XtraGrid.Views.Grid.GridView)

        uow = unitWork
        fenOrigine = fen
        DDB = DDButton
        xpviewParamGrille = New XPView(uow, GetType(PARAM_GRILLE))
        xpviewParamGrille.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
                                                  New DevExpress.Xpo.ViewProperty("prm_code", DevExpress.Xpo.SortDirection.None, "[prm_code]", False, True), _
                                                  New DevExpress.Xpo.ViewProperty("prm_nom", DevExpress.Xpo.SortDirection.None, "[prm_nom]", False, True), _
                                                  New DevExpress.Xpo.ViewProperty("prm_fichier", DevExpress.Xpo.SortDirection.None, "[prm_fichier]", False, True), _
                                                  New DevExpress.Xpo.ViewProperty("prm_prive", DevExpress.Xpo.SortDirection.None, "[prm_prive]", False, True), _
                                                  New DevExpress.Xpo.ViewProperty("prm_user", DevExpress.Xpo.SortDirection.None, "[prm_user]", False, True), _
                                                  New DevExpress.Xpo.ViewProperty("prm_fenetre", DevExpress.Xpo.SortDirection.None, "[prm_fenetre]", False, True)})

        xpviewParamGrille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[prm_nom]", DevExpress.Xpo.DB.SortingDirection.Ascending)})

        barManager = New BarManager
        popupMenu = New PopupMenu
        gridview = GrdVw
        ' The Tag is compared with prm_fenetre in every query, so it has to be set before
        ' loadParamGrille builds its criteria; falling back to Name keeps grids that have no Tag
        ' apart.
        If gridview.Tag Is Nothing Then
            gridview.Tag = gridview.Name
        End If
        initDropDownButton()
        loadParamGrille()
    End Sub
    ''' <summary>
    ''' The BarSubItem variant adds prm_defaut to the view, because MAJBarSubParamGrille reads it to
    ''' choose the default highlight.
    ''' </summary>
    Public Sub New(ByVal unitWork As UnitOfWork, ByVal fen As XtraForm, ByVal BarParam As BarSubItem, ByVal GrdVw As DevExpress.XtraGrid.Views.Grid.GridView, ByVal imageColl As SvgImageCollection)
        uow = unitWork
        fenOrigine = fen
        BarSubParam = BarParam
        m_imgColl = imageColl
        xpviewParamGrille = New XPView(uow, GetType(PARAM_GRILLE))
        xpviewParamGrille.Properties.AddRange(New DevExpress.Xpo.ViewProperty() { _
                                              New DevExpress.Xpo.ViewProperty("prm_code", DevExpress.Xpo.SortDirection.None, "[prm_code]", False, True), _
                                              New DevExpress.Xpo.ViewProperty("prm_nom", DevExpress.Xpo.SortDirection.None, "[prm_nom]", False, True), _
                                              New DevExpress.Xpo.ViewProperty("prm_fichier", DevExpress.Xpo.SortDirection.None, "[prm_fichier]", False, True), _
                                              New DevExpress.Xpo.ViewProperty("prm_prive", DevExpress.Xpo.SortDirection.None, "[prm_prive]", False, True), _
                                              New DevExpress.Xpo.ViewProperty("prm_user", DevExpress.Xpo.SortDirection.None, "[prm_user]", False, True), _
                                              New DevExpress.Xpo.ViewProperty("prm_fenetre", DevExpress.Xpo.SortDirection.None, "[prm_fenetre]", False, True), _
                                              New DevExpress.Xpo.ViewProperty("prm_defaut", DevExpress.Xpo.SortDirection.None, "[prm_defaut]", False, True)})

        xpviewParamGrille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[prm_nom]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        barManager = New BarManager
        popupMenu = New PopupMenu
        gridview = GrdVw
        If gridview.Tag Is Nothing Then
            gridview.Tag = gridview.Name
        End If
        initBarSubItem()
        loadParamGrille()
    End Sub
    Private Sub initDropDownButton()
        barManager.Form = fenOrigine
        barManager.BeginUpdate()
        ' The untagged "Open" item is only a placeholder: loadParamGrille runs next and ClearLinks
        ' removes it.
        Dim b As New BarButtonItem(barManager, "Open")
        popupMenu.AddItem(b)
        DDB.MenuManager = barManager
        DDB.DropDownControl = popupMenu
        ' One handler on the BarManager receives clicks from every item it owns, so all menu items
        ' are dispatched by Tag in barManager_ItemClick.
        AddHandler barManager.ItemClick, New ItemClickEventHandler(AddressOf barManager_ItemClick)
        barManager.EndUpdate()
    End Sub

    ''' <summary>
    ''' The untagged Ajouter item is temporary, because MAJBarSubParamGrille clears ItemLinks. Each
    ''' call attaches another ItemClick handler, and every attached handler runs on each click.
    ''' </summary>
    Public Sub initBarSubItem()
        barManager.Form = fenOrigine
        BarSubParam.BeginUpdate()
        Dim bParamAdd As New BarButtonItem(barManager, "Ajouter")
        bParamAdd.ImageOptions.SvgImage = m_imgColl.Item(2)
        BarSubParam.AddItem(bParamAdd)
        AddHandler barManager.ItemClick, New ItemClickEventHandler(AddressOf barManager_ItemClick)
        BarSubParam.EndUpdate()
    End Sub
    ''' <summary>
    ''' Rebuilds the sub-menu in three parts: one item per layout, tagged with its prm_code; a
    ''' Modifier entry tagged "Mod_&lt;code&gt;" that starts a new group; and an Ajouter entry
    ''' tagged "Add".
    ''' </summary>
    Private Sub MAJBarSubParamGrille()
        Dim colFenetre = New BinaryOperator("prm_fenetre", gridview.Tag, BinaryOperatorType.Equal)
        Dim colUser = New BinaryOperator("prm_user", Environment.UserName, BinaryOperatorType.Equal)
        Dim codeParamDefaut = 0
        Try
            BarSubParam.ItemLinks.Clear()
            If xpviewParamGrille.Count > 0 Then
                For Each r As ViewRecord In xpviewParamGrille
                    Dim b = New BarButtonItem(barManager, r("prm_nom"))
                    b.Tag = r("prm_code")
                    If curParamGrille = 0 Then
                        ' When several records carry prm_defaut, each gets icon 1 and
                        ' codeParamDefaut keeps the last one in prm_nom order; for example,
                        ' defaults "A" (5) and "B" (9) give Modifier the tag "Mod_9".
                        If r("prm_defaut") = True Then
                            codeParamDefaut = r("prm_code")
                            b.ImageOptions.SvgImage = m_imgColl.Item(1)
                        Else
                            b.ImageOptions.SvgImage = m_imgColl.Item(0)
                        End If
                    Else
                        If curParamGrille = r("prm_code") Then
                            b.ImageOptions.SvgImage = m_imgColl.Item(1)
                        Else
                            b.ImageOptions.SvgImage = m_imgColl.Item(0)
                        End If
                    End If
                    BarSubParam.AddItem(b)
                Next
            End If
            Dim isValid As Boolean = False

            Dim bParamMod = New BarButtonItem(barManager, "Modifier")
            bParamMod.ImageOptions.SvgImage = m_imgColl.Item(3)
            ' Modifier appears only when there is a target: with curParamGrille 0 and no default
            ' it is omitted, and with curParamGrille 12 its tag is "Mod_12".
            If curParamGrille = 0 Then
                If codeParamDefaut <> 0 Then
                    bParamMod.Tag = "Mod_" & codeParamDefaut
                    isValid = True
                End If
            Else
                bParamMod.Tag = "Mod_" & curParamGrille
                isValid = True
            End If
            If isValid = True Then
                BarSubParam.AddItem(bParamMod).BeginGroup = True
            End If

            Dim bParamAdd = New BarButtonItem(barManager, "Ajouter")
            bParamAdd.ImageOptions.SvgImage = m_imgColl.Item(2)
            bParamAdd.Tag = "Add"
            BarSubParam.AddItem(bParamAdd)

        Catch ex As Exception
            ' On an exception the error is logged and the sub-menu keeps whatever items were added
            ' before the failure.
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    Public Sub loadParamGrille()
        Dim colFenetre = New BinaryOperator("prm_fenetre", gridview.Tag, BinaryOperatorType.Equal)
        Dim colUser = New BinaryOperator("prm_user", Environment.UserName, BinaryOperatorType.Equal)
        Dim colPrive = New BinaryOperator("prm_prive", False, BinaryOperatorType.Equal)
        Dim colPrive2 = New BinaryOperator("prm_prive", True, BinaryOperatorType.Equal)
        ' The view shows public layouts for this grid, or private ones for this grid that belong
        ' to the current Windows user; other users' private layouts stay hidden.
        Dim OrCriteria = CriteriaOperator.Or(CriteriaOperator.And(colFenetre, colPrive), CriteriaOperator.And(New CriteriaOperator() {colFenetre, colPrive2, colUser}))
        xpviewParamGrille.Criteria = OrCriteria

        xpviewParamGrille.Sorting.Add(New DevExpress.Xpo.SortProperty("prm_nom", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' Reload re-queries the database, so the rebuilt menu includes layouts saved since the
        ' last load.
        xpviewParamGrille.Reload()

        ' DDB is Nothing only when the BarSubItem constructor was used, and this test chooses
        ' which menu to rebuild.
        If IsNothing(DDB) <> True Then
            MAJMenuParamGrille()
        Else
            MAJBarSubParamGrille()
        End If
    End Sub
    ''' <summary>
    ''' Popup items are labelled "name (user )" and tagged with prm_code. The popup has no Add or
    ''' Mod_ entries, so its clicks always reach the restore branch.
    ''' </summary>
    Private Sub MAJMenuParamGrille()
        popupMenu.ClearLinks()
        For Each R As ViewRecord In xpviewParamGrille
            Dim b = New BarButtonItem(barManager, R("prm_nom") & " (" & R("prm_user") & " )")
            b.Tag = R("prm_code")
            popupMenu.AddItem(b)
        Next
    End Sub
    ''' <summary>
    ''' Unlike loadParamGrille, this lookup also requires prm_user to equal the current user, so a
    ''' default layout owned by someone else is not applied. The menu is not rebuilt here, so the
    ''' highlight changes only at the next rebuild.
    ''' </summary>
    Public Sub appliquerParamDefaut()
        Dim colFenetre = New BinaryOperator("prm_fenetre", gridview.Tag)
        Dim colUser = New BinaryOperator("prm_user", Environment.UserName)
        Dim colDefaut = New BinaryOperator("prm_defaut", True)

        Dim paramDefaut = uow.FindObject(Of PARAM_GRILLE)(CriteriaOperator.And(colFenetre, colUser, colDefaut))
        If Not paramDefaut Is Nothing Then
            Dim chemin = Ralnono.Core.cheminParametrage.getCheminParametrage()
            Try
                ' A fic_code of 0 means the layout is an XML file named prm_fichier, appended to
                ' chemin without a separator; otherwise the layout comes from the shared stream
                ' "P" followed by fic_code.
                If paramDefaut.fic_code = 0 Then
                    gridview.RestoreLayoutFromXml(chemin & paramDefaut.prm_fichier)
                Else
                    gridview.RestoreLayoutFromStream(RalnonoFichierPartage.GetMemoryStream("P" & paramDefaut.fic_code))
                End If
                ' curParamGrille changes only after a successful restore; on failure a message box
                ' is shown and the previous value is kept.
                curParamGrille = paramDefaut.prm_code
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Add passes 0 and Mod_ passes the chosen code to the dialog. After the dialog closes,
    ''' m_codeParam becomes the current layout, and the view and menu are refreshed.
    ''' </summary>
    Public Sub parametrer()
        If gridview.Tag Is Nothing Then
            gridview.Tag = gridview.Name
        End If
        Dim xrpSave As New XRUParamGrilleSave(gridview, xpviewParamGrille.Criteria, curParamGrille)
        xrpSave.ShowDialog()
        curParamGrille = xrpSave.m_codeParam
        xpviewParamGrille.Reload()
        If IsNothing(DDB) <> True Then
            MAJMenuParamGrille()
        Else
            MAJBarSubParamGrille()
        End If
    End Sub
    ''' <summary>
    ''' Same flow as parametrer, but using XParamGrilleSave preloaded through initCritere.
    ''' curParamGrille is not read back from this dialog, so it stays unchanged.
    ''' </summary>
    Public Sub parametrerAvecCritere(ByVal debut As Date, ByVal fin As Date, ByVal unType As String, ByVal chkComparative As Boolean, ByVal dateDeb2 As Date, ByVal dateFin2 As Date, ByVal reseau As String, ByVal cgrCode As Integer, ByVal cliCode As Integer, ByVal codeArticle As String)
        If gridview.Tag Is Nothing Then
            gridview.Tag = gridview.Name
        End If
        Dim xrpSave As New XParamGrilleSave(gridview, xpviewParamGrille.Criteria, curParamGrille)
        xrpSave.initCritere(debut, fin, unType, chkComparative, dateDeb2, dateFin2, reseau, cgrCode, cliCode, codeArticle)
        xrpSave.ShowDialog()
        xpviewParamGrille.Reload()
        If IsNothing(DDB) <> True Then
            MAJMenuParamGrille()
        Else
            MAJBarSubParamGrille()
        End If
    End Sub
    ''' <summary>
    ''' Disposes the grid view and the form passed to the constructor as well, so the owner cannot
    ''' use either one afterwards.
    ''' </summary>
    Public Sub Dispose() Implements IComponent.Dispose
        gridview.Dispose()
        fenOrigine.Dispose()
        popupMenu.Dispose()
        xpviewParamGrille.Dispose()
        barManager.Dispose()
        RaiseEvent Disposed(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The site is only stored; nothing in this class reads it.
    ''' </summary>
    Property Site As ISite Implements IComponent.Site
        Get
            Return _site
        End Get
        Set(ByVal value As ISite)
            _site = value
        End Set
    End Property
    ''' <summary>
    ''' Dispatches on the item's Tag: "Add", "Mod_&lt;code&gt;", or a prm_code.
    ''' </summary>
    Private Sub barManager_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim b As BarButtonItem = TryCast(e.Item, BarButtonItem)
        If Not b Is Nothing Then
            If b.Tag.ToString() = "Add" Then
                curParamGrille = 0
                parametrer()
            ElseIf b.Tag.ToString.Contains("Mod_") Then
                If Not String.IsNullOrEmpty(b.Tag.ToString.Substring(4)) Then
                    curParamGrille = b.Tag.ToString.Substring(4)
                End If
                parametrer()
            Else
                Dim chemin = Ralnono.Core.cheminParametrage.getCheminParametrage()
                ' When curParamGrille matches no record, xpparam is Nothing and the
                ' remettreLignesBase step is skipped.
                Dim xpparam = uow.FindObject(Of PARAM_GRILLE)(New DevExpress.Data.Filtering.BinaryOperator("prm_code", curParamGrille))
                Dim paramChoisi = uow.FindObject(Of PARAM_GRILLE)(New DevExpress.Data.Filtering.BinaryOperator("prm_code", b.Tag))
                If Not paramChoisi Is Nothing Then
                    Try
                        If Not xpparam Is Nothing Then
                            ' The previous layout's remettreLignesBase runs before the new layout
                            ' is restored.
                            xpparam.remettreLignesBase(uow)
                        End If
                        If paramChoisi.fic_code <> 0 Then
                            gridview.RestoreLayoutFromStream(RalnonoFichierPartage.GetMemoryStream("P" & paramChoisi.fic_code))
                        Else
                            ' If the file is missing, the grid keeps its current layout, but
                            ' curParamGrille is still set to the chosen code.
                            If IO.File.Exists(chemin & paramChoisi.prm_fichier) Then
                                gridview.RestoreLayoutFromXml(chemin & paramChoisi.prm_fichier)
                            End If
                        End If

                        curParamGrille = paramChoisi.prm_code
                        If IsNothing(DDB) <> True Then
                            MAJMenuParamGrille()
                        Else
                            MAJBarSubParamGrille()
                        End If
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                End If
            End If
        End If
    End Sub
End Class
