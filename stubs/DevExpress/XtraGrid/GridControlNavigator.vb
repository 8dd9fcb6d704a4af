' Stands in for the DevExpress type DevExpress.XtraGrid.GridControlNavigator (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraGrid

    ''' <summary>The navigator bar at the bottom of a grid: buttons that move, add, remove, save or cancel rows of
    ''' the grid's main view. ButtonClick runs first; Handled = True skips the button's own action.</summary>
    <ToolboxItem(False)>
    Public Class GridControlNavigator
        Inherits FlowLayoutPanel

        Private ReadOnly _grid As GridControl

        Public Event ButtonClick As NavigatorButtonClickEventHandler

        Friend Sub New(grid As GridControl)
            _grid = grid
            Height = 26
            Dock = DockStyle.Bottom
            WrapContents = False
            Padding = New Padding(0)
            For Each b In Buttons.All
                AddHandler b.Changed, Sub() If _grid.UseEmbeddedNavigator Then Rebuild()
            Next
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Buttons As New GridControlNavigatorButtons()

        Public Property TextStringFormat As String = ""

        ''' <summary>Builds one button per visible navigator button.</summary>
        Friend Sub Rebuild()
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            Controls.Clear()
            For Each b In Buttons.All
                If Not b.Visible Then Continue For
                Dim btn As New NavButton() With {.Width = 28, .Height = 22, .Margin = New Padding(1), .Tag = b, .FlatStyle = FlatStyle.Flat, .Enabled = b.Enabled}
                btn.Text = Glyph(b.ButtonType)
                Dim img = ButtonImage(b.ImageIndex)
                If img IsNot Nothing Then
                    btn.Image = img
                    btn.Text = ""
                End If
                AddHandler btn.Click, AddressOf OnButton
                Controls.Add(btn)
            Next
            ResumeLayout()
        End Sub

        Private Function ButtonImage(index As Integer) As Image
            If index < 0 OrElse Buttons.ImageList Is Nothing Then Return Nothing
            Dim il = TryCast(Buttons.ImageList, ImageList)
            If il IsNot Nothing Then Return If(index < il.Images.Count, il.Images(index), Nothing)
            Return Nothing
        End Function

        Private Shared Function Glyph(t As NavigatorButtonType) As String
            Select Case t
                Case NavigatorButtonType.First : Return "|<"
                Case NavigatorButtonType.PrevPage : Return "<<"
                Case NavigatorButtonType.Prev : Return "<"
                Case NavigatorButtonType.Next : Return ">"
                Case NavigatorButtonType.NextPage : Return ">>"
                Case NavigatorButtonType.Last : Return ">|"
                Case NavigatorButtonType.Append : Return "+"
                Case NavigatorButtonType.Remove : Return "-"
                Case NavigatorButtonType.Edit : Return "..."
                Case NavigatorButtonType.EndEdit : Return "ok"
                Case NavigatorButtonType.CancelEdit : Return "x"
            End Select
            Return "?"
        End Function

        ''' <summary>A navigator button takes no focus: its mouse-down leaves the grid's cell editor and row as they
        ''' are (no row update that rebuilds these buttons under the click) until its action runs.</summary>
        Private Class NavButton
            Inherits Button
            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
            End Sub
        End Class

        Private Sub OnButton(sender As Object, e As EventArgs)
            Dim b = DirectCast(DirectCast(sender, Control).Tag, NavigatorButton)
            ' Once the click is over: the action may rebuild these buttons, the clicked one with them.
            BeginInvoke(New MethodInvoker(Sub() PerformClick(b)))
        End Sub

        ''' <summary>Raises ButtonClick for the button, then does its action unless the handler set Handled.</summary>
        Public Sub PerformClick(button As NavigatorButtonBase)
            Dim args As New NavigatorButtonClickEventArgs(button)
            RaiseEvent ButtonClick(Me, args)
            _grid.RaiseButtonClick(args)
            If args.Handled Then Return
            Dim view = TryCast(_grid.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If view Is Nothing Then Return
            Select Case button.ButtonType
                Case NavigatorButtonType.First : view.MoveFirst()
                Case NavigatorButtonType.PrevPage : view.MovePrevPage()
                Case NavigatorButtonType.Prev : view.MovePrev()
                Case NavigatorButtonType.Next : view.MoveNext()
                Case NavigatorButtonType.NextPage : view.MoveNextPage()
                Case NavigatorButtonType.Last : view.MoveLast()
                Case NavigatorButtonType.Append : view.AddNewRow()
                Case NavigatorButtonType.Remove : view.DeleteRow(view.FocusedRowHandle)
                Case NavigatorButtonType.Edit : view.ShowEditor()
                Case NavigatorButtonType.EndEdit : view.UpdateCurrentRow()
                Case NavigatorButtonType.CancelEdit : view.CancelUpdateCurrentRow()
            End Select
        End Sub
    End Class

End Namespace
