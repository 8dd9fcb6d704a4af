' Stands in for the DevExpress type DevExpress.XtraEditors.LabelControl (plain stand-in written from the program's calls).
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A label with an appearance.</summary>
    Public Class LabelControl
        Inherits Label
        Implements ISupportInitialize

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New ImageOptions()

        Public Property StyleController As Object
        ''' <summary>
        ''' AllowHtmlString is only stored and nothing reads it, so tags show as plain text, unlike
        ''' DevExpress, which renders HTML-like tags when it is True.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
        Public Property LineVisible As Boolean
        Public Property LineLocation As Integer
        Public Property ShowLineShadow As Boolean
        Public Property ImageAlignToText As Integer

        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
            End Set
        End Property

        Private Sub ApplyAppearance()
            Appearance.ApplyTo(Me)
            TextAlign = Appearance.TextOptions.ToContentAlignment()
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
