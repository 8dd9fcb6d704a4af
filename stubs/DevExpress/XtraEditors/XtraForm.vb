' Stands in for the DevExpress type DevExpress.XtraEditors.XtraForm (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>The program's form base: a WinForms form with an appearance, icon options and look and feel.</summary>
    Public Class XtraForm
        Inherits Form
        Implements ISupportInitialize

        Public Sub New()
            IconOptions = New FormIconOptions(Me)
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New AppearanceObject()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property IconOptions As FormIconOptions

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        Public Property AllowFormGlass As DefaultBoolean = DefaultBoolean.Default
        Public Property FormBorderEffect As Integer
        Public Property ShowMdiChildCaptionInParentTitle As Boolean
        Public Property HtmlText As String

        Private _enDestruction As Boolean

        ''' <summary>A form disposed again from its own Disposed handler is left alone, as .NET does (Mono would recurse).</summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If _enDestruction Then Return
            _enDestruction = True
            MyBase.Dispose(disposing)
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
