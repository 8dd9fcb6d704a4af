' Stands in for the DevExpress type DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewAppearances (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.WinExplorer

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class WinExplorerViewAppearances
        Public ReadOnly Property ItemNormal As New AppearanceObject()
        Public ReadOnly Property ItemSelected As New AppearanceObject()
        Public ReadOnly Property GroupNormal As New AppearanceObject()
        Public ReadOnly Property EmptySpace As New AppearanceObject()
    End Class

End Namespace
