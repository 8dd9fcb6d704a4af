' Stands in for the DevExpress type DevExpress.XtraWaitForm.ProgressPanel (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraWaitForm

    ''' <summary>A caption and a description with a marquee bar.</summary>
    Public Class ProgressPanel
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' The caption and description show as two labels above a marquee bar. ShowCaption,
        ''' ShowDescription, ImageHorzOffset and AnimationToTextDistance are stored but never read,
        ''' so both labels always show. In DevExpress, setting ShowCaption or ShowDescription to
        ''' false hides that text.
        ''' </summary>
        Private ReadOnly _caption As New Label() With {.AutoSize = False, .Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly _description As New Label() With {.AutoSize = False, .Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly _bar As New ProgressBar() With {.Style = ProgressBarStyle.Marquee, .Dock = DockStyle.Bottom, .Height = 10}

        Public Sub New()
            Controls.Add(_bar)
            Controls.Add(_description)
            Controls.Add(_caption)
            Padding = New Padding(8)
            _caption.Font = New Font(SystemFonts.DefaultFont.FontFamily, 10, FontStyle.Bold)
            AddHandler AppearanceCaption.Changed, Sub(s, e) If AppearanceCaption.HasFont Then _caption.Font = AppearanceCaption.Font
            AddHandler AppearanceDescription.Changed, Sub(s, e) If AppearanceDescription.HasFont Then _description.Font = AppearanceDescription.Font
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
            Caption = "Veuillez patienter"
            Description = "Chargement ..."
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceDescription As New AppearanceObject()

        Public Property ImageHorzOffset As Integer
        Public Property ShowCaption As Boolean = True
        Public Property ShowDescription As Boolean = True
        Public Property AnimationToTextDistance As Integer

        Public Property Caption As String
            Get
                Return _caption.Text
            End Get
            Set(value As String)
                _caption.Text = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description.Text
            End Get
            Set(value As String)
                _description.Text = value
            End Set
        End Property

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
