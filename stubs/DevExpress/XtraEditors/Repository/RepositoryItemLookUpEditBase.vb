' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a lookup: the data source and the fields giving the value and the displayed text.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        Public Event ProcessNewValue As EventHandler(Of DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Public Sub New()
            NullText = "[EditValue is null]"
        End Sub

        <AttributeProvider(GetType(IListSource))>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If TypeOf _dataSource Is IBindingList Then RemoveHandler DirectCast(_dataSource, IBindingList).ListChanged, AddressOf OnListChanged
                _dataSource = value : NotifyChanged()
                If TypeOf value Is IBindingList Then AddHandler DirectCast(value, IBindingList).ListChanged, AddressOf OnListChanged
            End Set
        End Property

        ''' <summary>A change of the list (reload, new criteria) changes the text shown for the value.</summary>
        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            NotifyChanged()
        End Sub

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "") : NotifyChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "") : NotifyChanged()
            End Set
        End Property

        Public Property PopupFilterMode As PopupFilterMode
        Public Property PopupWidth As Integer
        Public Property ThrowExceptionOnInvalidLookUpEditValueType As Boolean
        Public Property AcceptEditorTextAsNewValue As DevExpress.Utils.DefaultBoolean

        ''' <summary>The rows of the data source.</summary>
        Public Function GetRows() As IList
            Return DataSourceReader.GetRows(DataSource)
        End Function

        ''' <summary>The rows in the order the drop-down lists them (data source order).</summary>
        Friend Overridable Function GetListRows() As IEnumerable(Of Object)
            Return GetRows().Cast(Of Object)()
        End Function

        ''' <summary>The row whose ValueMember equals the key (the row itself when no ValueMember is set).</summary>
        Public Overridable Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            If keyValue Is Nothing OrElse TypeOf keyValue Is DBNull Then Return Nothing
            For Each row In GetRows()
                If DataSourceReader.KeysEqual(DataSourceReader.GetValue(row, ValueMember), keyValue) Then Return row
            Next
            Return Nothing
        End Function

        Public Function GetDataSourceRowByDisplayValue(displayValue As Object) As Object
            For Each row In GetRows()
                If DataSourceReader.KeysEqual(DataSourceReader.GetValue(row, DisplayMember), displayValue) Then Return row
            Next
            Return Nothing
        End Function

        ''' <summary>The first row, as the drop-down lists them, whose display text starts with the text, case ignored.</summary>
        Friend Function GetDataSourceRowByDisplayTextStart(text As String) As Object
            For Each row In GetListRows()
                If Convert.ToString(DataSourceReader.GetValue(row, DisplayMember)).StartsWith(text, StringComparison.CurrentCultureIgnoreCase) Then Return row
            Next
            Return Nothing
        End Function

        Public Function GetKeyValueByDisplayText(displayText As String) As Object
            Dim row = GetDataSourceRowByDisplayValue(displayText)
            Return If(row Is Nothing, Nothing, DataSourceReader.GetValue(row, ValueMember))
        End Function

        Public Function GetKeyValueByDisplayValue(displayValue As Object) As Object
            Dim row = GetDataSourceRowByDisplayValue(displayValue)
            Return If(row Is Nothing, Nothing, DataSourceReader.GetValue(row, ValueMember))
        End Function

        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Dim row = GetDataSourceRowByKeyValue(keyValue)
            Return If(row Is Nothing, Nothing, DataSourceReader.GetValue(row, DisplayMember))
        End Function

        Public Function GetDataSourceValue(fieldName As String, rowIndex As Integer) As Object
            Dim rows = GetRows()
            If rowIndex < 0 OrElse rowIndex >= rows.Count Then Return Nothing
            Return DataSourceReader.GetValue(rows(rowIndex), fieldName)
        End Function

        Public Function GetIndexByKeyValue(keyValue As Object) As Integer
            Dim rows = GetRows()
            For i = 0 To rows.Count - 1
                If DataSourceReader.KeysEqual(DataSourceReader.GetValue(rows(i), ValueMember), keyValue) Then Return i
            Next
            Return -1
        End Function

        Public Function GetDataSourceRowByIndex(index As Integer) As Object
            Dim rows = GetRows()
            Return If(index >= 0 AndAlso index < rows.Count, rows(index), Nothing)
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Dim row = GetDataSourceRowByKeyValue(editValue)
            If row Is Nothing Then Return If(DataSource Is Nothing, editValue.ToString(), "")
            Dim v = DataSourceReader.GetValue(row, DisplayMember)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            Return DisplayFormat.GetDisplayText(v)
        End Function

        ''' <summary>
        ''' In this stub, Assign copies only the data source and the display and value member names
        ''' on top of the base copy. It also sets the data source field directly, so no ListChanged
        ''' handler is attached for the copied list. DevExpress's Assign copies the item's other
        ''' lookup settings too.
        ''' </summary>
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src = TryCast(item, RepositoryItemLookUpEditBase)
            If src Is Nothing Then Return
            _dataSource = src._dataSource : _displayMember = src._displayMember : _valueMember = src._valueMember
        End Sub

        Protected Friend Function RaiseProcessNewValue(sender As Object, displayValue As Object) As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs
            Dim e As New DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs(displayValue)
            RaiseEvent ProcessNewValue(sender, e)
            Return e
        End Function
    End Class

End Namespace
