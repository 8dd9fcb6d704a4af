' Stands in for the DevExpress type DevExpress.XtraEditors.SimpleButton (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A push button with an appearance and image options.</summary>
    Public Class SimpleButton
        Inherits Button
        Implements ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
            AddHandler ImageOptions.Changed, Sub(s, e) ApplyImage()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New AppearanceObject()
        ''' <summary>
        ''' Nothing applies AppearanceHovered or AppearancePressed in this stub, because only
        ''' Appearance is copied onto the button. DevExpress paints with these while the pointer is
        ''' over the button or pressing it.
        ''' </summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceHovered As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearancePressed As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions()

        Public Property StyleController As Object
        Public Property AllowFocus As Boolean = True
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property ButtonStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property PaintStyle As Integer
        Public Property ShowFocusRectangle As DefaultBoolean
        Public Property ToolTipController As ToolTipController
        Public Property SuperTip As Object

        Public Shadows Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Private Sub ApplyImage()
            MyBase.Image = ImageOptions.Image
            If MyBase.Image IsNot Nothing AndAlso Not String.IsNullOrEmpty(Text) Then
                ImageAlign = ContentAlignment.MiddleLeft
                TextImageRelation = TextImageRelation.ImageBeforeText
            End If
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
