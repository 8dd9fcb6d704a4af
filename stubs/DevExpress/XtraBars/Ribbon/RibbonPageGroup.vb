' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPageGroup (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A captioned group of items on a ribbon page.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonPageGroup
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Public Event Changed As EventHandler
        ''' <summary>
        ''' Never raised by this stub, which draws no caption button; DevExpress raises it when the
        ''' user clicks the group's caption button.
        ''' </summary>
        Public Event CaptionButtonClick As EventHandler

        Public Sub New()
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) OnChanged()
        End Sub

        Public Sub New(text As String)
            Me.New()
            _text = text
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Alignment As RibbonPageGroupAlignment
        Public Property AllowTextClipping As Boolean = True
        Public Property CaptionButtonVisible As DevExpress.Utils.DefaultBoolean
        Public Property ShowCaptionButton As Boolean = True
        Public Property ItemsLayout As RibbonPageGroupItemsLayout
        Public Property KeyTip As String
        Public Property State As Integer
        Public Property Page As RibbonPage

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ItemLinks As New RibbonPageGroupItemLinkCollection()

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : OnChanged()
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

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
