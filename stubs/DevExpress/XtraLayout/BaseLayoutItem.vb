' Stands in for the DevExpress type DevExpress.XtraLayout.BaseLayoutItem (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.XtraLayout.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>An element of a layout: a control item, a group, an empty space or a separator.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private _visibility As LayoutVisibility = LayoutVisibility.Always
        Private _text As String = ""
        Private _textVisible As Boolean = True

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Public Property Name As String = ""
        ''' <summary>
        ''' Location and Size are plain stored values in this stub, so setting them neither moves
        ''' nor resizes anything and does not ask for a new layout, unlike DevExpress, where
        ''' changing an item's size or position rearranges the layout.
        ''' </summary>
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property CustomizationFormText As String
        Public Property AllowHotTrack As Boolean = True
        Public Property AllowHide As Boolean = True
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextLocation As DevExpress.Utils.Locations
        Public Property TextToControlDistance As Integer = 5
        Public Property Spacing As DevExpress.XtraLayout.Utils.Padding
        Public Property Padding As DevExpress.XtraLayout.Utils.Padding
        Public Property StartNewLine As Boolean
        Public Property Tag As Object
        Public Property Parent As LayoutControlGroup
        Public Property ShowInCustomizationForm As Boolean = True

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceItemCaption As New DevExpress.Utils.AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsToolTip As New BaseLayoutItemOptionsToolTip()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions()

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "") : OnLayoutChanged()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(value As Boolean)
                _textVisible = value : OnLayoutChanged()
            End Set
        End Property

        Public Property Visibility As LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As LayoutVisibility)
                _visibility = value : OnLayoutChanged()
            End Set
        End Property

        Private _enabled As Boolean = True

        ''' <summary>Enables or disables the item's control (every control below a group).</summary>
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                ApplyEnabled(value)
            End Set
        End Property

        Protected Overridable Sub ApplyEnabled(value As Boolean)
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visibility = LayoutVisibility.Always OrElse _visibility = LayoutVisibility.OnlyInRuntime
            End Get
            Set(value As Boolean)
                Visibility = If(value, LayoutVisibility.Always, LayoutVisibility.Never)
            End Set
        End Property

        ''' <summary>True when this item and all its groups are shown.</summary>
        Public Overridable ReadOnly Property IsShown As Boolean
            Get
                If Not Visible Then Return False
                Return Parent Is Nothing OrElse Parent.ShowsChild(Me)
            End Get
        End Property

        ''' <summary>The layout control holding this item.</summary>
        Public Overridable ReadOnly Property Owner As LayoutControl
            Get
                Return If(Parent Is Nothing, Nothing, Parent.Owner)
            End Get
        End Property

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Protected Sub OnLayoutChanged()
            Dim o = Owner
            If o IsNot Nothing Then o.RequestLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
