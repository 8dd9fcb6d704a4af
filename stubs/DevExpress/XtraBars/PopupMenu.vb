' Stands in for the DevExpress type DevExpress.XtraBars.PopupMenu (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A context menu of bar item links, shown as a WinForms context menu.</summary>
    Public Class PopupMenu
        Inherits Component

        Private ReadOnly _menu As New ContextMenuStrip()

        Public Event BeforePopup As CancelEventHandler
        Public Event CloseUp As EventHandler

        Public Sub New()
            AddHandler _menu.Closed, Sub(s, e) RaiseEvent CloseUp(Me, EventArgs.Empty)
        End Sub

        Public Sub New(manager As BarManager)
            Me.New()
            Me.Manager = manager
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property MenuCaption As String
        ''' <summary>
        ''' MenuCaption and ShowCaption are only stored, and the stub's context menu never draws a
        ''' caption, whereas DevExpress shows a caption header above the links when ShowCaption is
        ''' set.
        ''' </summary>
        Public Property ShowCaption As Boolean
        Public Property Name As String

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()

        Public Function AddItem(item As BarItem) As BarItemLink
            If item.Manager Is Nothing AndAlso Manager IsNot Nothing Then Manager.Items.Add(item)
            Return ItemLinks.Add(item)
        End Function

        Public Sub AddItems(items As BarItem())
            For Each i In items
                AddItem(i)
            Next
        End Sub

        Public Sub ClearLinks()
            ItemLinks.Clear()
        End Sub

        Public ReadOnly Property Visible As Boolean
            Get
                Return _menu.Visible
            End Get
        End Property

        ''' <summary>Shows the menu at a screen point.</summary>
        Public Sub ShowPopup(p As Point)
            Dim e As New CancelEventArgs()
            RaiseEvent BeforePopup(Me, e)
            If e.Cancel Then Return
            BarLinkContainerItem.FillMenu(_menu.Items, ItemLinks)
            _menu.Show(p)
        End Sub

        ''' <summary>
        ''' The manager argument is ignored in this stub, while DevExpress shows the menu through
        ''' the given bar manager.
        ''' </summary>
        Public Sub ShowPopup(manager As BarManager, p As Point)
            ShowPopup(p)
        End Sub

        Public Sub HidePopup()
            _menu.Close()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _menu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
