' Stands in for the DevExpress type DevExpress.XtraEditors.LookUpEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A lookup whose drop-down lists the data source rows in the configured columns.</summary>
    Public Class LookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreatePopupForm() As PopupBaseForm
            Dim p = Properties
            Dim cols As New List(Of LookUpColumnInfo)()
            For Each c In p.Columns
                If c.Visible Then cols.Add(c)
            Next
            If cols.Count = 0 Then cols.Add(New LookUpColumnInfo(p.DisplayMember, p.DisplayMember))
            Dim f As New PopupListForm(Me, cols.Select(Function(c) c.Caption).ToArray(), p.ShowHeader)
            Dim rows = p.GetRows()
            Dim sortCol = cols.FirstOrDefault(Function(c) c.SortOrder <> DevExpress.Data.ColumnSortOrder.None)
            Dim ordered As IEnumerable(Of Object) = rows.Cast(Of Object)()
            If sortCol IsNot Nothing Then
                Dim key As Func(Of Object, Object) = Function(r) DataSourceReader.GetValue(r, sortCol.FieldName)
                ordered = If(sortCol.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, ordered.OrderByDescending(key, New ValueComparer()), ordered.OrderBy(key, New ValueComparer()))
            End If
            For Each r In ordered
                Dim key = DataSourceReader.GetValue(r, p.ValueMember)
                Dim texts = cols.Select(Function(c) FormatCell(DataSourceReader.GetValue(r, c.FieldName), c)).ToArray()
                f.AddRow(key, texts, DataSourceReader.KeysEqual(key, EditValue))
            Next
            f.FitRows(p.DropDownRows)
            Return f
        End Function

        Private Shared Function FormatCell(v As Object, c As LookUpColumnInfo) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(c.FormatString) Then
                Dim f = TryCast(v, IFormattable)
                If f IsNot Nothing Then
                    Try
                        Return If(c.FormatString.Contains("{"), String.Format(c.FormatString, v), f.ToString(c.FormatString, Nothing))
                    Catch ex As FormatException
                    End Try
                End If
            End If
            Return v.ToString()
        End Function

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
