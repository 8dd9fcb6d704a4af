Imports DevExpress.XtraGrid.Views.Grid
Public Class XOFab
    Private Sub XOFab_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Re-read on every activation so orders changed while another window had focus show on
        ' return.
        XpCollOfab.Reload()
    End Sub
    Private Sub XOFab_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridFilterReadOnly(GrvOfab, UnitOfWork1)
        GrvOfab.RowHeight = 40

    End Sub
    Private Sub GrvOfab_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GrvOfab.RowClick
        Dim focusedRow As Integer = &H80000002
        If GrvOfab.FocusedRowHandle = focusedRow Then Exit Sub
        ' Only a double click opens the sheet; single clicks do nothing here.
        If e.Clicks = 2 Then
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim Fiche As XOfabFiche = New XOfabFiche(GrvOfab.GetFocusedRowCellValue("of_code").ToString)
            Fiche.Tag = "Ordre fabrication" + GrvOfab.GetFocusedRowCellValue("of_code").ToString
            ' The sheet opens beside this list in the same MDI container.
            Fiche.MdiParent = Me.MdiParent
            Fiche.Show()
            Ralnono.Core.waitForm.CloseWait(Me)
        End If

    End Sub

    Private Sub SplExportExcel_Click(sender As Object, e As EventArgs) Handles SplExportExcel.Click
        Ralnono.skin.GridView.ExportExcel(Me.GrvOfab, "ListeOF.xls")
    End Sub

    Private Sub SplAjouter_Click(sender As Object, e As EventArgs) Handles SplAjouter.Click
    End Sub
End Class
