' Drives an order-line analysis pivot grid. The constructor reads display settings from the
' dossier with code 1. Load sets a default date range for the current month, then applies those
' settings to the grid and the site filter. Actualiser rebuilds the collection's criteria from the
' filter controls. It runs on load, on the refresh button and on Enter in the article box.
Imports ZenvaLin.Ralnono.Core


Public Class XAnalyseCommandes
    Private m_gestionPoid As Boolean
    Private m_dossier As ORDER.DOSSIER
    Private m_afficheSite As Boolean
    Private m_NbreDecimal As Integer = 0
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
        If Not IsNothing(m_dossier) Then
            m_gestionPoid = m_dossier.dos_gestionPoids
            m_afficheSite = m_dossier.soc_afficheSite
            m_NbreDecimal = m_dossier.soc_nbreDecimal
        End If

    End Sub

    Private Sub XAnalyseCommandes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.PivotGrid.InitGrid(PivotGridLignes, UnitOfWork1)

        ' The default range runs from the 1st of the month at 08:00 to the last day at 23:59.
        ' Because neither hour is 0, the first refresh also applies the time-of-day filter.
        DateEdit1.EditValue = FonctionsDate.GetFirstDateOfMonth(Now.Date).AddHours(8)
        DateEdit2.EditValue = (FonctionsDate.GetLastDateOfMonth(Now.Date).AddHours(23)).AddMinutes(59)

        Actualiser()

        'gestion de la champs poid en fonction du parametrage
        If (m_gestionPoid) Then
            fielddolqtepoids.Visible = True
        Else
            fielddolqtepoids.Visible = False
        End If

        ' For example, with m_NbreDecimal = 2 the pattern becomes "{0:n2}", so 1234.5 shows as
        ' 1,234.50. Cells, totals and total values share the same pattern.
        fielddolquantite.CellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
        fielddolquantite.TotalCellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
        fielddolquantite.TotalValueFormat.FormatString = "{0:n" & m_NbreDecimal & "}"

        'affiche ou masque le site spécifique
        If (m_afficheSite) Then
            LabelSite.Visible = True
            LkpSite.Visible = True
        Else
            LabelSite.Visible = False
            LkpSite.Visible = False
        End If

    End Sub

    Sub Actualiser()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim critpm, critperiode, critsite, critheure, critclient As DevExpress.Data.Filtering.CriteriaOperator
            'gestion des period
            critperiode = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", DateEdit1.DateTime.Date, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual), New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", DateEdit2.DateTime.Date, DevExpress.Data.Filtering.BinaryOperatorType.LessOrEqual))
            critheure = Nothing
            critsite = Nothing
            critclient = Nothing

            'gestion des heures
            If DateEdit1.DateTime.TimeOfDay.Hours = 0 And DateEdit2.DateTime.TimeOfDay.Hours = 0 Then
                critheure = Nothing
            Else
                Dim heuremin As DateTime
                Dim heuremax As DateTime
                ' Seconds are dropped, so 23:59 matches up to 23:59:00. Bounds are compared as
                ' TimeOfDay ticks; 08:00 is 288,000,000,000 ticks.
                heuremin = DateSerial(2000, 1, 1).AddHours(DateEdit1.DateTime.TimeOfDay.Hours).AddMinutes(DateEdit1.DateTime.TimeOfDay.Minutes)
                heuremax = DateSerial(2000, 1, 1).AddHours(DateEdit2.DateTime.TimeOfDay.Hours).AddMinutes(DateEdit2.DateTime.TimeOfDay.Minutes)
                ' Both bounds must match, because the two conditions are joined with
                ' And. Only the time of day is compared, as the stored time lies on the
                ' delivery day.
                Dim heureliv As New DevExpress.Data.Filtering.FunctionOperator(DevExpress.Data.Filtering.FunctionOperatorType.GetTimeOfDay, New DevExpress.Data.Filtering.OperandProperty("doe_code.doe_heurelivraison"))
                critheure = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator(heureliv, New DevExpress.Data.Filtering.OperandValue(heuremin.TimeOfDay.Ticks), DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual), New DevExpress.Data.Filtering.BinaryOperator(heureliv, New DevExpress.Data.Filtering.OperandValue(heuremax.TimeOfDay.Ticks), DevExpress.Data.Filtering.BinaryOperatorType.LessOrEqual))
            End If

            'critere client
            If Not IsNothing(LkpClient.EditValue) Then
                critclient = New DevExpress.Data.Filtering.BinaryOperator("cli_code", LkpClient.EditValue)
            End If

            'critere multisites
            If Not IsNothing(LkpSite.EditValue) Then
                critsite = New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_site.sit_code", LkpSite.EditValue)
            End If

            ' A chosen subfamily takes priority over the family, since it already lies within that
            ' family.
            If Not String.IsNullOrEmpty(CStr(LkpSsFam.EditValue)) Then
                critpm = DevExpress.Data.Filtering.CriteriaOperator.And(critperiode, New DevExpress.Data.Filtering.BinaryOperator("art_code.sfm_code.sfm_code", LkpSsFam.EditValue), critsite, critheure, critclient)
            ElseIf Not String.IsNullOrEmpty(CStr(LkpFamille.EditValue)) Then
                critpm = DevExpress.Data.Filtering.CriteriaOperator.And(critperiode, New DevExpress.Data.Filtering.BinaryOperator("art_code.fam_code.fam_code", LkpFamille.EditValue), critsite, critheure, critclient)
            Else
                ' This branch leaves out critheure, but the time filter is still added to every
                ' branch in the final criteria below.
                critpm = DevExpress.Data.Filtering.CriteriaOperator.And(critperiode, critsite, critclient)
            End If

            ' gestion du critere de recherche sur le produit
            If Not String.IsNullOrEmpty(TxtArticle.Text) Then
                ' The % on both sides makes this a contains match anywhere in the line
                ' designation.
                critpm = DevExpress.Data.Filtering.CriteriaOperator.And(critpm, New DevExpress.Data.Filtering.BinaryOperator("dol_designation", "%" & TxtArticle.Text & "%", DevExpress.Data.Filtering.BinaryOperatorType.Like))
            End If

            ' Setting Criteria is what reloads the pivot data. Lines are always limited to the
            ' DocCommandeRec document type.
            XpCollLignes.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(critpm, New DevExpress.Data.Filtering.BinaryOperator("doe_type", ORDER.DOCUMENT.DocumentType.DocCommandeRec), critheure)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub SplActualiser_Click(sender As Object, e As EventArgs) Handles SplActualiser.Click
        Actualiser()
    End Sub

    Private Sub SplQuitter_Click(sender As Object, e As EventArgs) Handles SplQuitter.Click
        Me.Close()
    End Sub

    Private Sub SplExportExcel_Click(sender As Object, e As EventArgs) Handles SplExportExcel.Click
        ExportExcel.exporterPivotGrid(UnitOfWork1, PivotGridLignes, "AnalyseCommandes.xlsx")
    End Sub

    Private Sub LkpFamille_EditValueChanged(sender As Object, e As EventArgs) Handles LkpFamille.EditValueChanged
        ' Only subfamilies of the chosen family stay in the list.
        XpCollSousFam.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_code", LkpFamille.EditValue)
        ' Clearing the subfamily stops an old subfamily from one family overriding the new family
        ' filter in Actualiser.
        LkpSsFam.EditValue = Nothing
    End Sub

    Private Sub TxtArticle_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtArticle.KeyUp
        ' Other keys do nothing, so the grid does not reload on each typed character.
        If e.KeyCode = Keys.Enter Then
            Actualiser()
        End If
    End Sub
End Class
