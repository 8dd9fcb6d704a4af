' Stands in for the DevExpress type DevExpress.XtraGrid.GridFormatRule (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid

    ''' <summary>A conditional-format rule of a view: the column it reads, the column it colours and its rule
    ''' object (kept as set; the grid applies it when the rule has an Expression and an Appearance).</summary>
    Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property ColumnApplyTo As DevExpress.XtraGrid.Columns.GridColumn
        Public Property ApplyToRow As Boolean
        Public Property Enabled As Boolean = True
        Public Property Rule As Object
        Public Property Tag As Object
    End Class

End Namespace
