' Stands in for the DevExpress type DevExpress.XtraEditors.GridLookUpEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A lookup whose drop-down lists the data source rows in its view's visible columns.</summary>
    Public Class GridLookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemGridLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreatePopupForm() As PopupBaseForm
            Dim p = Properties
            Dim fields As New List(Of String)()
            Dim captions As New List(Of String)()
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In p.View.Columns
                If c.Visible OrElse c.VisibleIndex >= 0 Then
                    fields.Add(c.FieldName)
                    captions.Add(If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption))
                End If
            Next
            If fields.Count = 0 Then
                fields.Add(p.DisplayMember) : captions.Add(p.DisplayMember)
            End If
            Dim f As New PopupListForm(Me, captions.ToArray(), True)
            For Each r In p.GetRows()
                Dim key = DataSourceReader.GetValue(r, p.ValueMember)
                Dim texts = fields.Select(Function(fn)
                                              Dim v = DataSourceReader.GetValue(r, fn)
                                              Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", v.ToString())
                                          End Function).ToArray()
                f.AddRow(key, texts, DataSourceReader.KeysEqual(key, EditValue))
            Next
            ' The drop-down is a plain list always sized for 12 rows, unlike DevExpress, whose
            ' popup hosts the full grid view and takes its size from PopupFormSize.
            f.FitRows(12)
            Return f
        End Function
    End Class

End Namespace
