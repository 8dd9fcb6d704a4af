' Stands in for the DevExpress type DevExpress.XtraEditors.Camera.TakePictureDialog (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Camera

    ''' <summary>Camera capture dialog. No camera device is reachable here: the stand-in lets the user pick an image file instead.</summary>
    Public Class TakePictureDialog
        Inherits Component

        Private _image As Image

        Public Function ShowDialog() As DialogResult
            Using dlg As New OpenFileDialog() With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png|*.*|*.*"}
                Dim r = dlg.ShowDialog()
                If r = DialogResult.OK Then
                    Using fs = IO.File.OpenRead(dlg.FileName)
                        _image = New Bitmap(System.Drawing.Image.FromStream(fs))
                    End Using
                End If
                Return r
            End Using
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Return ShowDialog()
        End Function

        Public Function Image() As Image
            Return _image
        End Function
    End Class

End Namespace
