' Captions every field of a pivot grid through NomClair on its FieldName and shows the returned
' tooltip as that field's value tooltip.
Imports DevExpress.XtraPivotGrid

Namespace Ralnono.skin
    Public Class PivotGrid
        Public Shared Sub InitGrid(pvGrid As PivotGridControl, uow1 As DevExpress.Xpo.UnitOfWork)
            Dim tooltip As String = Nothing
            Dim Label As String = ""
            For Each field As PivotGridField In pvGrid.Fields
                field.Caption = NomClair(field.FieldName, tooltip, Label, uow1)
                field.ToolTips.ValueText = tooltip
            Next
        End Sub
    End Class
End Namespace
