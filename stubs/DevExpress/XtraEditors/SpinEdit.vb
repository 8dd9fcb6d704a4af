' Stands in for the DevExpress type DevExpress.XtraEditors.SpinEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A numeric editor; Up/Down and the mouse wheel step the value.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            EditValue = 0D
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Dim v = EditValue
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0D
                Try
                    Return Convert.ToDecimal(v)
                Catch ex As Exception
                    Return 0D
                End Try
            End Get
            Set(value As Decimal)
                EditValue = Properties.CheckRange(value)
            End Set
        End Property

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly Then Return
            If e.KeyCode = Keys.Up Then
                Value += Properties.Increment : e.Handled = True
            ElseIf e.KeyCode = Keys.Down Then
                Value -= Properties.Increment : e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Properties.ReadOnly OrElse Not Properties.AllowMouseWheel Then Return
            Value += If(e.Delta > 0, Properties.Increment, -Properties.Increment)
        End Sub
    End Class

End Namespace
