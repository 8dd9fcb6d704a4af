' Stands in for the DevExpress type DevExpress.XtraNavBar.NavElement (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>Base of navigation bar items and groups.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class NavElement
        Inherits Component

        Private _caption As String = ""
        Private _visible As Boolean = True

        Public Event Changed As EventHandler

        Public Property Name As String = ""
        Public Property Hint As String
        Public Property Tag As Object
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New NavBarImageOptions()

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : OnChanged()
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

        ''' <summary>
        ''' Read-only in this stub, passing on ImageOptions.SmallImage; in DevExpress SmallImage can
        ''' also be set.
        ''' </summary>
        Public ReadOnly Property SmallImage As System.Drawing.Image
            Get
                Return ImageOptions.SmallImage
            End Get
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
