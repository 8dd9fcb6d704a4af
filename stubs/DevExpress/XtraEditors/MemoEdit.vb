' Stands in for the DevExpress type DevExpress.XtraEditors.MemoEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        ''' <summary>
        ''' Lines is read-only in this stub, while the DevExpress MemoEdit also lets it be set to
        ''' replace the text.
        ''' </summary>
        Public Sub New()
            MaskBox.Multiline = True
            MaskBox.AcceptsReturn = True
            MaskBox.ScrollBars = ScrollBars.Vertical
            Size = New System.Drawing.Size(100, 96)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Public ReadOnly Property Lines As String()
            Get
                Return MaskBox.Lines
            End Get
        End Property

        Protected Overrides Sub UpdateDisplay()
            MaskBox.WordWrap = Properties.WordWrap
            MaskBox.AcceptsTab = Properties.AcceptsTab
            MaskBox.ScrollBars = Properties.ScrollBars
            MyBase.UpdateDisplay()
        End Sub
    End Class

End Namespace
