' Stands in for the DevExpress type DevExpress.Utils.AppearanceObject (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Colours, font and text options of a visual element; raises Changed so the owner repaints.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceObject
        Implements ICloneable

        Private Shared _defaultFont As Font = SystemFonts.DefaultFont
        ''' <summary>Font used by every appearance that does not set its own.</summary>
        Public Shared Property DefaultFont As Font
            Get
                Return _defaultFont
            End Get
            Set(value As Font)
                _defaultFont = value
            End Set
        End Property

        Private _backColor As Color = Color.Empty
        Private _backColor2 As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _borderColor As Color = Color.Empty
        Private _font As Font

        Public Event Changed As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(source As AppearanceObject)
            Assign(source)
        End Sub

        Public Property Name As String

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : Options.UseBackColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property

        Public Property BackColor2 As Color
            Get
                Return _backColor2
            End Get
            Set(value As Color)
                _backColor2 = value : OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value : Options.UseForeColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : Options.UseBorderColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return If(_font, DefaultFont)
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' These are plain stored values. Setting them raises no Changed, and Assign and Reset
        ''' leave them untouched. DevExpress copies, resets and signals every appearance setting,
        ''' including font deltas and gradient mode.
        ''' </summary>
        Public Property FontSizeDelta As Integer
        Public Property FontStyleDelta As FontStyle
        Public Property GradientMode As Drawing2D.LinearGradientMode
        ''' <summary>
        ''' Setting Image raises no Changed here, unlike DevExpress.
        ''' </summary>
        Public Property Image As Image

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Options As New AppearanceOptions()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TextOptions As New TextOptions()

        ''' <summary>True when the font was set on this appearance.</summary>
        Public ReadOnly Property HasFont As Boolean
            Get
                Return _font IsNot Nothing
            End Get
        End Property

        Public Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            _backColor = source._backColor : _backColor2 = source._backColor2 : _foreColor = source._foreColor
            _borderColor = source._borderColor : _font = source._font : Image = source.Image
            Options.Assign(source.Options) : TextOptions.Assign(source.TextOptions)
            OnChanged()
        End Sub

        Public Sub Reset()
            _backColor = Color.Empty : _backColor2 = Color.Empty : _foreColor = Color.Empty
            _borderColor = Color.Empty : _font = Nothing : Image = Nothing
            Options.Assign(New AppearanceOptions()) : TextOptions.Assign(New TextOptions())
            OnChanged()
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New AppearanceObject(Me)
        End Function

        ''' <summary>Applies the set colours and font to a WinForms control.</summary>
        Public Sub ApplyTo(ctl As Control)
            If ctl Is Nothing Then Return
            If Options.UseBackColor AndAlso Not _backColor.IsEmpty Then ctl.BackColor = _backColor
            If Options.UseForeColor AndAlso Not _foreColor.IsEmpty Then ctl.ForeColor = _foreColor
            If Options.UseFont AndAlso _font IsNot Nothing Then ctl.Font = _font
        End Sub

        Protected Overridable Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
