' Stands in for the DevExpress type DevExpress.XtraBars.BarManager (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>Keeps the bars and items of a form; raises ItemClick for a click on any of its items.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private _form As Control
        Private _updateCount As Integer

        Public Event ItemClick As ItemClickEventHandler
        Public Event ItemPress As ItemClickEventHandler
        Public Event HighlightedLinkChanged As EventHandler
        ''' <summary>Raised when bars or their links change, so dock controls rebuild.</summary>
        Public Event LayoutChanged As EventHandler

        Public Sub New()
            Items = New BarItems(Me)
            Bars = New Bars(Me)
            DockControls = New BarDockControls(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Items As BarItems
        Public ReadOnly Property Bars As Bars
        Public ReadOnly Property DockControls As BarDockControls
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection()

        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property MaxItemId As Integer
        Public Property StatusBar As Bar
        Public Property MainMenu As Bar
        Public Property AllowCustomization As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property ShowFullMenus As Boolean
        Public Property Controller As Object
        Public Property ToolTipController As DevExpress.Utils.ToolTipController
        Public Property DockManager As Object
        Public Property TransparentEditors As Boolean

        ''' <summary>The form (or control) whose bars these are; dock controls are created on it when it has none.</summary>
        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                OnBarsChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then OnBarsChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Friend Sub OnBarsChanged(sender As Object, e As EventArgs)
            If _updateCount > 0 Then Return
            RaiseEvent LayoutChanged(Me, EventArgs.Empty)
        End Sub

        Protected Friend Overridable Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ''' <summary>
        ''' Always gives Nothing in this stub, even after SetPopupContextMenu, unlike DevExpress,
        ''' which returns the popup menu assigned to the control.
        ''' </summary>
        Public Function GetPopupContextMenu(ctl As Control) As PopupMenu
            Return Nothing
        End Function

        ''' <summary>
        ''' Each call here adds another MouseUp handler and none is removed, so a later call neither
        ''' replaces nor, with Nothing, clears the earlier menu, unlike DevExpress, which keeps one
        ''' menu per control.
        ''' </summary>
        Public Sub SetPopupContextMenu(ctl As Control, menu As PopupMenu)
            If ctl Is Nothing Then Return
            AddHandler ctl.MouseUp, Sub(s, e)
                                        If e.Button = MouseButtons.Right AndAlso menu IsNot Nothing Then menu.ShowPopup(ctl.PointToScreen(e.Location))
                                    End Sub
        End Sub
    End Class

End Namespace
