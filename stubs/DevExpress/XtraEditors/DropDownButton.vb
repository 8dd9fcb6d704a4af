' Stands in for the DevExpress type DevExpress.XtraEditors.DropDownButton (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A button that opens its drop-down menu when clicked.</summary>
    Public Class DropDownButton
        Inherits SimpleButton

        Public Property DropDownControl As Object
        Public Property MenuManager As Object
        Public Property DropDownArrowStyle As Integer
        Public Property ActAsDropDown As Boolean

        Public Event ArrowButtonClick As EventHandler

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            ShowDropDown()
        End Sub

        Public Sub ShowDropDown()
            RaiseEvent ArrowButtonClick(Me, EventArgs.Empty)
            Dim pm = TryCast(DropDownControl, DevExpress.XtraBars.PopupMenu)
            If pm IsNot Nothing Then
                pm.ShowPopup(PointToScreen(New System.Drawing.Point(0, Height)))
                Return
            End If
            Dim cms = TryCast(DropDownControl, ContextMenuStrip)
            If cms IsNot Nothing Then cms.Show(Me, New System.Drawing.Point(0, Height))
        End Sub
    End Class

End Namespace
