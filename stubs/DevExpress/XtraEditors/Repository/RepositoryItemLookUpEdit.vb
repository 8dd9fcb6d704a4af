' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a lookup with a multi-column drop-down list.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection()

        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property DropDownItemHeight As Integer
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        ''' <summary>
        ''' This stub types SearchMode and BestFitMode as Integer. DevExpress types each of them as
        ''' an enum of the same name.
        ''' </summary>
        Public Property SearchMode As Integer
        Public Property AutoSearchColumnIndex As Integer
        Public Property BestFitMode As Integer
        Public Property CaseSensitiveSearch As Boolean
        Public Property SortColumnIndex As Integer
        Public Property HeaderClickMode As Integer
        Public Property HighlightedItemStyle As Integer

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New LookUpEdit()
        End Function

        ''' <summary>The rows as the drop-down lists them: sorted by the first visible column with a SortOrder.</summary>
        Friend Overrides Function GetListRows() As IEnumerable(Of Object)
            Dim ordered = MyBase.GetListRows()
            Dim sortCol = Columns.FirstOrDefault(Function(c) c.Visible AndAlso c.SortOrder <> DevExpress.Data.ColumnSortOrder.None)
            If sortCol Is Nothing Then Return ordered
            Dim key As Func(Of Object, Object) = Function(r) DataSourceReader.GetValue(r, sortCol.FieldName)
            Return If(sortCol.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, ordered.OrderByDescending(key, New ValueComparer()), ordered.OrderBy(key, New ValueComparer()))
        End Function

        ''' <summary>Fills Columns with the data source's fields.</summary>
        Public Sub PopulateColumns()
            Columns.Clear()
            For Each pd As PropertyDescriptor In DataSourceReader.GetProperties(DataSource)
                Columns.Add(New LookUpColumnInfo(pd.Name, pd.DisplayName))
            Next
        End Sub

        Public Sub ForceInitialize()
        End Sub

        ''' <summary>
        ''' In this stub, Assign copies only ShowHeader, ShowFooter and DropDownRows, and adds the
        ''' source's own column objects, on top of the base copy. DevExpress's Assign also copies
        ''' the item's other lookup settings.
        ''' </summary>
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src = TryCast(item, RepositoryItemLookUpEdit)
            If src Is Nothing Then Return
            ShowHeader = src.ShowHeader : ShowFooter = src.ShowFooter : DropDownRows = src.DropDownRows
            Columns.Clear()
            For Each c In src.Columns
                Columns.Add(c)
            Next
        End Sub

        ''' <summary>Orders mixed values: Nothing first, then by IComparable, else by text.</summary>
        Private Class ValueComparer
            Implements IComparer(Of Object)

            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                If x Is Nothing OrElse TypeOf x Is DBNull Then Return If(y Is Nothing OrElse TypeOf y Is DBNull, 0, -1)
                If y Is Nothing OrElse TypeOf y Is DBNull Then Return 1
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class
    End Class

End Namespace
