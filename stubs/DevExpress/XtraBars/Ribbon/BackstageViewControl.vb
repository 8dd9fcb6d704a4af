' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.BackstageViewControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>
    ''' The application menu of a ribbon: its button items as a column of buttons beside the
    ''' selected tab's content.
    ''' </summary>
    Public Class BackstageViewControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _buttons As New FlowLayoutPanel() With {.Dock = DockStyle.Left, .Width = 130, .FlowDirection = FlowDirection.TopDown}

        Public Sub New()
            Controls.Add(_buttons)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As New BackstageViewItemCollection()
        Public Property Controller As Object
        Public Property OwnerControl As Object
        Public Property SelectedTab As BackstageViewTabItem
        Public Property SelectedTabIndex As Integer
        Public Property VisibleInDesignTime As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Builds a button per item; a tab's button shows its content.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _buttons.Controls.Clear()
            For Each item In Items
                Dim b As New Button() With {.Text = If(String.IsNullOrEmpty(item.Caption), item.Name, item.Caption), .Width = 120, .Enabled = item.Enabled, .Visible = item.Visible}
                AddHandler b.Click,
                    Sub()
                        Dim tab = TryCast(item, BackstageViewTabItem)
                        If tab IsNot Nothing Then
                            SelectedTab = tab
                            For Each c As Control In Controls
                                If TypeOf c Is BackstageViewClientControl Then c.Visible = (c Is tab.ContentControl)
                            Next
                        End If
                        item.PerformClick()
                    End Sub
                _buttons.Controls.Add(b)
            Next
        End Sub
    End Class

End Namespace
