' Stands in for the DevExpress type DevExpress.XtraPivotGrid.PivotGridFieldCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraPivotGrid

    ''' <summary>A pivot grid's fields; indexable by position or by field name.</summary>
    Public Class PivotGridFieldCollection
        Inherits Collection(Of PivotGridField)

        Private ReadOnly _owner As PivotGridControl

        Public Sub New(owner As PivotGridControl)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                Return Me.FirstOrDefault(Function(f) f.FieldName = fieldName OrElse f.Name = fieldName)
            End Get
        End Property

        Public Function GetFieldByName(name As String) As PivotGridField
            Return Me.FirstOrDefault(Function(f) f.Name = name)
        End Function

        Public Sub AddRange(fields As PivotGridField())
            If fields Is Nothing Then Return
            For Each f In fields
                Add(f)
            Next
        End Sub

        Public Overloads Function Add(fieldName As String, area As PivotArea) As PivotGridField
            Dim f As New PivotGridField(fieldName, area) With {.Name = "field" & fieldName}
            Add(f)
            Return f
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            _owner.OnFieldsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.OnFieldsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.OnFieldsChanged()
        End Sub
    End Class

End Namespace
