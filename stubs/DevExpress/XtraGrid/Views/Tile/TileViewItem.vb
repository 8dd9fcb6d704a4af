' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Tile.TileViewItem (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraGrid.Views.Tile

    ''' <summary>The tile of one row: its elements (with the row's values), colours and background picture.</summary>
    Public Class TileViewItem

        Private _text As String

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Elements As New List(Of TileViewItemElement)()
        Public ReadOnly Property AppearanceItem As New TileItemAppearances()
        Public Property BackgroundImage As Image
        Public Property BackgroundImageScaleMode As TileItemImageScaleMode
        Public Property Checked As Boolean

        ''' <summary>The tile's text: the elements' texts one per line, unless set.</summary>
        Public Property Text As String
            Get
                If _text IsNot Nothing Then Return _text
                Return String.Join(Environment.NewLine, Elements.Select(Function(e) e.Text).Where(Function(t) Not String.IsNullOrEmpty(t)))
            End Get
            Set(value As String)
                _text = If(value, "")
            End Set
        End Property
    End Class

End Namespace
