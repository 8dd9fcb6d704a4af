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
            ' When Columns is empty, this stub lists only the DisplayMember field, while a
            ' DevExpress lookup shows a column for each field of the data source.
            If cols.Count = 0 Then cols.Add(New LookUpColumnInfo(p.DisplayMember, p.DisplayMember))
            Dim f As New PopupListForm(Me, cols.Select(Function(c) c.Caption).ToArray(), p.ShowHeader)
            For Each r In p.GetListRows()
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
    End Class

End Namespace
