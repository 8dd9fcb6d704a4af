' Stands in for the data access of DevExpress XtraReports (DevExpress.XtraReports.UI): reads the rows of a
' report's DataSource and the values of dotted member paths (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraReports.UI

    ''' <summary>Reads rows and member values from lists, XPO collections (ITypedList) and DataTables.</summary>
    Friend NotInheritable Class ReportDataHelper

        Private Sub New()
        End Sub

        ''' <summary>The rows of a data source: a list's items, a table's DataRowViews, or the object itself.</summary>
        Public Shared Function GetRows(dataSource As Object, dataMember As String) As List(Of Object)
            Dim rows As New List(Of Object)
            Dim src As Object = ResolveList(dataSource, dataMember)
            If src Is Nothing Then Return rows
            If TypeOf src Is IEnumerable AndAlso Not TypeOf src Is String Then
                Dim props As PropertyDescriptorCollection = If(TypeOf src Is ITypedList, DirectCast(src, ITypedList).GetItemProperties(Nothing), Nothing)
                For Each item As Object In DirectCast(src, IEnumerable)
                    If props Is Nothing OrElse props.Count = 0 OrElse item Is Nothing OrElse TypeDescriptor.GetProperties(item).Find(props(0).Name, True) IsNot Nothing Then
                        rows.Add(item)
                        Continue For
                    End If
                    ' Only the list describes its rows (an XPView's records): their values through its descriptors.
                    Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For Each p As PropertyDescriptor In props
                        values(p.Name) = p.GetValue(item)
                    Next
                    rows.Add(values)
                Next
            Else
                rows.Add(src)
            End If
            Return rows
        End Function

        Public Shared Function ResolveList(dataSource As Object, dataMember As String) As Object
            If dataSource Is Nothing Then Return Nothing
            If TypeOf dataSource Is DataSet Then
                Dim ds = DirectCast(dataSource, DataSet)
                If ds.Tables.Count = 0 Then Return Nothing
                If Not String.IsNullOrEmpty(dataMember) AndAlso ds.Tables.Contains(dataMember) Then Return ds.Tables(dataMember).DefaultView
                Return ds.Tables(0).DefaultView
            End If
            If TypeOf dataSource Is DataTable Then Return DirectCast(dataSource, DataTable).DefaultView
            If TypeOf dataSource Is IListSource Then Return DirectCast(dataSource, IListSource).GetList()
            Return dataSource
        End Function

        ''' <summary>The names of the columns a data source offers (for printing a plain list of it).</summary>
        Public Shared Function GetColumnNames(dataSource As Object, dataMember As String) As List(Of String)
            Dim names As New List(Of String)
            Dim src = ResolveList(dataSource, dataMember)
            Dim props As PropertyDescriptorCollection = Nothing
            If TypeOf src Is ITypedList Then
                props = DirectCast(src, ITypedList).GetItemProperties(Nothing)
            Else
                Dim rows = GetRows(dataSource, dataMember)
                If rows.Count > 0 AndAlso rows(0) IsNot Nothing Then props = TypeDescriptor.GetProperties(rows(0))
            End If
            If props IsNot Nothing Then
                For Each p As PropertyDescriptor In props
                    If p.PropertyType Is GetType(String) OrElse p.PropertyType.IsValueType Then names.Add(p.Name)
                Next
            End If
            Return names
        End Function

        ''' <summary>Turns "[a].[b]" and "a.b" into the same path "a.b".</summary>
        Public Shared Function NormalizePath(path As String) As String
            If path Is Nothing Then Return ""
            Return path.Replace("[", "").Replace("]", "").Trim()
        End Function

        ''' <summary>The value at a dotted member path of a row; Nothing when a step is missing or Nothing.</summary>
        Public Shared Function GetValue(row As Object, path As String) As Object
            Dim current As Object = row
            For Each segment In NormalizePath(path).Split("."c)
                If current Is Nothing OrElse current Is DBNull.Value Then Return Nothing
                If segment.Length = 0 Then Continue For
                current = GetMember(current, segment)
            Next
            If current Is DBNull.Value Then Return Nothing
            Return current
        End Function

        Private Shared Function GetMember(obj As Object, name As String) As Object
            If TypeOf obj Is DataRowView Then
                Dim drv = DirectCast(obj, DataRowView)
                If drv.Row.Table.Columns.Contains(name) Then Return drv(name)
                Return Nothing
            End If
            If TypeOf obj Is DataRow Then
                Dim dr = DirectCast(obj, DataRow)
                If dr.Table.Columns.Contains(name) Then Return dr(name)
                Return Nothing
            End If
            If TypeOf obj Is IDictionary Then
                Dim d = DirectCast(obj, IDictionary)
                If d.Contains(name) Then Return d(name)
                Return Nothing
            End If
            Dim pd = TypeDescriptor.GetProperties(obj).Find(name, True)
            If pd IsNot Nothing Then Return pd.GetValue(obj)
            Dim flags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase
            Dim pi = obj.GetType().GetProperty(name, flags)
            If pi IsNot Nothing AndAlso pi.GetIndexParameters().Length = 0 Then Return pi.GetValue(obj, Nothing)
            Dim fi = obj.GetType().GetField(name, flags)
            If fi IsNot Nothing Then Return fi.GetValue(obj)
            Return Nothing
        End Function

        ''' <summary>Formats a value with a composite format such as "{0:n2}", or plainly.</summary>
        Public Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value)
            Try
                If format.Contains("{") Then Return String.Format(format, value)
                If TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(format, Nothing)
                Return Convert.ToString(value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function

        ''' <summary>Compares two values for sorting and grouping (Nothing first, numbers and dates by value).</summary>
        Public Shared Function CompareValues(a As Object, b As Object) As Integer
            If a Is Nothing AndAlso b Is Nothing Then Return 0
            If a Is Nothing Then Return -1
            If b Is Nothing Then Return 1
            If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return DirectCast(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
        End Function

        Public Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse
                TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is UInteger OrElse
                TypeOf v Is ULong OrElse TypeOf v Is UShort OrElse TypeOf v Is SByte
        End Function

    End Class

End Namespace
