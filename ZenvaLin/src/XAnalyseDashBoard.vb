' Shows a dashboard of order lines for a chosen delivery-date range. The constructor reads the
' DOSSIER whose dos_code is 1 and keeps its dos_gestionPoids flag. Load uses that flag to choose
' one of two XML layouts in the application folder, then filters the data. RefreshData filters
' XpVwLigne by the date range and doe_type 20, then reloads the viewer. The DataLoading handler
' hands XpVwLigne to the layout's "Lignes" source.
Imports DevExpress.DashboardWin
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.DashboardCommon
Imports DevExpress.Data.Filtering

Public Class XAnalyseDashBoard
    Private m_dossier As ZenvaLin.ORDER.DOSSIER
    ''' <summary>
    ''' Stays False when no DOSSIER with dos_code 1 exists, so the layout without weights is loaded.
    ''' </summary>
    Private m_gestionPoid As Boolean
    Public Sub New()
        InitializeComponent()
        m_dossier = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
        If Not IsNothing(m_dossier) Then
            m_gestionPoid = m_dossier.dos_gestionPoids
        End If
    End Sub

    Private Sub XAnalyseDashBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default range covers the current month, from its first day to the date
        ' GetLastDateOfMonth returns.
        Me.DateEdit1.EditValue = DateSerial(Year(Date.Now()), Month(Date.Now()), 1)
        Me.DateEdit2.EditValue = Ralnono.Core.FonctionsDate.GetLastDateOfMonth(Now)
        If m_gestionPoid Then
            Dim dashBoard As String = My.Application.Info.DirectoryPath & "\Analyse_Par_Jour.xml"
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\Analyse_Par_Jour.xml") Then
                DashboardViewer1.LoadDashboard(My.Application.Info.DirectoryPath + "\Analyse_Par_Jour.xml")
                RefreshData()
            Else
                XtraMessageBox.Show("Le fichier excel " + dashBoard + " est inexistant", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Dim dashBoard As String = My.Application.Info.DirectoryPath & "\Analyse_Par_Jour_sansPoid.xml"
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\Analyse_Par_Jour_sansPoid.xml") Then
                DashboardViewer1.LoadDashboard(My.Application.Info.DirectoryPath + "\Analyse_Par_Jour_sansPoid.xml")
                RefreshData()
            Else
                XtraMessageBox.Show("Le fichier excel " + dashBoard + " est inexistant", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' ReloadData makes the viewer fetch its data again through DataLoading, so the new Criteria
    ''' take effect.
    ''' </summary>
    Public Sub RefreshData()

        ' The upper bound is the day after DateEdit2, tested with Less, so every time on the end
        ' date counts. With an end date of the 31st, 23:59 on the 31st is kept and 00:00 on the
        ' 1st is not.
        Dim CritereDate As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.And(
            New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", Me.DateEdit1.EditValue, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual),
            New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", Me.DateEdit2.DateTime.AddDays(1), DevExpress.Data.Filtering.BinaryOperatorType.Less))

        Dim CritereCommande As BinaryOperator = New DevExpress.Data.Filtering.BinaryOperator("doe_type", 20)
        Me.XpVwLigne.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(CritereDate, CritereCommande)
        Me.DashboardViewer1.ReloadData()

    End Sub

    Private Sub SplActualiser_Click(sender As Object, e As EventArgs) Handles SplActualiser.Click
        RefreshData()
    End Sub

    Private Sub DashboardViewer1_DataLoading1(sender As Object, e As DataLoadingEventArgs) Handles DashboardViewer1.DataLoading
        ' Only the source named Lignes is supplied here.
        If e.DataSourceName = "Lignes" Then
            e.Data = XpVwLigne
        End If
    End Sub

    Private Sub Spl_DashboardCreator_Click(sender As Object, e As EventArgs) Handles Spl_DashboardCreator.Click
        Dim DashboardDesigner = New XanalyseDashBoardCreator
        ' The designer gets this form's MDI parent, so it opens in the same MDI container.
        DashboardDesigner.MdiParent = Me.MdiParent
        DashboardDesigner.Show()
    End Sub
End Class
