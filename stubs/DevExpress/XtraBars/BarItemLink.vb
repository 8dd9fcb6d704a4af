' Stands in for the DevExpress type DevExpress.XtraBars.BarItemLink (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>An appearance of a bar item in a bar, ribbon group or menu.</summary>
    Public Class BarItemLink
        Private _beginGroup As Boolean
        Private _visible As Boolean = True

        Public Event Changed As EventHandler

        Public Sub New(item As BarItem)
            Me.Item = item
            item.Links.Add(Me)
        End Sub

        Public ReadOnly Property Item As BarItem
        Public Property UserCaption As String
        Public Property KeyTip As String
        Public Property Width As Integer
        Public Property UserPaintStyle As BarItemPaintStyle
        Public Property UserDefine As BarLinkUserDefines

        Public Property BeginGroup As Boolean
            Get
                Return _beginGroup
            End Get
            Set(value As Boolean)
                _beginGroup = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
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

        Public Property Caption As String
            Get
                Return If(String.IsNullOrEmpty(UserCaption), Item.Caption, UserCaption)
            End Get
            Set(value As String)
                UserCaption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace
