' Lets a user save, pick and reapply named layouts for a pivot grid, stored as PARAM_GRILLE
' records read through an XPView. One constructor feeds a DropDownButton popup menu and the other
' feeds a BarSubItem with images; later code tells them apart by whether DDB is Nothing. Both
' constructors build the view, key the grid by its Tag, wire the shared ItemClick handler and call
' loadParamGrille, which filters the view and fills the menu. Clicking a layout restores it onto
' the grid and updates curParamGrille, the code of the applied layout used to mark the current
' entry, while Ajouter and Modifier open the save dialog through parametrer.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.Messaging

''' <summary>
''' Implements IComponent by hand, so it can sit in a component container; Dispose raises Disposed
''' and Site is a plain auto property.
''' </summary>
Public Class parametreurPivotGrille : Implements System.ComponentModel.IComponent

    Public Event Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Implements IComponent.Disposed

    Dim uow As UnitOfWork
    Dim DDB As DropDownButton
    Dim fenOrigine As DevExpress.XtraEditors.XtraForm
    Dim barManager As DevExpress.XtraBars.BarManager
    Dim popupMenu As DevExpress.XtraBars.PopupMenu
    Dim xpviewParamGrille As XPView
    Dim pivotGrille As PivotGridControl
    ''' <summary>
    ''' Code of the layout now applied to the grid; 0 means none has been applied, which makes the
    ''' bar menu fall back to the record flagged prm_defaut.
    ''' </summary>
    Dim curParamGrille As Integer = 0
    Dim BarSubParam As BarSubItem

    Dim m_imgColl As SvgImageCollection


    ''' <summary>
    ''' DropDownButton variant: this view has no prm_defaut column, so it is only suited to the
    ''' popup-menu path, which never reads that column.
    ''' </summary>
    Public Sub New(ByVal unitWork As UnitOfWork, ByVal fen As DevExpress.XtraEditors.XtraForm, ByVal DDButton As DropDownButton, ByVal PivotGrd As PivotGridControl)
        uow = unitWork
        fenOrigine = fen
        DDB = DDButton
        xpviewParamGrille = New XPView(uow, GetType(PARAM_GRILLE))
        xpviewParamGrille.Properties.AddRange({New ViewProperty("prm_code", SortDirection.None, "[prm_code]", False, True),
                                               New ViewProperty("prm_nom", SortDirection.None, "[prm_nom]", False, True),
                                               New ViewProperty("prm_fichier", SortDirection.None, "[prm_fichier]", False, True),
                                               New ViewProperty("prm_prive", SortDirection.None, "[prm_prive]", False, True),
                                               New ViewProperty("prm_user", SortDirection.None, "[prm_user]", False, True),
                                               New ViewProperty("prm_fenetre", SortDirection.None, "[prm_fenetre]", False, True)})
        xpviewParamGrille.Sorting.AddRange({New SortProperty("[prm_nom]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        barManager = New BarManager
        popupMenu = New PopupMenu

        pivotGrille = PivotGrd
        ' The Tag must be set before loadParamGrille runs, because its criteria match prm_fenetre
        ' against the Tag; with no Tag, the control name is the key.
        If pivotGrille.Tag Is Nothing Then
            pivotGrille.Tag = pivotGrille.Name
        End If
        initDropDownButton()

        loadParamGrille()
    End Sub

    ''' <summary>
    ''' BarSubItem variant: svgCollection must hold at least four images, since indexes 0 to 3 are
    ''' read for the menu icons.
    ''' </summary>
    Public Sub New(ByVal unitWork As UnitOfWork, ByVal fen As DevExpress.XtraEditors.XtraForm, ByVal BarSub As DevExpress.XtraBars.BarSubItem, ByVal PivotGrd As PivotGridControl, ByVal svgCollection As SvgImageCollection)
        uow = unitWork
        fenOrigine = fen
        BarSubParam = BarSub
        m_imgColl = svgCollection
        xpviewParamGrille = New XPView(uow, GetType(PARAM_GRILLE))
        xpviewParamGrille.Properties.AddRange({New ViewProperty("prm_code", SortDirection.None, "[prm_code]", False, True),
                                               New ViewProperty("prm_nom", SortDirection.None, "[prm_nom]", False, True),
                                               New ViewProperty("prm_fichier", SortDirection.None, "[prm_fichier]", False, True),
                                               New ViewProperty("prm_prive", SortDirection.None, "[prm_prive]", False, True),
                                               New ViewProperty("prm_user", SortDirection.None, "[prm_user]", False, True),
                                               New ViewProperty("prm_fenetre", SortDirection.None, "[prm_fenetre]", False, True),
                                               New ViewProperty("prm_defaut", SortDirection.None, "[prm_defaut]", False, True)})
        xpviewParamGrille.Sorting.AddRange({New SortProperty("[prm_nom]", DevExpress.Xpo.DB.SortingDirection.Ascending)})

        barManager = New BarManager
        popupMenu = New PopupMenu

        pivotGrille = PivotGrd
        If pivotGrille.Tag Is Nothing Then
            pivotGrille.Tag = pivotGrille.Name
        End If
        initBarSubItem()

        loadParamGrille()
    End Sub

    ''' <summary>
    ''' Points the popup menu at barManager so that its items raise barManager.ItemClick, which is
    ''' routed to barManager_ItemClick.
    ''' </summary>
    Private Sub initDropDownButton()

        barManager.Form = fenOrigine

        barManager.BeginUpdate()
        Dim BarItemOpen = New BarButtonItem(barManager, "Open")
        popupMenu.AddItem(BarItemOpen)
        DDB.MenuManager = barManager
        DDB.DropDownControl = popupMenu
        AddHandler barManager.ItemClick, AddressOf barManager_ItemClick
        barManager.EndUpdate()

    End Sub

    ''' <summary>
    ''' Rebuilds the popup from the loaded view, one item per record, carrying prm_code in Tag so
    ''' the click handler can find the record again.
    ''' </summary>
    Private Sub MAJMenuParamGrille()

        popupMenu.ClearLinks()
        For Each xView As ViewRecord In xpviewParamGrille
            Dim barItemLayout = New BarButtonItem(barManager, xView("prm_nom"))
            barItemLayout.Tag = xView("prm_code")
            popupMenu.AddItem(barItemLayout)
        Next

    End Sub

    ''' <summary>
    ''' Adds only Ajouter at first; loadParamGrille then replaces the links with the full list.
    ''' </summary>
    Public Sub initBarSubItem()

        barManager.Form = fenOrigine

        BarSubParam.BeginUpdate()
        Dim BarItemAdd = New BarButtonItem(barManager, "Ajouter")
        BarItemAdd.ImageOptions.SvgImage = m_imgColl(2)
        BarSubParam.AddItem(BarItemAdd)
        AddHandler barManager.ItemClick, AddressOf barManager_ItemClick
        BarSubParam.EndUpdate()

    End Sub


    ''' <summary>
    ''' Builds the bar menu in three parts: one item per layout, then Modifier in a new group when
    ''' there is a target, then Ajouter tagged "Add". Example: with curParamGrille 0 and a record of
    ''' code 7 flagged default, that item gets image 1, the others get image 0, and Modifier is
    ''' tagged "Mod_7".
    ''' </summary>
    Private Sub MAJBarSubParamGrille()

        Dim paramDefaut As Integer = 0
        Try
            ' Clearing first keeps repeated refreshes from piling up duplicate links.
            BarSubParam.ItemLinks.Clear()
            If xpviewParamGrille.Count > 0 Then
                For Each xView As ViewRecord In xpviewParamGrille
                    Dim barItemParam = New BarButtonItem(barManager, xView("prm_nom"))
                    barItemParam.Tag = xView("prm_code")
                    If curParamGrille = 0 Then
                        If xView("prm_defaut") = True Then
                            paramDefaut = xView("prm_code")
                            barItemParam.ImageOptions.SvgImage = m_imgColl(1)
                        Else
                            barItemParam.ImageOptions.SvgImage = m_imgColl(0)
                        End If
                    Else
                        If curParamGrille = xView("prm_code") Then
                            barItemParam.ImageOptions.SvgImage = m_imgColl(1)
                        Else
                            barItemParam.ImageOptions.SvgImage = m_imgColl(0)
                        End If
                    End If
                    BarSubParam.AddItem(barItemParam)
                Next
            End If
            Dim ajtModif As Boolean = False
            Dim BarItemModify = New BarButtonItem(barManager, "Modifier")
            BarItemModify.ImageOptions.SvgImage = m_imgColl(3)

            ' Modifier targets the current layout. With none current, it targets paramDefaut
            ' instead, and it is left out when no listed layout is default.
            If curParamGrille = 0 Then
                If paramDefaut <> 0 Then
                    BarItemModify.Tag = "Mod_" & paramDefaut
                    ajtModif = True
                End If
            Else
                BarItemModify.Tag = "Mod_" & curParamGrille
                ajtModif = True
            End If
            If ajtModif = True Then
                Dim link As BarItemLink = BarSubParam.AddItem(BarItemModify)
                link.BeginGroup = True
            End If

            Dim BarItemAdd = New BarButtonItem(barManager, "Ajouter")
            BarItemAdd.ImageOptions.SvgImage = m_imgColl(2)
            BarItemAdd.Tag = "Add"
            BarSubParam.AddItem(BarItemAdd)
        Catch ex As Exception
            ' Failures are logged, so the menu may be left partly built.
            Call LogMsg(ex)
        End Try

    End Sub

    Private Sub loadParamGrille()

        ' Keeps records for this grid's Tag where prm_prive is False, plus records where prm_prive
        ' is True and prm_user is the current Windows user name.
        Dim fenetre As New BinaryOperator("prm_fenetre", pivotGrille.Tag)
        Dim userName As New BinaryOperator("prm_user", Environment.UserName)
        Dim isPrive As New BinaryOperator("prm_prive", False)
        Dim isPublic As New BinaryOperator("prm_prive", True)
        xpviewParamGrille.Criteria = CriteriaOperator.Or(CriteriaOperator.And(fenetre, isPrive), CriteriaOperator.And(fenetre, isPublic, userName))
        xpviewParamGrille.Sorting.Add(New SortProperty("prm_nom", DevExpress.Xpo.DB.SortingDirection.Ascending))
        xpviewParamGrille.Reload()
        ' DDB is set only by the first constructor, so this picks the menu style that matches the
        ' constructor used.
        If IsNothing(DDB) = False Then
            MAJMenuParamGrille()
        Else
            MAJBarSubParamGrille()
        End If
    End Sub

    ''' <summary>
    ''' Looks up this user's layout for this grid that is flagged prm_defaut and applies it; a
    ''' fic_code of 0 means an XML file under the settings path, and any other value means a shared
    ''' stream named "P" followed by fic_code.
    ''' </summary>
    Public Sub appliquerParamDefaut()

        Dim fenetre As New BinaryOperator("prm_fenetre", pivotGrille.Tag)
        Dim userName As New BinaryOperator("prm_user", Environment.UserName)
        Dim isDefaut As New BinaryOperator("prm_defaut", True)
        Dim paramGrille As PARAM_GRILLE = uow.FindObject(Of PARAM_GRILLE)(CriteriaOperator.And(fenetre, userName, isDefaut))
        If Not paramGrille Is Nothing Then
            Dim pathParam As String = cheminParametrage.getCheminParametrage
            Try
                If paramGrille.fic_code = 0 Then
                    pivotGrille.RestoreLayoutFromXml(pathParam & paramGrille.prm_fichier)
                Else
                    pivotGrille.RestoreLayoutFromStream(RalnonoFichierPartage.GetMemoryStream("P" & paramGrille.fic_code))
                End If

            Catch ex As Exception
                Call LogMsg(ex)
            End Try
            ' curParamGrille is set even when the restore failed and was only logged.
            curParamGrille = paramGrille.prm_code
        End If
    End Sub

    ''' <summary>
    ''' Opens the save dialog for the grid, passing the current view filter and curParamGrille, then
    ''' takes the dialog's m_codeParam as the new current layout and refreshes the menu so new or
    ''' renamed entries show.
    ''' </summary>
    Public Sub parametrer()

        ' The Tag falls back to the control name here only when no Tag is set.
        If pivotGrille.Tag Is Nothing Then
            pivotGrille.Tag = pivotGrille.Name
        End If
        Dim uiParamGrille As New XRUParamGrilleSave(pivotGrille, xpviewParamGrille.Criteria, curParamGrille)
        uiParamGrille.ShowDialog()
        curParamGrille = uiParamGrille.m_codeParam
        xpviewParamGrille.Reload()
        If IsNothing(DDB) = False Then
            MAJMenuParamGrille()
        Else
            MAJBarSubParamGrille()
        End If
    End Sub

    ''' <summary>
    ''' Disposes the pivot grid passed in as well as the objects made here, so the grid cannot be
    ''' used after this call.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        pivotGrille.Dispose()
        xpviewParamGrille.Dispose()
        barManager.Dispose()
        RaiseEvent Disposed(Me, EventArgs.Empty)
    End Sub

    Public Property Site As ComponentModel.ISite Implements IComponent.Site

    ''' <summary>
    ''' Dispatches on the item Tag: "Add" starts a new layout with curParamGrille reset to 0; a tag
    ''' holding "Mod_" edits the code after the prefix (for "Mod_12", Substring(4) gives "12"); any
    ''' other tag is read as a prm_code to apply.
    ''' </summary>
    Private Sub barManager_ItemClick(sender As Object, e As ItemClickEventArgs)
        Dim BarItem As BarButtonItem = TryCast(e.Item, BarButtonItem)
        If Not BarItem Is Nothing Then
            If BarItem.Tag.ToString() = "Add" Then
                curParamGrille = 0
                parametrer()
            ElseIf BarItem.Tag.ToString().Contains("Mod_") Then
                'Parametrage
                If Not String.IsNullOrEmpty(BarItem.Tag.ToString().Substring(4)) Then
                    curParamGrille = BarItem.Tag.ToString().Substring(4)
                End If
                parametrer()
            Else
                Dim pathParam As String = cheminParametrage.getCheminParametrage
                Dim curParam As PARAM_GRILLE = uow.FindObject(Of PARAM_GRILLE)(New BinaryOperator("prm_code", curParamGrille))
                Dim newParam As PARAM_GRILLE = uow.FindObject(Of PARAM_GRILLE)(New BinaryOperator("prm_code", BarItem.Tag))
                If Not newParam Is Nothing Then
                    Try
                        ' The previously applied layout's record gets remettreLignesBase before
                        ' the new layout is loaded.
                        If Not curParam Is Nothing Then
                            curParam.remettreLignesBase(uow)
                        End If
                        ' Nothing is applied, and the current code is kept, when the XML file is
                        ' missing and no shared file is set.
                        If (System.IO.File.Exists(pathParam & newParam.prm_fichier) Or newParam.fic_code > 0) Then
                            curParamGrille = newParam.prm_code
                            If newParam.fic_code = 0 Then
                                pivotGrille.RestoreLayoutFromXml(pathParam & newParam.prm_fichier)
                            Else
                                pivotGrille.RestoreLayoutFromStream(RalnonoFichierPartage.GetMemoryStream("P" & newParam.fic_code))
                            End If
                            curParamGrille = newParam.prm_code
                            ' The menu is rebuilt so the image mark moves to the newly applied
                            ' layout.
                            If IsNothing(DDB) = False Then
                                MAJMenuParamGrille()
                            Else
                                MAJBarSubParamGrille()
                            End If
                        End If

                    Catch ex As Exception
                        ' Unlike the other methods, restore errors here are shown to the user in a
                        ' message box instead of being logged.
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Erreur", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    End Try
                End If
            End If
        End If

    End Sub

End Class
