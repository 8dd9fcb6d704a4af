' Stands in for the DevExpress type DevExpress.XtraBars.BarCheckItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A button that stays pressed while Checked.</summary>
    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            MyBase.New(manager, caption)
        End Sub

        Public Sub New(manager As BarManager, checked As Boolean)
            MyBase.New(manager, "")
            _checked = checked
        End Sub

        Public Property CheckBoxVisibility As CheckBoxVisibility
        ''' <summary>
        ''' GroupIndex is only stored. Checking one item leaves the others of its group checked,
        ''' unlike DevExpress, where a group acts as radio buttons.
        ''' </summary>
        Public Property GroupIndex As Integer
        Public Property CheckStyle As Integer

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                OnChanged()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Protected Overrides Sub OnClick(link As BarItemLink)
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub

        Public Overrides Sub UpdateToolStripItem(ti As ToolStripItem, link As BarItemLink)
            MyBase.UpdateToolStripItem(ti, link)
            Dim tb = TryCast(ti, ToolStripButton)
            If tb IsNot Nothing Then tb.Checked = _checked
            Dim mi = TryCast(ti, ToolStripMenuItem)
            If mi IsNot Nothing Then mi.Checked = _checked
        End Sub
    End Class

End Namespace
