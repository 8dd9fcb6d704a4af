' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridOptionsMenu (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Context menu options of a grid view.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridOptionsMenu

        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property ShowConditionalFormattingItem As Boolean
        Public Property ShowGroupSummaryEditorItem As Boolean
        Public Property ShowAutoFilterRowItem As Boolean = True
    End Class

End Namespace
