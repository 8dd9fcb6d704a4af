' Stands in for the DevExpress type DevExpress.XtraTreeList.TreeList (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraTreeList.Columns

Namespace DevExpress.XtraTreeList

    ''' <summary>Shows the rows of its DataSource in its visible columns (as a flat list: the tree's
    ''' KeyFieldName/ParentFieldName nesting is not drawn).</summary>
    Public Class TreeList
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>
        ''' Rows are copied in as text, and every grid column is read-only. OptionsBehavior is never
        ''' read, unlike DevExpress, where Editable (true by default) lets cells be edited.
        ''' </summary>
        Private _dataSource As Object
        Private _initCount As Integer
        Private ReadOnly _table As New DataGridView()

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            _table.Dock = DockStyle.Fill
            _table.AllowUserToAddRows = False
            _table.AllowUserToDeleteRows = False
            _table.RowHeadersVisible = False
            _table.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            _table.BackgroundColor = SystemColors.Window
            _table.BorderStyle = BorderStyle.None
            Controls.Add(_table)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Columns As TreeListColumnCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior()

        Public Property MenuManager As Object
        Public Property KeyFieldName As String = ""
        Public Property ParentFieldName As String = ""
        Public Property DataMember As String = ""

        <AttributeProvider(GetType(IListSource)), DefaultValue(CStr(Nothing))>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RefreshDataSource()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then RefreshDataSource()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshDataSource()
        End Sub

        ''' <summary>Re-reads the rows of the data source.</summary>
        Public Sub RefreshDataSource()
            If _initCount > 0 OrElse Not IsHandleCreated Then Return
            _table.Rows.Clear()
            _table.Columns.Clear()
            ' Visible and VisibleIndex are read apart, unlike DevExpress, where a column shows
            ' exactly when its VisibleIndex is 0 or more. Here a Visible column left at -1 is
            ' shown and sorts first.
            Dim cols = Columns.Where(Function(c) c.Visible OrElse c.VisibleIndex >= 0).OrderBy(Function(c) c.VisibleIndex).ToList()
            For Each c In cols
                _table.Columns.Add(New DataGridViewTextBoxColumn() With {.HeaderText = c.GetCaption(), .Width = c.Width, .ReadOnly = True})
            Next
            Dim list = DataFieldAccessor.GetList(_dataSource, DataMember)
            If list Is Nothing OrElse cols.Count = 0 Then Return
            Dim props = DataFieldAccessor.GetItemProperties(list)
            For Each row In list
                _table.Rows.Add(cols.Select(Function(c) CObj(Convert.ToString(DataFieldAccessor.GetValue(row, c.FieldName, props)))).ToArray())
            Next
        End Sub
    End Class

End Namespace
