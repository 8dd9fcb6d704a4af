' Stands in for the DevExpress type DevExpress.XtraTreeList.Columns.TreeListColumnCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListColumnCollection
        Inherits Collection(Of TreeListColumn)

        Private ReadOnly _owner As TreeList

        Public Sub New(owner As TreeList)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
        End Function

        Public Sub AddRange(columns As TreeListColumn())
            If columns Is Nothing Then Return
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            _owner.RefreshDataSource()
        End Sub
    End Class

End Namespace
