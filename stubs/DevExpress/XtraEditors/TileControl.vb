' Stands in for the DevExpress type DevExpress.XtraEditors.TileControl (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Tiles in titled groups, laid out in columns; a click raises ItemClick with the tile.</summary>
    Public Class TileControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private _updateCount As Integer

        Public Event ItemClick As TileItemClickEventHandler

        Public Sub New()
            Groups = New TileGroupCollection(Me)
            FlowDirection = FlowDirection.LeftToRight
            WrapContents = True
            AutoScroll = True
            Padding = New Padding(20)
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        ''' <summary>A click on the control gives it the focus, so its keys raise KeyUp.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Groups As TileGroupCollection
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceText As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceGroupText As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceItem As New TileItemAppearances()

        Public Property IndentBetweenGroups As Integer = 56
        Public Property IndentBetweenItems As Integer = 8
        Public Property ItemSize As Integer = 120
        ''' <summary>
        ''' LayoutMode, ShowText, Orientation, AllowDrag and AllowSelectedItem are only stored and
        ''' never read here, so groups always flow left to right and tiles cannot be dragged, unlike
        ''' DevExpress, where AllowDrag lets the user move tiles.
        ''' </summary>
        Public Property LayoutMode As TileControlLayoutMode
        Public Property MaxId As Integer
        Public Property ShowGroupText As Boolean
        Public Property ShowText As Boolean
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property AllowDrag As Boolean = True
        Public Property AllowSelectedItem As Boolean
        Public Property SelectedItem As TileItem

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then RefreshTiles()
        End Sub

        ''' <summary>Acts as if the user clicked a tile.</summary>
        Public Sub PerformItemClick(item As TileItem)
            SelectedItem = item
            item.RaiseItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs(item))
        End Sub

        ''' <summary>Rebuilds the tile buttons from the groups.</summary>
        Friend Sub RefreshTiles()
            If _updateCount > 0 Then Return
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control)().ToList()
                Controls.Remove(c)
                c.Dispose()
            Next
            For Each g In Groups
                If Not g.Visible Then Continue For
                Dim col As New FlowLayoutPanel() With {.FlowDirection = FlowDirection.LeftToRight, .WrapContents = True, .AutoSize = True,
                                                       .MaximumSize = New Size(2 * (TileWidth(TileItemSize.Medium) + 2 * IndentBetweenItems) + 4, 0),
                                                       .Margin = New Padding(0, 0, IndentBetweenGroups, 0), .BackColor = Color.Transparent}
                If ShowGroupText AndAlso Not String.IsNullOrEmpty(g.Text) Then
                    Dim lbl As New Label() With {.Text = g.Text, .AutoSize = True, .Font = If(AppearanceGroupText.HasFont, AppearanceGroupText.Font, New Font(Font.FontFamily, 12)), .ForeColor = If(AppearanceGroupText.ForeColor.IsEmpty, ForeColor, AppearanceGroupText.ForeColor)}
                    col.Controls.Add(lbl)
                    col.SetFlowBreak(lbl, True)
                End If
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    col.Controls.Add(MakeTile(it))
                Next
                Controls.Add(col)
            Next
            ResumeLayout()
        End Sub

        Private Function TileWidth(size As TileItemSize) As Integer
            Dim h = If(ItemSize > 0, ItemSize, 120)
            Select Case size
                Case TileItemSize.Small : Return h \ 2 - IndentBetweenItems \ 2
                Case TileItemSize.Wide, TileItemSize.Large : Return 2 * h + 2 * IndentBetweenItems
                Case Else : Return h
            End Select
        End Function

        Private Function MakeTile(it As TileItem) As Button
            Dim h = If(ItemSize > 0, ItemSize, 120)
            ' Only the Normal appearance is applied, so a tile looks the same when hovered,
            ' pressed or selected, unlike DevExpress, which switches to the Hovered, Pressed and
            ' Selected appearances with the tile's state.
            Dim ap = it.AppearanceItem.Normal
            Dim b As New Button() With {.Text = it.DisplayText(), .Tag = it, .FlatStyle = FlatStyle.Flat, .Enabled = it.Enabled,
                                        .Size = New Size(TileWidth(it.ItemSize), If(it.ItemSize = TileItemSize.Small, h \ 2 - IndentBetweenItems \ 2, If(it.ItemSize = TileItemSize.Large, 2 * h + 2 * IndentBetweenItems, h))),
                                        .Margin = New Padding(IndentBetweenItems \ 2), .UseVisualStyleBackColor = False,
                                        .BackColor = If(ap.BackColor.IsEmpty, Color.SteelBlue, ap.BackColor), .ForeColor = If(ap.ForeColor.IsEmpty, Color.White, ap.ForeColor)}
            If ap.HasFont Then b.Font = ap.Font
            b.TextAlign = If(ap.TextOptions.HAlignment = HorzAlignment.Near, ContentAlignment.BottomLeft, If(ap.TextOptions.HAlignment = HorzAlignment.Far, ContentAlignment.BottomRight, ContentAlignment.BottomCenter))
            b.FlatAppearance.BorderColor = If(ap.BorderColor.IsEmpty, b.BackColor, ap.BorderColor)
            Dim img = If(it.Image, it.ImageOptions.Image)
            If img Is Nothing Then img = it.Elements.Select(Function(e) If(e.Image, e.ImageOptions.Image)).FirstOrDefault(Function(i) i IsNot Nothing)
            ' The image is always centred on the button and drawn unscaled, ignoring
            ' ImageAlignment and ImageScaleMode, which DevExpress uses to place and scale a tile's
            ' image.
            If img IsNot Nothing Then b.Image = img : b.ImageAlign = ContentAlignment.MiddleCenter
            AddHandler b.Click, Sub(s, e)
                                    Focus()
                                    PerformItemClick(it)
                                End Sub
            AddHandler b.KeyUp, Sub(s, e) OnKeyUp(e)
            Return b
        End Function

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
