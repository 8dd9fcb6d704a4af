' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.ReduceOperation (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>How a ribbon group shrinks when space runs out (the stand-in does not shrink groups).</summary>
    Public Class ReduceOperation
        Public Property Behavior As ReduceOperationBehavior
        Public Property GroupName As String
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As ReduceOperationType
        Public Property Group As RibbonPageGroup
    End Class

End Namespace
