' Stands in for the DevExpress type DevExpress.XtraEditors.TileGroup (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A titled group of tiles.</summary>
    Public Class TileGroup
        Inherits Component

        Public Sub New()
            Items = New TileItemCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Tag As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As TileItemCollection

        ''' <summary>The tile control showing this group.</summary>
        Public Property Control As TileControl

        Friend Sub NotifyChanged()
            If Control IsNot Nothing Then Control.RefreshTiles()
        End Sub
    End Class

End Namespace
