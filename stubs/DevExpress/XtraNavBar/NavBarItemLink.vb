' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarItemLink (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>A navigation bar item shown in a group.</summary>
    Public Class NavBarItemLink
        Private _visible As Boolean = True

        Public Event Changed As EventHandler

        Public Sub New(item As NavBarItem)
            Me.Item = item
            item.Links.Add(Me)
        End Sub

        Public ReadOnly Property Item As NavBarItem
        Public Property Group As NavBarGroup

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property

        Public ReadOnly Property ItemName As String
            Get
                Return Item.Name
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Enabled As Boolean
            Get
                Return Item.Enabled
            End Get
        End Property

        ''' <summary>Acts as if the user clicked the link.</summary>
        Public Sub PerformClick()
            If Item.Enabled Then Item.RaiseLinkClicked(Me)
        End Sub
    End Class

End Namespace
