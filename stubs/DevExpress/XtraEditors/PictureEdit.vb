' Stands in for the DevExpress type DevExpress.XtraEditors.PictureEdit (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>An image editor over a PictureBox; EditValue is an Image or the image's bytes. Its menu loads or clears the image.</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly _pic As New PictureBox()

        Public Sub New()
            _pic.Dock = DockStyle.Fill
            _pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Controls.Add(_pic)
            ForwardEvents(_pic)
            Dim menu As New ContextMenuStrip()
            ' This stub's menu offers only loading and clearing, while the DevExpress PictureEdit
            ' menu also has cut, copy, paste and save.
            menu.Items.Add("Charger...", Nothing, Sub(s, e) LoadImage())
            menu.Items.Add("Effacer", Nothing, Sub(s, e) If Not Properties.ReadOnly Then EditValue = Nothing)
            AddHandler menu.Opening, Sub(s, e) e.Cancel = Not Properties.ShowMenu
            _pic.ContextMenuStrip = menu
            Size = New Size(100, 96)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return ToImage(EditValue)
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Public Sub LoadImage()
            If Properties.ReadOnly Then Return
            Using dlg As New OpenFileDialog() With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|*.*|*.*"}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then
                    Using fs = File.OpenRead(dlg.FileName)
                        EditValue = New Bitmap(Image.FromStream(fs))
                    End Using
                End If
            End Using
        End Sub

        Private Shared Function ToImage(v As Object) As Image
            If TypeOf v Is Image Then Return DirectCast(v, Image)
            Dim bytes = TryCast(v, Byte())
            If bytes IsNot Nothing AndAlso bytes.Length > 0 Then
                Try
                    Using ms As New MemoryStream(bytes)
                        Return New Bitmap(Image.FromStream(ms))
                    End Using
                Catch ex As ArgumentException
                    Return Nothing
                End Try
            End If
            Return Nothing
        End Function

        Protected Overrides Sub UpdateDisplay()
            _pic.Image = ToImage(EditValue)
            Select Case Properties.SizeMode
                ' StretchHorizontal and StretchVertical stretch both ways here, while DevExpress
                ' stretches only the named direction.
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical : _pic.SizeMode = PictureBoxSizeMode.StretchImage
                ' Squeeze always zooms here, so a small image is enlarged, while DevExpress shows
                ' it at its own size when it fits.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : _pic.SizeMode = PictureBoxSizeMode.Zoom
                Case Else : _pic.SizeMode = PictureBoxSizeMode.CenterImage
            End Select
            _pic.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
        End Sub
    End Class

End Namespace
