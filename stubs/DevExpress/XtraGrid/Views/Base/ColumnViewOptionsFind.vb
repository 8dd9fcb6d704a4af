' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFind (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>The find panel: a text box whose text keeps only the rows that contain it.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ColumnViewOptionsFind

        Public Property AllowFindPanel As Boolean = True
        Public Property AlwaysVisible As Boolean
        Public Property FindNullPrompt As String = ""
        Public Property FindFilterColumns As String = "*"
        Public Property ShowCloseButton As Boolean = True
        Public Property FindDelay As Integer = 1000
    End Class

End Namespace
