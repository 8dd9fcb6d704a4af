' Shows a dashboard of order lines for a date range, using one of two XML layouts beside the
' executable according to the weight flag of the dossier with code 1. On first show the range is
' set to the current month, the layout loads and RefreshData filters XpVwLigne. ReloadData then
' raises DataLoading, which hands the filtered view to the dashboard's "Lignes" source.
Imports System.IO
Imports ZenvaLin.Ralnono.Core

Public Class XRUAnalyseDashBoard
    ''' <summary>
    ''' Dossier with code 1, read once in the constructor; Nothing if no such record exists.
    ''' </summary>
    Dim m_dossier As ORDER.DOSSIER
    ''' <summary>
    ''' Stays False when the dossier is missing, which selects the layout without weights.
    ''' </summary>
    Dim m_gestionPoid As Boolean

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))

        If Not IsNothing(m_dossier) Then
            m_gestionPoid = m_dossier.dos_gestionPoids
        End If

    End Sub

    Public Sub RefreshData()

        ' The end bound is the day after BarDateEdit2 and is exclusive, so lines delivered at any
        ' time on the last day are kept: an end date of the 31st keeps deliveries before midnight
        ' on the 1st of the next month. Only lines with doe_type 20 pass.
        XpVwLigne.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", BarDateEdit1.EditValue, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual), New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", CDate(BarDateEdit2.EditValue).AddDays(1), DevExpress.Data.Filtering.BinaryOperatorType.Less)),
                                                                             New DevExpress.Data.Filtering.BinaryOperator("doe_type", 20))

        ' Reloading raises DataLoading, which supplies the newly filtered view.
        DashboardViewer1.ReloadData()

    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()

    End Sub

    Private Sub BarBtnDashboardCreator_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnDashboardCreator.ItemClick
        ' Création d'une nouvelle fenetre de visualisation
        Dim frm = New XanalyseDashBoardCreator
        frm.MdiParent = Me.MdiParent
        frm.Show()

    End Sub

    Private Sub BarBtnActualiser_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnActualiser.ItemClick
        RefreshData()

    End Sub

    Private Sub DashboardViewer1_DataLoading1(sender As Object, e As DevExpress.DashboardCommon.DataLoadingEventArgs) Handles DashboardViewer1.DataLoading
        ' Only the source named "Lignes" is served here.
        If e.DataSourceName = "Lignes" Then
            e.Data = XpVwLigne
        End If

    End Sub

    Private Sub XRUAnalyseDashBoard_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Try
            ' Dates are set before the layout loads so that RefreshData filters on the current
            ' month.
            BarDateEdit1.EditValue = DateSerial(Year(Date.Now), Month(Date.Now), 1)
            BarDateEdit2.EditValue = Ralnono.Core.FonctionsDate.GetLastDateOfMonth(Now())

            If m_gestionPoid Then
                Dim ficXRU As String = My.Application.Info.DirectoryPath & "\" & "Analyse_Par_Jour.xml"
                ' When the file is missing, no layout is loaded and no data is fetched; only a
                ' message is shown.
                If File.Exists(My.Application.Info.DirectoryPath & "\" & "Analyse_Par_Jour.xml") Then
                    DashboardViewer1.LoadDashboard(My.Application.Info.DirectoryPath & "\" & "Analyse_Par_Jour.xml")

                    RefreshData()
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier excel " & ficXRU & " est inexistant", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                Dim ficXRU As String = My.Application.Info.DirectoryPath & "\" & "Analyse_Par_Jour_sansPoid.xml"
                If File.Exists(My.Application.Info.DirectoryPath & "\" & "Analyse_Par_Jour_sansPoid.xml") Then
                    DashboardViewer1.LoadDashboard(My.Application.Info.DirectoryPath & "\" & "Analyse_Par_Jour_sansPoid.xml")

                    RefreshData()
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier excel " & ficXRU & " est inexistant", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If

        Catch ex As Exception
            ' Failures are logged, not shown, and the form stays open.
            Messaging.LogMsg(ex)

        End Try

    End Sub
End Class
