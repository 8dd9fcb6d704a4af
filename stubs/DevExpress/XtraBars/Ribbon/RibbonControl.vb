' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonControl (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>
    ''' A ribbon shown as a tab control of pages, each page a tool strip holding its groups' items (separated by group).
    ''' Clicking an item raises its ItemClick and the ribbon's ItemClick.
    ''' </summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As New TabControl()
        Private _dirty As Boolean = True
        Private _initCount As Integer
        Private ReadOnly _shown As New List(Of KeyValuePair(Of BarItem, ToolStripItem))()

        Public Event ItemClick As ItemClickEventHandler
        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            Manager = New RibbonBarManager(Me)
            Items = Manager.Items
            ExpandCollapseItem = New RibbonExpandCollapseItem()
            SearchEditItem = New RibbonSearchEditItem()
            _tabs.Dock = DockStyle.Fill
            Controls.Add(_tabs)
            Dock = DockStyle.Top
            Height = 96
            AddHandler Pages.CollectionChanged, Sub(s, e) MarkDirty()
            AddHandler _tabs.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Manager As RibbonBarManager
        Public ReadOnly Property Items As BarItems
        Public ReadOnly Property ExpandCollapseItem As RibbonExpandCollapseItem
        Public ReadOnly Property SearchEditItem As RibbonSearchEditItem
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Pages As New RibbonPageCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PageCategories As New RibbonPageCategoryCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsAnimation As New RibbonOptionsAnimation()

        ''' <summary>
        ''' The stub's build shows only page groups, so these links never appear on screen;
        ''' DevExpress shows them in the quick access toolbar.
        ''' </summary>
        Public ReadOnly Property QuickToolbarItemLinks As BarItemLinkCollection
            Get
                Return Toolbar.ItemLinks
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As DevExpress.XtraEditors.Repository.RepositoryItemCollection
            Get
                Return Manager.RepositoryItems
            End Get
        End Property

        Public Property MaxItemId As Integer
        Public Property AllowContentChangeAnimation As DevExpress.Utils.DefaultBoolean
        Public Property ApplicationButtonDropDownControl As Object
        Public Property AutoSizeItems As Boolean
        Public Property Controller As Object
        ''' <summary>
        ''' RibbonStyle is only stored, and the stub looks the same for every style, while
        ''' DevExpress changes the ribbon's layout by style.
        ''' </summary>
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowCategoryInCaption As Boolean = True
        Public Property ShowExpandCollapseButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowMoreCommandsButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowQatLocationSelector As Boolean = True
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Property StatusBar As RibbonStatusBar
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property ApplicationIcon As Bitmap
        Public Property ApplicationButtonText As String
        ''' <summary>
        ''' Minimized is only stored here and the tabs stay expanded, whereas DevExpress collapses
        ''' the ribbon to its page headers when it is set.
        ''' </summary>
        Public Property Minimized As Boolean
        Public Property MdiMergeStyle As Integer
        ''' <summary>
        ''' DrawGroupCaptions is only stored. The stub marks groups with separators and draws no
        ''' group captions, while DevExpress draws a caption under each page group.
        ''' </summary>
        Public Property DrawGroupCaptions As DevExpress.Utils.DefaultBoolean
        Public Property DrawGroupsBorderMode As DevExpress.Utils.DefaultBoolean
        Public Property ShowDisplayOptionsMenuButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowItemCaptionsInPageHeader As Boolean
        ''' <summary>
        ''' ShowSearchItem only stores the flag and no search box is built, unlike DevExpress, which
        ''' shows the search item in the ribbon.
        ''' </summary>
        Public Property ShowSearchItem As Boolean
        Public Property OptionsPageCategories As Object
        Public Property OptionsTouch As Object
        Public Property SearchItemShortcut As DevExpress.Utils.KeyShortcut

        Public Property SelectedPage As RibbonPage
            Get
                EnsureBuilt()
                If _tabs.SelectedTab Is Nothing Then Return Nothing
                Return TryCast(_tabs.SelectedTab.Tag, RibbonPage)
            End Get
            Set(value As RibbonPage)
                EnsureBuilt()
                For Each tp As TabPage In _tabs.TabPages
                    If tp.Tag Is value Then _tabs.SelectedTab = tp
                Next
            End Set
        End Property

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            MarkDirty()
        End Sub

        Public Sub ForceInitialize()
            EnsureBuilt()
        End Sub

        Private Sub MarkDirty()
            _dirty = True
            If _initCount = 0 AndAlso IsHandleCreated Then BeginInvoke(New Action(AddressOf EnsureBuilt))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            EnsureBuilt()
        End Sub

        ''' <summary>Builds the tabs and tool strips when pages, groups or links changed.</summary>
        Private Sub EnsureBuilt()
            If Not _dirty OrElse _initCount > 0 Then Return
            _dirty = False
            Dim selected = If(_tabs.SelectedTab Is Nothing, Nothing, _tabs.SelectedTab.Tag)
            For Each kv In _shown
                RemoveHandler kv.Key.Changed, AddressOf OnItemChanged
            Next
            _shown.Clear()
            _tabs.SuspendLayout()
            For Each tp As TabPage In _tabs.TabPages.Cast(Of TabPage)().ToList()
                _tabs.TabPages.Remove(tp)
                tp.Dispose()
            Next
            Dim allPages As New List(Of RibbonPage)(Pages)
            For Each c In PageCategories
                If c.Visible Then allPages.AddRange(c.Pages)
            Next
            For Each p In allPages
                If Not p.Visible Then Continue For
                Dim tp As New TabPage(p.Text) With {.Tag = p}
                Dim ts As New ToolStrip() With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .LayoutStyle = ToolStripLayoutStyle.Flow, .CanOverflow = True}
                For Each g In p.Groups
                    If Not g.Visible Then Continue For
                    If ts.Items.Count > 0 Then ts.Items.Add(New ToolStripSeparator())
                    For Each l In g.ItemLinks
                        If l.BeginGroup AndAlso ts.Items.Count > 0 AndAlso Not TypeOf ts.Items(ts.Items.Count - 1) Is ToolStripSeparator Then ts.Items.Add(New ToolStripSeparator())
                        Dim ti = l.Item.CreateToolStripItem(l, False)
                        l.Item.UpdateToolStripItem(ti, l)
                        If Not g.Enabled Then ti.Enabled = False
                        ts.Items.Add(ti)
                        _shown.Add(New KeyValuePair(Of BarItem, ToolStripItem)(l.Item, ti))
                        AddHandler l.Item.Changed, AddressOf OnItemChanged
                    Next
                Next
                tp.Controls.Add(ts)
                _tabs.TabPages.Add(tp)
                If p Is selected Then _tabs.SelectedTab = tp
            Next
            _tabs.ResumeLayout()
            Dim tallest = 0
            For Each tp As TabPage In _tabs.TabPages
                For Each ts As ToolStrip In tp.Controls.OfType(Of ToolStrip)()
                    tallest = Math.Max(tallest, ts.PreferredSize.Height)
                Next
            Next
            Height = If(_tabs.TabPages.Count = 0, 0, Math.Max(56, tallest + _tabs.ItemSize.Height + 12))
        End Sub

        Private Sub OnItemChanged(sender As Object, e As EventArgs)
            Dim item = DirectCast(sender, BarItem)
            For Each kv In _shown
                If kv.Key Is item Then item.UpdateToolStripItem(kv.Value, item.Links.FirstOrDefault())
            Next
        End Sub

        ''' <summary>Hooks the pages' groups and links so a change rebuilds the tabs.</summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each p In Pages
                AddHandler p.Changed, Sub(s, e) MarkDirty()
                For Each g In p.Groups
                    AddHandler g.ItemLinks.CollectionChanged, Sub(s, e) MarkDirty()
                Next
            Next
            EnsureBuilt()
        End Sub
    End Class

End Namespace
