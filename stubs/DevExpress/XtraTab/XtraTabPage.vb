' Stands in for the DevExpress type DevExpress.XtraTab.XtraTabPage (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTab

    ''' <summary>A page of a tab control.</summary>
    Public Class XtraTabPage
        Inherits TabPage

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            MyBase.New(text)
        End Sub

        Public Property PageVisible As Boolean = True
        Public Property Image As System.Drawing.Image
        Public Property Tooltip As String
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class

End Namespace
