' Stands in for the DevExpress type DevExpress.XtraTreeList.Columns.TreeListColumn (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraTreeList.Columns

    ''' <summary>A column of a tree list: the field it shows, caption, order and width.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class TreeListColumn
        Inherits Component

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer = 20
        Public Property Tag As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsColumn As New DevExpress.XtraGrid.Columns.OptionsColumn()

        Public Function GetCaption() As String
            Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
        End Function
    End Class

End Namespace
