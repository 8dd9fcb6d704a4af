' Form for editing records of one operation: choosing an operation in LkpOperation shows the grid
' and filters XpCollBareme on ope_code, new rows get that code, and each updated row is committed
' through UnitOfWork1.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Public Class XBareme1


    Private Sub XBareme1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ZenvaLin.Ralnono.skin.GridView.GridNoFilter(Me.GridView1, UnitOfWork1)
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GridView1.RowUpdated
        ' Commits after every row edit, so changes are saved without a separate save step.
        UnitOfWork1.CommitChanges()
    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' New rows get the selected operation code so they fall inside the collection's ope_code
        ' filter.
        GridView1.SetRowCellValue(e.RowHandle, "ope_code", LkpOperation.EditValue)
    End Sub

    Private Sub LkpOperation_Properties_EditValueChanged(sender As Object, e As EventArgs) Handles LkpOperation.Properties.EditValueChanged
        GridControl1.Visible = True
        MajBareme(CStr(LkpOperation.EditValue))
    End Sub

    Public Sub MajBareme(codeOperation As String)
        XpCollBareme.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ope_code", codeOperation)
    End Sub
End Class
