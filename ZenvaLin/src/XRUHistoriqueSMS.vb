' Shows SMS history as two read-only grids, message headers above their lines. Moving the focus in
' the header grid refilters the line collection to that header. The export button writes the line
' grid to an Excel file named after the focused header.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class XRUHistoriqueSMS
    Private Sub XRUHistoriqueSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridNoFilterReadonly(GrvLigneSMS, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilterReadonly(GrvEnteteSMS, UnitOfWork1)
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

    End Sub

    Private Sub GrvEnteteSMS_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GrvEnteteSMS.FocusedRowChanged
        ' Negative handles mean no data row is focused, so the previous line filter stays in
        ' place.
        If GrvEnteteSMS.FocusedRowHandle >= 0 Then
            Dim smse_id As String = GrvEnteteSMS.GetFocusedRowCellValue("smse_id").ToString
            ' The "!Key" suffix matches lines whose referenced header has this key.
            XpCollLigneSMS.Criteria = (New BinaryOperator("smse_id!Key", smse_id))
        End If

    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExport.ItemClick

        ' Convert.ToString is used so that a missing name does not throw.
        Dim smseNom As String = Convert.ToString(GrvEnteteSMS.GetFocusedRowCellValue("smse_nomSMS"))
        Ralnono.Core.ExportExcel.exporterGrid(UnitOfWork1, GrdCtlLigneSMS, "HistoriqueSMSenvoyés_" & smseNom & ".xls")
    End Sub
End Class
