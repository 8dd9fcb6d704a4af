' Stands in for the DevExpress type DevExpress.XtraGrid.Columns.GridColumnCollection (plain stand-in written from the program's calls).
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A view's columns; indexable by position or by field name.</summary>
    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Private ReadOnly _view As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New(view As DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        ''' <summary>The column showing the field (Nothing when none does).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.Ordinal) Then Return c
            Next
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function ColumnByName(columnName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.Name, columnName, StringComparison.Ordinal) Then Return c
            Next
            Return Nothing
        End Function

        Public Sub AddRange(columns As GridColumn())
            If columns Is Nothing Then Return
            For Each c In columns
                Add(c)
            Next
        End Sub

        ''' <summary>Adds a hidden column for the field.</summary>
        Public Function AddField(fieldName As String) As GridColumn
            Dim c = CreateColumn()
            c.FieldName = fieldName
            c.Name = "col" & fieldName
            Add(c)
            Return c
        End Function

        ''' <summary>Adds a visible column for the field.</summary>
        Public Function AddVisible(fieldName As String, Optional caption As String = Nothing) As GridColumn
            Dim c = AddField(fieldName)
            If caption IsNot Nothing Then c.Caption = caption
            c.Visible = True
            Return c
        End Function

        Public Overloads Function Add() As GridColumn
            Dim c = CreateColumn()
            Add(c)
            Return c
        End Function

        Protected Overridable Function CreateColumn() As GridColumn
            If _view IsNot Nothing Then Return _view.CreateColumn()
            Return New GridColumn()
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.InsertItem(index, item)
            Dim order = item.VisibleOrder
            item.SetView(_view)
            If item.Visible AndAlso order < 0 AndAlso _view IsNot Nothing Then item.VisibleOrder = _view.NextVisibleIndex(item)
            If item.SortOrder <> DevExpress.Data.ColumnSortOrder.None AndAlso _view IsNot Nothing Then _view.SortInfo.Add(item, item.SortOrder)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim c = Me(index)
            MyBase.RemoveItem(index)
            If _view IsNot Nothing Then
                For i = _view.SortInfo.Count - 1 To 0 Step -1
                    If _view.SortInfo(i).Column Is c Then _view.SortInfo.RemoveAt(i)
                Next
            End If
            c.SetView(Nothing)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.SetView(Nothing)
            Next
            MyBase.ClearItems()
            If _view IsNot Nothing Then _view.SortInfo.Clear()
            Changed()
        End Sub

        Private Sub Changed()
            If _view IsNot Nothing Then _view.OnDataShapeChanged()
        End Sub
    End Class

End Namespace
