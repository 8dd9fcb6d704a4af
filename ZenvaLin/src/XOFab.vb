' Shows manufacturing orders in a read-only filtered grid bound to XpCollOfab, reloaded each time
' the form is activated. Double-clicking a row, or adding a new order, opens that order's sheet as
' a child of the same MDI parent; the sheet receives only the order code. Adding and deleting both
' go through UnitOfWork1 and are committed at once.
Imports DevExpress.XtraGrid.Views.Grid
Public Class XOFab
    ''' <summary>
    ''' Re-reads the list on every activation, so changes made while other windows had focus appear
    ''' here.
    ''' </summary>
    Private Sub XOFab_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        XpCollOfab.Reload()
    End Sub
    Private Sub XOFab_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridFilterReadOnly(GrvOfab, UnitOfWork1)
        GrvOfab.RowHeight = 40

    End Sub
    Private Sub GrvOfab_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GrvOfab.RowClick
        ' The auto-filter row holds no order, so clicks on it are ignored.
        If GrvOfab.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Exit Sub
        If e.Clicks = 2 Then
            ' The wait form covers the construction of the sheet and is closed once it is shown.
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim Fiche As XOfabFiche = New XOfabFiche(GrvOfab.GetFocusedRowCellValue("of_code").ToString)
            Fiche.Tag = "Ordre fabrication" + GrvOfab.GetFocusedRowCellValue("of_code").ToString
            Fiche.MdiParent = Me.MdiParent
            Fiche.Show()
            Ralnono.Core.waitForm.CloseWait(Me)
        End If

    End Sub

    Private Sub SplExportExcel_Click(sender As Object, e As EventArgs) Handles SplExportExcel.Click
        Ralnono.skin.GridView.ExportExcel(Me.GrvOfab, "ListeOF.xls")
    End Sub

    Private Sub SplAjouter_Click(sender As Object, e As EventArgs) Handles SplAjouter.Click
        ' The new order takes the number after the highest OF code (OF000001 first), then opens in its sheet.
        Dim xpColl As New DevExpress.Xpo.XPCollection(Of ORDER.OFAB)(UnitOfWork1, New DevExpress.Data.Filtering.BinaryOperator("of_code", "OF%", DevExpress.Data.Filtering.BinaryOperatorType.Like))
        xpColl.Sorting.Add(New DevExpress.Xpo.SortProperty("of_code", DevExpress.Xpo.DB.SortingDirection.Descending))
        Dim mOf As New ORDER.OFAB(UnitOfWork1)
        ' The descending text sort gives the numeric maximum only while every code has six digits:
        ' for OF000123, Substring(2) gives 123, plus one formats as OF000124.
        mOf.of_code = If(xpColl.Count = 0, "OF000001", Format(CDbl(xpColl(0).of_code.Substring(2)) + 1, "OF000000"))
        mOf.of_dateLancement = Now.Date
        ' The commit happens before the sheet opens, since the sheet is given only the code.
        UnitOfWork1.CommitChanges()
        Dim Fiche As XOfabFiche = New XOfabFiche(mOf.of_code)
        Fiche.Tag = "Ordre fabrication" + mOf.of_code
        Fiche.MdiParent = Me.MdiParent
        Fiche.Show()
    End Sub

    Private Sub SplRemove_Click(sender As Object, e As EventArgs) Handles SplRemove.Click
        ' If no order matches the focused code, FindObject returns Nothing and nothing happens.
        Dim mOf As ORDER.OFAB = UnitOfWork1.FindObject(Of ORDER.OFAB)(New DevExpress.Data.Filtering.BinaryOperator("of_code", GrvOfab.GetFocusedRowCellValue("of_code")))
        If Not IsNothing(mOf) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer l'ordre de fabrication " & mOf.of_code & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Its weekly load and its lines go with it.
                UnitOfWork1.Delete(mOf.OFAB_LIGNE_CHARGEs)
                UnitOfWork1.Delete(mOf.OFAB_LIGNEs)
                mOf.Delete()
                UnitOfWork1.CommitChanges()
                ' The reload drops the deleted row from the grid.
                XpCollOfab.Reload()
            End If
        End If
    End Sub
End Class
