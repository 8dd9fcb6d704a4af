' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarControl (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>
    ''' A side bar of groups of links, shown as a tree (groups as collapsible nodes); clicking a link raises the item's
    ''' LinkClicked and the bar's LinkClicked.
    ''' </summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' Groups and links are shown as nodes of this WinForms TreeView, unlike the DevExpress
        ''' bar, which paints itself in its chosen view style.
        ''' </summary>
        Private ReadOnly _tree As New TreeView()
        Private _initCount As Integer
        Private _activeGroup As NavBarGroup

        Public Event LinkClicked As NavBarLinkEventHandler
        Public Event ActiveGroupChanged As EventHandler

        Public Sub New()
            Items = New NavBarItemCollection(Me)
            _tree.Dock = DockStyle.Fill
            _tree.HideSelection = False
            _tree.ShowLines = False
            _tree.FullRowSelect = True
            _tree.ItemHeight = 22
            Controls.Add(_tree)
            Width = 200
            AddHandler Groups.CollectionChanged, Sub(s, e) Rebuild()
            AddHandler _tree.NodeMouseClick, AddressOf OnNodeClick
            AddHandler _tree.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter AndAlso _tree.SelectedNode IsNot Nothing Then ActivateNode(_tree.SelectedNode)
                                      End Sub
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Groups As New NavBarGroupCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As NavBarItemCollection
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsNavPane As New NavPaneOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        ''' <summary>
        ''' PaintStyleKind and PaintStyleName are only stored in this stub and do not change how the
        ''' tree is drawn, unlike DevExpress, where they select the view.
        ''' </summary>
        Public Property PaintStyleKind As NavBarViewKind
        Public Property PaintStyleName As String
        ''' <summary>
        ''' LinkSelectionMode is an Integer and MenuManager an Object in this stub, whereas
        ''' DevExpress types them as an enum and a menu manager interface.
        ''' </summary>
        Public Property LinkSelectionMode As Integer
        Public Property StoreDefaultPaintStyleName As Boolean
        Public Property MenuManager As Object

        Public Property ActiveGroup As NavBarGroup
            Get
                Return _activeGroup
            End Get
            Set(value As NavBarGroup)
                _activeGroup = value
                If value IsNot Nothing Then value.Expanded = True
                RaiseEvent ActiveGroupChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub RaiseLinkClicked(e As NavBarLinkEventArgs)
            RaiseEvent LinkClicked(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            Rebuild()
        End Sub

        Public Sub BeginUpdate()
            _initCount += 1
        End Sub

        Public Sub EndUpdate()
            EndInit()
        End Sub

        ''' <summary>Rebuilds the tree from the visible groups and links.</summary>
        Public Sub Rebuild()
            If _initCount > 0 Then Return
            _tree.BeginUpdate()
            _tree.Nodes.Clear()
            For Each g In Groups
                If Not g.Visible Then Continue For
                Dim gn As New TreeNode(g.Caption) With {.Tag = g, .NodeFont = New Font(Font, FontStyle.Bold)}
                For Each l In g.ItemLinks
                    If Not l.Visible OrElse Not l.Item.Visible Then Continue For
                    If TypeOf l.Item Is NavBarSeparatorItem Then
                        gn.Nodes.Add(New TreeNode("────────") With {.ForeColor = SystemColors.GrayText})
                        Continue For
                    End If
                    gn.Nodes.Add(New TreeNode(l.Item.Caption) With {.Tag = l, .ToolTipText = l.Item.Hint, .ForeColor = If(l.Item.Enabled, SystemColors.ControlText, SystemColors.GrayText)})
                Next
                _tree.Nodes.Add(gn)
                If g.Expanded Then gn.Expand()
            Next
            _tree.EndUpdate()
        End Sub

        Private Sub OnNodeClick(sender As Object, e As TreeNodeMouseClickEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            ActivateNode(e.Node)
        End Sub

        Private Sub ActivateNode(node As TreeNode)
            Dim link = TryCast(node.Tag, NavBarItemLink)
            If link IsNot Nothing Then
                link.PerformClick()
                Return
            End If
            Dim g = TryCast(node.Tag, NavBarGroup)
            If g IsNot Nothing Then _activeGroup = g
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each g In Groups
                AddHandler g.Changed, Sub(s, e) If IsHandleCreated Then BeginInvoke(New Action(AddressOf Rebuild))
                For Each l In g.ItemLinks
                    AddHandler l.Item.Changed, Sub(s, e) If IsHandleCreated Then BeginInvoke(New Action(AddressOf Rebuild))
                Next
            Next
            Rebuild()
        End Sub
    End Class

End Namespace
