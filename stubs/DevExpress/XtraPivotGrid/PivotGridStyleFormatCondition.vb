' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid

Namespace DevExpress.XtraPivotGrid

    ''' <summary>Colours the data cells (of Field, or of all data fields) whose value meets the condition; an
    ''' Expression reads the cell's data fields by their field names.</summary>
    Public Class PivotGridStyleFormatCondition

        Public Sub New()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property Condition As FormatConditionEnum = FormatConditionEnum.None
        Public Property Expression As String = ""
        Public Property Field As PivotGridField
        Public Property FieldName As String = ""
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property ApplyToCell As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Tag As Object

        ''' <summary>True when the condition applies to cells of the data field.</summary>
        Friend Function AppliesTo(dataField As PivotGridField) As Boolean
            If Not Enabled OrElse Not ApplyToCell Then Return False
            If Field IsNot Nothing Then Return Field Is dataField
            If Not String.IsNullOrEmpty(FieldName) Then Return FieldName = dataField.FieldName OrElse FieldName = dataField.Name
            Return True
        End Function
    End Class

End Namespace
