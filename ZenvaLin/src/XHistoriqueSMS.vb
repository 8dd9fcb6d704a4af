''' <summary>
''' Lists sent SMS headers in GrvEnteteSMS and, through XpCollLigneSMS, the lines of the focused
''' header in GrvLigneSMS. Focusing a header refilters the lines, and export writes the shown lines
''' to an .xls file named after that header.
''' </summary>
Public Class XHistoriqueSMS

    Private Sub XHistoriqueSMS_Load(sender As Object, e As EventArgs) Handles Me.Load

        Ralnono.skin.GridView.GridFilterReadOnly(GrvLigneSMS, UnitOfWork1)
        Ralnono.skin.GridView.GridFilterReadOnly(GrvEnteteSMS, UnitOfWork1)
    End Sub


    Private Sub Spl_Quitter_Click(sender As Object, e As EventArgs) Handles Spl_Quitter.Click
        Me.Close()
    End Sub

    Private Sub GrvEnteteSMS_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GrvEnteteSMS.FocusedRowChanged

        ' A negative handle means no data row is focused, so the line filter keeps its last
        ' criteria.
        If GrvEnteteSMS.FocusedRowHandle >= 0 Then
            Dim smse_id As String
            smse_id = GrvEnteteSMS.GetFocusedRowCellValue("smse_id").ToString
            XpCollLigneSMS.Criteria = New DevExpress.Data.Filtering.BinaryOperator("smse_id!Key", smse_id)
        End If
    End Sub

    Private Sub Spl_Export_Click(sender As Object, e As EventArgs) Handles Spl_Export.Click

        ' Without a focused header there is no name for the file, so nothing is exported.
        If GrvEnteteSMS.FocusedRowHandle < 0 Then Exit Sub
        Dim smse_nomSMS As String = GrvEnteteSMS.GetFocusedRowCellValue("smse_nomSMS").ToString
        Ralnono.Core.ExportExcel.exporterGrid(UnitOfWork1, GrdCtlLigneSMS, "HistoriqueSMSenvoyés_" & smse_nomSMS & ".xls")

    End Sub
End Class
