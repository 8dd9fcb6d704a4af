' Stands in for the DevExpress type DevExpress.XtraEditors.PanelControl (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A panel with a border style and an appearance.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _border As BorderStyles = BorderStyles.Default

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        ''' <summary>
        ''' ContentImage and ContentImageAlignment are only stored in this stub and never painted,
        ''' while the DevExpress panel draws the image at that alignment.
        ''' </summary>
        Public Property ContentImage As System.Drawing.Image
        Public Property ContentImageAlignment As System.Drawing.ContentAlignment

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                ' Every border style other than NoBorder becomes a single line here, while
                ' DevExpress draws the styles differently from one another.
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
