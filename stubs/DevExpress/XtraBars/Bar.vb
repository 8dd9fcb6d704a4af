' Stands in for the DevExpress type DevExpress.XtraBars.Bar (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A tool bar or status bar of a bar manager, shown in the bar dock control of its side.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class Bar
        Inherits Component

        Private _visible As Boolean = True
        Private _dockStyle As BarDockStyle = BarDockStyle.Top

        Public Event Changed As EventHandler

        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) OnChanged()
        End Sub

        Public Sub New(manager As BarManager)
            Me.New()
            If manager IsNot Nothing Then manager.Bars.Add(Me)
        End Sub

        Public Sub New(manager As BarManager, name As String)
            Me.New()
            BarName = name : Text = name
            If manager IsNot Nothing Then manager.Bars.Add(Me)
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' DockCol, DockRow, FloatLocation and Offset are only stored. The dock control lays out
        ''' the bars of a side in Bars order, while DevExpress places them by these values.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As System.Drawing.Point
        Public Property Offset As Integer

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsBar As New BarOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Property Manager As BarManager

        Public Property DockStyle As BarDockStyle
            Get
                Return _dockStyle
            End Get
            Set(value As BarDockStyle)
                _dockStyle = value : OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : OnChanged()
            End Set
        End Property

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Public Sub AddItems(items As BarItem())
            ItemLinks.AddRange(items)
        End Sub

        Public Sub ClearLinks()
            ItemLinks.Clear()
        End Sub

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
