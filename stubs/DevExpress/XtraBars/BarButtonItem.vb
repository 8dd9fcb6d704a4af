' Stands in for the DevExpress type DevExpress.XtraBars.BarButtonItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A clickable button of a bar, ribbon or menu.</summary>
    Public Class BarButtonItem
        Inherits BarItem

        Private _down As Boolean

        Public Event DownChanged As ItemClickEventHandler

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            MyBase.New(manager, caption)
        End Sub

        Public Sub New(manager As BarManager, caption As String, imageIndex As Integer)
            MyBase.New(manager, caption, imageIndex)
        End Sub

        Public Sub New(manager As BarManager, caption As String, imageIndex As Integer, shortcut As DevExpress.Utils.KeyShortcut)
            MyBase.New(manager, caption, imageIndex)
            ItemShortcut = shortcut
        End Sub

        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As Object
        Public Property ActAsDropDown As Boolean
        Public Property DropDownEnabled As Boolean = True
        ''' <summary>
        ''' AllowAllUp and GroupIndex are only stored. Pressing a Check button releases no other
        ''' button of its group, as it does in DevExpress.
        ''' </summary>
        Public Property AllowAllUp As Boolean
        Public Property GroupIndex As Integer

        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(value As Boolean)
                If _down = value Then Return
                _down = value
                OnChanged()
                RaiseEvent DownChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Protected Overrides Sub OnClick(link As BarItemLink)
            If ButtonStyle = BarButtonStyle.Check OrElse ButtonStyle = BarButtonStyle.CheckDropDown Then Down = Not Down
            MyBase.OnClick(link)
            Dim pm = TryCast(DropDownControl, PopupMenu)
            ' The popup opens at the mouse pointer, not under the button as in DevExpress.
            If pm IsNot Nothing AndAlso (ActAsDropDown OrElse ButtonStyle = BarButtonStyle.DropDown) Then pm.ShowPopup(Cursor.Position)
        End Sub

        Public Overrides Sub UpdateToolStripItem(ti As ToolStripItem, link As BarItemLink)
            MyBase.UpdateToolStripItem(ti, link)
            Dim tb = TryCast(ti, ToolStripButton)
            If tb IsNot Nothing Then tb.Checked = _down
            Dim mi = TryCast(ti, ToolStripMenuItem)
            If mi IsNot Nothing Then mi.Checked = _down
        End Sub
    End Class

End Namespace
