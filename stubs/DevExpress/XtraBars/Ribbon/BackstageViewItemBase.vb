' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.BackstageViewItemBase (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>An entry of a backstage view.</summary>
    Public Class BackstageViewItemBase
        Inherits Component

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New BackstageViewItemImageOptions()

        Public Event ItemClick As EventHandler

        ''' <summary>Acts as a click on the item.</summary>
        Public Sub PerformClick()
            OnItemClick()
        End Sub

        Protected Overridable Sub OnItemClick()
            RaiseEvent ItemClick(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
