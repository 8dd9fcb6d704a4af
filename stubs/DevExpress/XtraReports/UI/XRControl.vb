' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' A report element: its place and size in report units, its text, bindings and expression
    ''' bindings, and the controls it holds. The report prints it as text at its place on a line.
    ''' </summary>
    Public Class XRControl
        Inherits Component

        Private _controls As XRControlCollection

        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        ''' <summary>
        ''' Font stays Nothing and the colours stay Color.Empty until they are set. DevExpress
        ''' controls that leave these unset take them from their parent instead.
        ''' </summary>
        Public Property Font As DXFont
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Single = 1
        Public Property Borders As BorderSide = BorderSide.None
        Public Property Dpi As Single = 100
        Public Property LocationFloat As PointFloat
        Public Property SizeF As SizeF
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment = TextAlignment.TopLeft
        Public Property TextFormatString As String = ""
        Public Property Multiline As Boolean
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property WordWrap As Boolean = True
        Public Property KeepTogether As Boolean
        Public Property AnchorVertical As VerticalAnchorStyles = VerticalAnchorStyles.None
        Public Property NullValueText As String = ""

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DataBindings As New XRBindingCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ExpressionBindings As New ExpressionBindingCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Scripts As New XRControlScripts()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property StylePriority As New StylePriority()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Controls As XRControlCollection
            Get
                If _controls Is Nothing Then _controls = New XRControlCollection(Me)
                Return _controls
            End Get
        End Property

        ''' <summary>The control or band that holds this one.</summary>
        Public Property Parent As XRControl

        Public Property WidthF As Single
            Get
                Return SizeF.Width
            End Get
            Set(value As Single)
                SizeF = New SizeF(value, SizeF.Height)
            End Set
        End Property

        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        Public Property LeftF As Single
            Get
                Return LocationFloat.X
            End Get
            Set(value As Single)
                LocationFloat = New PointFloat(value, LocationFloat.Y)
            End Set
        End Property

        Public Property TopF As Single
            Get
                Return LocationFloat.Y
            End Get
            Set(value As Single)
                LocationFloat = New PointFloat(LocationFloat.X, value)
            End Set
        End Property

        ''' <summary>The band this control lies in.</summary>
        Public ReadOnly Property Band As Band
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing AndAlso Not TypeOf c Is Band
                    c = c.Parent
                End While
                Return DirectCast(c, Band)
            End Get
        End Property

        ''' <summary>The report this control belongs to.</summary>
        Public ReadOnly Property Report As XtraReport
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing AndAlso Not TypeOf c Is XtraReport
                    c = c.Parent
                End While
                Return DirectCast(c, XtraReport)
            End Get
        End Property

        Public Event BeforePrint As PrintEventHandler
        Public Event AfterPrint As EventHandler

        Friend ReadOnly Property HasBeforePrintHandlers As Boolean
            Get
                Return BeforePrintEvent IsNot Nothing
            End Get
        End Property

        Protected Overridable Sub OnBeforePrint(e As PrintEventArgs)
            RaiseEvent BeforePrint(Me, e)
        End Sub

        Friend Sub DoBeforePrint(e As PrintEventArgs)
            OnBeforePrint(e)
        End Sub

        Friend Sub DoAfterPrint()
            RaiseEvent AfterPrint(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The text this control prints, after its bindings were applied.</summary>
        Friend Overridable Function GetPrintText(renderer As ReportRenderer) As String
            Return If(Text, "")
        End Function

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

End Namespace
