' Stands in for the DevExpress type DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.WinExplorer

    ''' <summary>An explorer-like list of the rows (shown here as a list of the ColumnSet's text column, or of the
    ''' visible columns).</summary>
    Public Class WinExplorerView
        Inherits ColumnView

        Public Sub New()
        End Sub

        Public Sub New(ownerGrid As GridControl)
            GridControl = ownerGrid
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ColumnSet As New WinExplorerViewColumns()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsView As New WinExplorerViewOptionsView()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsViewStyles As New WinExplorerViewOptionsViewStyles()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New WinExplorerViewAppearances()

        Public Property GroupCount As Integer
    End Class

End Namespace
