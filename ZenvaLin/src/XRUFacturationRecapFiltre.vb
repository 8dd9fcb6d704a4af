' Lets the user pick a date range and, optionally, a client, then previews a recap report of
' invoices and credit notes in that range. On load, the range defaults to the current month. Each
' click on Valider opens its own XPO session and builds an AND criterion on date, document type
' and optional client. It binds the filtered, code-sorted document headers to the report and shows
' the preview. The form then closes whether or not the report succeeded, with errors only logged.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports System.Collections

Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.ORDER
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpreadsheet.Commands
Imports ZenvaLin.Ralnono.skin

Public Class XRUFacturationRecapFiltre

    ''' <summary>
    ''' Both dates are derived from the current date, so reopening the form always restarts on the
    ''' current month.
    ''' </summary>
    Private Sub XRUFacturationRecapFiltre_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ribbon.InitSkin(RibbonControl1, New DevExpress.Xpo.UnitOfWork)
        DateDeb.EditValue = FonctionsDate.GetFirstDateOfMonth(Date.Now)
        DateFin.EditValue = FonctionsDate.GetLastDateOfMonth(Date.Now)
    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Using Ssession As New DevExpress.Xpo.UnitOfWork
            ' The dates are checked before any criterion is built, so an inverted range never
            ' reaches the query.
            If DateDeb.DateTime > DateFin.DateTime Then
                XtraMessageBox.Show("Les dates sont incohérentes.", "Saisie invalide", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            Dim Lst As ArrayList = New ArrayList()
            Dim GroupCritTypeDoc As InOperator = Nothing
            Dim CritDateStart As BinaryOperator = Nothing
            Dim CritDateEnd As BinaryOperator = Nothing
            Dim CritClient As BinaryOperator = Nothing
            Lst.Add(SuiviProdEnum.TypeDoc.Facture)
            Lst.Add(SuiviProdEnum.TypeDoc.Avoir)
            ' Both bounds are inclusive, so a document dated exactly on the start or end date is
            ' kept.
            CritDateStart = New BinaryOperator("doe_date", DateDeb.EditValue, BinaryOperatorType.GreaterOrEqual)
            CritDateEnd = New BinaryOperator("doe_date", DateFin.EditValue, BinaryOperatorType.LessOrEqual)
            GroupCritTypeDoc = New InOperator("dot_code", Lst)
            ' When no client is chosen, CritClient stays Nothing, and CriteriaOperator.And skips
            ' null operands, leaving only the date and type filters.
            If LkpClient.EditValue IsNot Nothing Then
                CritClient = New BinaryOperator("doe_tiers", LkpClient.EditValue)
            End If
            ' The collection lives on Ssession, which is disposed at End Using, after the preview
            ' dialog has been closed.
            Dim CollDoc As New DevExpress.Xpo.XPCollection(Of DOCENTETE)(Ssession)
            CollDoc.Sorting.Add(New DevExpress.Xpo.SortProperty("doe_code", DevExpress.Xpo.DB.SortingDirection.Ascending))
            CollDoc.Criteria = CriteriaOperator.And(CritDateStart, CritDateEnd, GroupCritTypeDoc, CritClient)

            Dim Xrpt As DevExpress.XtraReports.UI.XtraReport
            Dim CollPiecesEntete As DevExpress.Xpo.XPCollection(Of DOCLIGNE) = New DevExpress.Xpo.XPCollection(Of DOCLIGNE)
            Dim strClauseWhere = ""
            Try
                waitForm.ShowWait(Me, String.Empty)
                Xrpt = New XrptFacturesRecap()
                Xrpt.Parameters("ParamFiltreDate").Value = "Du " + DateDeb.DateTime.ToString("dd/MM/yyyy") + " au " + DateFin.DateTime.ToString("dd/MM/yyyy")
                ' The header object is looked up through UnitOfWork1, not Ssession. Header
                ' parameters are filled only if such a record exists.
                Dim Dos As DOSSIER = Me.UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 0, BinaryOperatorType.GreaterOrEqual))
                If Dos IsNot Nothing Then
                    Ralnono.Core.Imprimer.getParamEntete(UnitOfWork1, Dos, "", Nothing, Xrpt)
                End If
                Xrpt.DataSource = CollDoc
                Xrpt.CreateDocument()
                XtraReportPreviewExtensions.ShowPreviewDialog(Xrpt)
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            Finally
                waitForm.CloseWait(Me)
                Me.Close()
            End Try
        End Using
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' The client search form receives LkpClient and runs modally. The wait form stays up until
    ''' that dialog returns.
    ''' </summary>
    Private Sub Spl_LoupeClient_Click(sender As Object, e As EventArgs) Handles Spl_LoupeClient.Click
        waitForm.ShowWait(Me, String.Empty)
        Dim FrmClient As New XRUClient("", 0, LkpClient)
        FrmClient.StartPosition = FormStartPosition.CenterScreen
        FrmClient.ShowDialog()
        FrmClient.Dispose()
        waitForm.CloseWait(Me)
    End Sub

End Class
