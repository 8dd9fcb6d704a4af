' Helper of the DevExpress stand-in (no DevExpress type of this name): reads and writes the fields of data-source rows
' for the grids and the pivot grid through the standard binding interfaces (IListSource, ITypedList, PropertyDescriptor).
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms

Namespace DevExpress.Data

    ''' <summary>Resolves a data source to its rows and reads/writes field paths on a row: "a", "a.b.c", "a!Key" (the
    ''' key of the object in a), "a!" (the object itself).</summary>
    Public NotInheritable Class DataFieldAccessor

        Private Sub New()
        End Sub

        ''' <summary>The rows of a data source (a list, an IListSource such as a DataTable, a BindingSource...).</summary>
        Public Shared Function GetList(dataSource As Object, dataMember As String) As IList
            If dataSource Is Nothing Then Return Nothing
            Dim list = TryCast(ListBindingHelper.GetList(dataSource, If(dataMember, "")), IList)
            If list IsNot Nothing Then Return list
            Dim en = TryCast(dataSource, IEnumerable)
            If en IsNot Nothing AndAlso TypeOf dataSource IsNot String Then
                Dim copy As New ArrayList()
                For Each o In en
                    copy.Add(o)
                Next
                Return copy
            End If
            Return New Object() {dataSource}
        End Function

        ''' <summary>The fields of the rows of a list (ITypedList first, then the item type or the first item).</summary>
        Public Shared Function GetItemProperties(list As Object) As PropertyDescriptorCollection
            If list Is Nothing Then Return PropertyDescriptorCollection.Empty
            Try
                Return ListBindingHelper.GetListItemProperties(list)
            Catch ex As Exception
                Return PropertyDescriptorCollection.Empty
            End Try
        End Function

        ''' <summary>Reads a field path of a row; Nothing when a link of the path is empty.</summary>
        Public Shared Function GetValue(row As Object, fieldName As String, Optional props As PropertyDescriptorCollection = Nothing) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            If props IsNot Nothing Then
                Dim pd = props.Find(fieldName, False)
                If pd IsNot Nothing Then Return Clean(pd.GetValue(row))
            End If
            Dim cur As Object = row
            Dim parts = fieldName.Split("."c)
            For i = 0 To parts.Length - 1
                If cur Is Nothing Then Return Nothing
                Dim part = parts(i)
                Dim suffix = ""
                Dim bang = part.IndexOf("!"c)
                If bang >= 0 Then
                    suffix = part.Substring(bang + 1)
                    part = part.Substring(0, bang)
                End If
                Dim pd = FindProperty(cur, part, If(i = 0, props, Nothing))
                If pd Is Nothing Then Return Nothing
                cur = Clean(pd.GetValue(cur))
                If bang >= 0 AndAlso suffix.Length > 0 AndAlso cur IsNot Nothing Then cur = GetKey(cur)
            Next
            Return cur
        End Function

        ''' <summary>Writes a field path of a row, converting the value to the field's type. "a!Key" sets the object
        ''' whose key is the value (found through the row's Session).</summary>
        Public Shared Sub SetValue(row As Object, fieldName As String, value As Object, Optional props As PropertyDescriptorCollection = Nothing)
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return
            If props IsNot Nothing Then
                Dim direct = props.Find(fieldName, False)
                If direct IsNot Nothing AndAlso Not direct.IsReadOnly Then
                    direct.SetValue(row, ConvertTo(value, direct.PropertyType))
                    Return
                End If
            End If
            Dim parts = fieldName.Split("."c)
            Dim cur As Object = row
            For i = 0 To parts.Length - 2
                Dim link = FindProperty(cur, StripBang(parts(i)), If(i = 0, props, Nothing))
                If link Is Nothing Then Return
                cur = Clean(link.GetValue(cur))
                If cur Is Nothing Then Return
            Next
            Dim last = parts(parts.Length - 1)
            Dim pd = FindProperty(cur, StripBang(last), If(parts.Length = 1, props, Nothing))
            If pd Is Nothing OrElse pd.IsReadOnly Then Return
            If last.Contains("!") AndAlso Not last.EndsWith("!") Then
                Dim target As Object = Nothing
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                    If pd.PropertyType.IsInstanceOfType(value) Then
                        target = value
                    Else
                        target = FindByKey(cur, pd.PropertyType, value)
                    End If
                End If
                pd.SetValue(cur, target)
            Else
                pd.SetValue(cur, ConvertTo(value, pd.PropertyType))
            End If
        End Sub

        ''' <summary>The type of a field path over rows described by props (Object when unknown).</summary>
        Public Shared Function GetFieldType(props As PropertyDescriptorCollection, fieldName As String) As Type
            If String.IsNullOrEmpty(fieldName) Then Return GetType(Object)
            If props IsNot Nothing Then
                Dim pd = props.Find(fieldName, False)
                If pd IsNot Nothing Then Return pd.PropertyType
            End If
            Dim parts = fieldName.Split("."c)
            Dim t As Type = Nothing
            Dim pdc = props
            For i = 0 To parts.Length - 1
                Dim part = parts(i)
                Dim keyOf = part.Contains("!") AndAlso Not part.EndsWith("!")
                part = StripBang(part)
                If pdc Is Nothing Then
                    If t Is Nothing Then Return GetType(Object)
                    pdc = TypeDescriptor.GetProperties(t)
                End If
                Dim pd = pdc.Find(part, False)
                If pd Is Nothing Then pd = pdc.Find(part, True)
                If pd Is Nothing Then Return GetType(Object)
                t = pd.PropertyType
                If keyOf Then
                    Dim kp = FindKeyProperty(t)
                    If kp IsNot Nothing Then t = kp.PropertyType
                End If
                pdc = Nothing
            Next
            Return If(t, GetType(Object))
        End Function

        ''' <summary>The key of a persistent object, or the value itself.</summary>
        Public Shared Function GetKey(obj As Object) As Object
            If obj Is Nothing Then Return Nothing
            Dim persistent = TryCast(obj, DevExpress.Xpo.XPBaseObject)
            If persistent IsNot Nothing Then Return persistent.ClassInfo.GetKeyValue(persistent)
            Dim kp = FindKeyProperty(obj.GetType())
            If kp Is Nothing Then Return obj
            Return kp.GetValue(obj, Nothing)
        End Function

        Private Shared ReadOnly _keyProps As New Dictionary(Of Type, PropertyInfo)()

        Private Shared Function FindKeyProperty(t As Type) As PropertyInfo
            SyncLock _keyProps
                Dim found As PropertyInfo = Nothing
                If _keyProps.TryGetValue(t, found) Then Return found
                For Each p In t.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                    For Each a In p.GetCustomAttributes(True)
                        If TypeOf a Is DevExpress.Xpo.KeyAttribute Then found = p : Exit For
                    Next
                    If found IsNot Nothing Then Exit For
                Next
                If found Is Nothing AndAlso Not t.IsPrimitive AndAlso t IsNot GetType(String) Then found = t.GetProperty("Oid")
                _keyProps(t) = found
                Return found
            End SyncLock
        End Function

        Private Shared Function FindByKey(owner As Object, targetType As Type, key As Object) As Object
            Dim persistent = TryCast(owner, DevExpress.Xpo.XPBaseObject)
            If persistent Is Nothing OrElse persistent.Session Is Nothing Then Return Nothing
            Dim kp = FindKeyProperty(targetType)
            Return persistent.Session.GetObjectByKey(targetType, If(kp Is Nothing, key, ConvertTo(key, kp.PropertyType)))
        End Function

        Private Shared Function FindProperty(obj As Object, name As String, props As PropertyDescriptorCollection) As PropertyDescriptor
            Dim pd As PropertyDescriptor = Nothing
            If props IsNot Nothing Then pd = props.Find(name, False)
            If pd Is Nothing Then
                Dim own = TypeDescriptor.GetProperties(obj)
                pd = own.Find(name, False)
                If pd Is Nothing Then pd = own.Find(name, True)
            End If
            Return pd
        End Function

        Private Shared Function StripBang(part As String) As String
            Dim i = part.IndexOf("!"c)
            Return If(i >= 0, part.Substring(0, i), part)
        End Function

        Private Shared Function Clean(v As Object) As Object
            If TypeOf v Is DBNull Then Return Nothing
            Return v
        End Function

        ''' <summary>Converts a value to a field's type (empty text to Nothing, nullable and enum types handled).</summary>
        Public Shared Function ConvertTo(value As Object, t As Type) As Object
            If t Is Nothing OrElse t Is GetType(Object) Then Return value
            Dim underlying = Nullable.GetUnderlyingType(t)
            Dim target = If(underlying, t)
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                If t.IsValueType AndAlso underlying Is Nothing Then Return Activator.CreateInstance(t)
                Return If(t Is GetType(String) OrElse underlying IsNot Nothing OrElse Not t.IsValueType, Nothing, value)
            End If
            If target.IsInstanceOfType(value) Then Return value
            If TypeOf value Is String AndAlso target IsNot GetType(String) AndAlso CStr(value).Trim() = "" Then
                If underlying IsNot Nothing OrElse Not t.IsValueType Then Return Nothing
                Return Activator.CreateInstance(t)
            End If
            If target.IsEnum Then
                If TypeOf value Is String Then Return [Enum].Parse(target, CStr(value), True)
                Return [Enum].ToObject(target, value)
            End If
            Try
                Return Convert.ChangeType(value, target, Globalization.CultureInfo.CurrentCulture)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                Dim conv = TypeDescriptor.GetConverter(target)
                If conv IsNot Nothing AndAlso conv.CanConvertFrom(value.GetType()) Then Return conv.ConvertFrom(value)
                Throw
            End Try
        End Function
    End Class

End Namespace
