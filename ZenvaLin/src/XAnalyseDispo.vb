' Shows per-article figures for a delivery-date window: loading sets the window and number formats
' from the dossier, and Actualiser passes a delivery-date filter to ModTraitement.MajArticleDispo,
' then reloads the article collection shown in the grid.
Imports ZenvaLin.Ralnono.Core.FonctionsDate
Imports ZenvaLin.Ralnono.skin
Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraReports.UI

Public Class XAnalyseDispo
    Private Sub XAnalyseDispo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridView.GridFilterReadOnly(Me.GrvArticle, UnitOfWork1)

        ' A dossier with dos_code 1 must exist, because its fields are read next without a null
        ' check.
        Dim ObjDoss As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))

        ' Continuous stock gets a 2000–2050 window; otherwise the window is the current month.
        If ObjDoss.soc_stockContinue = True Then
            DateEdit1.EditValue = DateSerial(2000, 1, 1)
            DateEdit2.EditValue = DateSerial(2050, 12, 31)
        Else
            DateEdit1.EditValue = GetFirstDateOfMonth(Now.Date)
            DateEdit2.EditValue = GetLastDateOfMonth(Now.Date)
        End If

        ' With soc_nbreDecimal = 2 the format becomes "{0:n2}", so 1234.5 shows two decimals.
        colart_quantiteAppro.DisplayFormat.FormatString = "{0:n" & ObjDoss.soc_nbreDecimal & "}"
        colart_quantiteDispo.DisplayFormat.FormatString = "{0:n" & ObjDoss.soc_nbreDecimal & "}"
        colart_quantiteVente.DisplayFormat.FormatString = "{0:n" & ObjDoss.soc_nbreDecimal & "}"

        Actualiser()
    End Sub

    Private Sub SplActualiser_Click(sender As Object, e As EventArgs) Handles SplActualiser.Click
        Actualiser()
    End Sub
    Public Sub Actualiser()
        Dim m_Cri As CriteriaOperator
        ' Both bounds are inclusive.
        m_Cri = CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", DateEdit1.EditValue, BinaryOperatorType.GreaterOrEqual),
                                     New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", DateEdit2.EditValue, BinaryOperatorType.LessOrEqual))

        ModTraitement.MajArticleDispo(UnitOfWork1, m_Cri, String.Empty)

        ' Reload runs after MajArticleDispo so the grid re-reads the data once that call has
        ' finished.
        XpCollArticle.Reload()

    End Sub

    Private Sub SplQuitter_Click(sender As Object, e As EventArgs) Handles SplQuitter.Click
        Me.Close()
    End Sub

    Private Sub SplExportExcel_Click(sender As Object, e As EventArgs) Handles SplExportExcel.Click
        Ralnono.Core.ExportExcel.exporterGrid(UnitOfWork1, GrdCtlArticle, "DispoArticles.xls")
    End Sub
End Class
