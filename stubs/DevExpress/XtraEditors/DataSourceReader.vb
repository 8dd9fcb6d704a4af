' Part of the DevExpress stand-in (no DevExpress type of this name): reads rows and fields of editors' data sources.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Reads the rows of a data source (lists, tables, typed lists) and their fields, dotted paths included.</summary>
    Public NotInheritable Class DataSourceReader
        Private Sub New()
        End Sub

        ''' <summary>The rows of a data source.</summary>
        Public Shared Function GetRows(dataSource As Object) As IList
            If dataSource Is Nothing Then Return New ArrayList()
            Dim l = ListBindingHelper.GetList(dataSource)
            Dim il = TryCast(l, IList)
            If il IsNot Nothing Then Return il
            Dim en = TryCast(l, IEnumerable)
            Dim res As New ArrayList()
            If en IsNot Nothing Then
                For Each o In en
                    res.Add(o)
                Next
            End If
            Return res
        End Function

        ''' <summary>The fields of a data source's rows.</summary>
        Public Shared Function GetProperties(dataSource As Object) As PropertyDescriptorCollection
            If dataSource Is Nothing Then Return New PropertyDescriptorCollection(Nothing)
            Return ListBindingHelper.GetListItemProperties(dataSource)
        End Function

        ''' <summary>The value of a field (or dotted path) of a row.</summary>
        Public Shared Function GetValue(row As Object, member As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(member) Then Return row
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing AndAlso drv.DataView.Table.Columns.Contains(member) Then Return drv(member)
            Dim dr = TryCast(row, DataRow)
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(member) Then Return dr(member)
            Dim vr = TryCast(row, DevExpress.Xpo.ViewRecord)
            If vr IsNot Nothing Then
                ' An XPView row: its fields are the view's properties.
                Try
                    Return vr(member)
                Catch ex As DevExpress.Xpo.Exceptions.PropertyMissingException
                    Return Nothing
                End Try
            End If
            Dim cur = row
            For Each part In member.Split("."c)
                If cur Is Nothing OrElse TypeOf cur Is DBNull Then Return Nothing
                Dim pd = TypeDescriptor.GetProperties(cur).Find(part, True)
                If pd Is Nothing Then
                    Dim pi = cur.GetType().GetProperty(part)
                    If pi Is Nothing Then Return Nothing
                    cur = pi.GetValue(cur, Nothing)
                Else
                    cur = pd.GetValue(cur)
                End If
            Next
            Return cur
        End Function

        ''' <summary>True when two key values are the same (numbers of different types and strings compared by value).</summary>
        Public Shared Function KeysEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.Equals(b) Then Return True
            If IsNumber(a) AndAlso IsNumber(b) Then
                Try
                    Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
                Catch ex As Exception
                    Return False
                End Try
            End If
            If TypeOf a Is String OrElse TypeOf b Is String Then Return a.ToString() = b.ToString()
            Return False
        End Function

        Private Shared Function IsNumber(o As Object) As Boolean
            Select Case Type.GetTypeCode(o.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                    Return True
            End Select
            Return False
        End Function
    End Class

End Namespace
