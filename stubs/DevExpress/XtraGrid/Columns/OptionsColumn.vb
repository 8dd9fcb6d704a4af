' Stands in for the DevExpress type DevExpress.XtraGrid.Columns.OptionsColumn (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>What the user may do with one column's cells.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowMerge As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowSort As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowGroup As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property FixedWidth As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property TabStop As Boolean = True
    End Class

End Namespace
