' Stands in for the DevExpress type DevExpress.XtraEditors.ColorEdit (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A colour editor; the drop-down is the WinForms colour dialog.</summary>
    Public Class ColorEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property

        Public Property Color As Color
            Get
                Return ToColor(EditValue)
            End Get
            Set(value As Color)
                EditValue = If(Properties.StoreColorAsInteger, CObj(value.ToArgb()), CObj(value))
            End Set
        End Property

        ''' <summary>The colour a stored value stands for (a Color, an ARGB integer or a name).</summary>
        Public Shared Function ToColor(v As Object) As Color
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Color.Empty
            If TypeOf v Is Color Then Return DirectCast(v, Color)
            If TypeOf v Is Integer OrElse TypeOf v Is Long Then Return Color.FromArgb(CInt(v))
            Dim s = v.ToString()
            Dim n As Integer
            If Integer.TryParse(s, n) Then Return Color.FromArgb(n)
            Return Color.FromName(s)
        End Function

        Protected Overrides Function ParseEditorText(text As String) As Object
            Return EditValue
        End Function

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub OnClickButton(button As DevExpress.XtraEditors.Controls.EditorButton)
            If button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo AndAlso Not Properties.ReadOnly Then
                Using dlg As New ColorDialog() With {.Color = Color, .FullOpen = True}
                    If dlg.ShowDialog(FindForm()) = DialogResult.OK Then Color = dlg.Color
                End Using
                Return
            End If
            MyBase.OnClickButton(button)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            MyBase.UpdateDisplay()
            Dim c = ToColor(EditValue)
            If Not c.IsEmpty AndAlso c.A = 255 Then
                ' The colour fills the whole text box background here, while the DevExpress
                ' ColorEdit draws a small colour swatch beside the text. Colours that are not
                ' fully opaque are not shown at all.
                MaskBox.BackColor = c
                MaskBox.ForeColor = If(c.GetBrightness() < 0.5, Color.White, Color.Black)
            End If
        End Sub
    End Class

End Namespace
