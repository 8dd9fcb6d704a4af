' A form that analyses order lines in a pivot grid, filtered by delivery period, client, site,
' lab, family or subfamily, and designation text. The constructor reads the record whose dos_code
' is 1 and keeps its settings for weight, site, lab, decimal count and margin options. Load uses
' those settings to show or hide fields and set number formats, then applies the default grid
' settings. Actualiser rebuilds the criteria on XpCollLignes from the ribbon editors.
' SetComparatif adds a snapshot restriction to later refreshes, so it should be called before the
' form loads.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPivotGrid
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.skin

Public Class XRUAnalyseCommandes

    ''' <summary>
    ''' Settings copied from the record whose dos_code is 1. They stay False when no such record
    ''' exists, which hides the weight, site and lab fields and their filters.
    ''' </summary>
    Private m_gestionPoid As Boolean
    Private m_dossier As ORDER.DOSSIER
    Private m_afficheSite As Boolean
    Private m_afficheLabo As Boolean

    ''' <summary>
    ''' Number of decimals used to build the "{0:nN}" quantity formats. It stays 0 when no record is
    ''' found.
    ''' </summary>
    Private m_NbreDecimal As Integer = 0

    ''' <summary>
    ''' Created in the constructor from the unit of work, the form, the ribbon submenu, the grid and
    ''' the image collection. Its defaults are applied at the very end of Load.
    ''' </summary>
    Private objParametreur As parametreurPivotGrille

    ''' <summary>
    ''' Set only by SetComparatif. When m_isHisto is True, Actualiser keeps only lines linked to
    ''' this snapshot's hie_code.
    ''' </summary>
    Private m_objHisto As HISTO_COMMANDE_ENTETE
    Private m_isHisto As Boolean = False

    Public Sub New()
        InitializeComponent()

        ' Looks up a single fixed record with code 1. Every later option check depends on this
        ' lookup succeeding.
        m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
        If Not IsNothing(m_dossier) Then
            m_gestionPoid = m_dossier.dos_gestionPoids
            m_afficheSite = m_dossier.soc_afficheSite
            m_NbreDecimal = m_dossier.soc_nbreDecimal
            m_afficheLabo = m_dossier.soc_optionLabo
        End If

        objParametreur = New parametreurPivotGrille(UnitOfWork1, Me, BarSubParam, PivotGridLignes, SvgImageCollection1)
    End Sub


    Private Sub XRUAnalyseCommandes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        InitGrid(PivotGridLignes, UnitOfWork1)
        InitSkin(RibbonControl1, UnitOfWork1)

        PivotGridLignes.OptionsView.ShowRowGrandTotals = True

        ' The default period runs from the first day of the month at 06:00 to the last day at
        ' 23:59. For March this gives 1 Mar 06:00 to 31 Mar 23:59. Because these hours are not 0,
        ' Actualiser also adds the delivery-time filter.
        BarDateEdit1.EditValue = FonctionsDate.GetFirstDateOfMonth(Now.Date).AddHours(6)
        BarDateEdit2.EditValue = FonctionsDate.GetLastDateOfMonth(Now.Date).AddHours(23).AddMinutes(59)

        ' Runs before the field visibility and formats are set below. Only the collection criteria
        ' are set here.
        Actualiser()

        If m_gestionPoid Then
            fielddolqtepoids.Visible = True
        Else
            fielddolqtepoids.Visible = False
        End If
        ' For example, with m_NbreDecimal = 2 the format becomes "{0:n2}". The cell, total and
        ' grand-total formats are all set so every level shows the same precision.
        fielddolquantite.CellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
        fielddolquantite.TotalCellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
        fielddolquantite.TotalValueFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
        fielddolquantite.GrandTotalCellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"

        If m_afficheSite Then
            BarLkpSite.Visibility = BarItemVisibility.Always
            fielddoecodedoesitesitlibelle.Visible = True
        Else
            BarLkpSite.Visibility = BarItemVisibility.Never
            fielddoecodedoesitesitlibelle.Visible = False
        End If

        If m_afficheLabo Then
            BarLkpLabo.Visibility = BarItemVisibility.Always
            fieldartcodelabcodelablibelle.Visible = True
        Else
            BarLkpLabo.Visibility = BarItemVisibility.Never
            fieldartcodelabcodelablibelle.Visible = False
        End If

        ' Portion fields are shown only when a record exists and has margin calculation turned on.
        If Not IsNothing(m_dossier) AndAlso m_dossier.soc_activeCalculMarge Then

            fielddolqtePortion.CellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
            fielddolqtePortion.TotalCellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
            fielddolqtePortion.TotalValueFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
            fielddolqtePortion.GrandTotalCellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
            fielddolqtePortion.Visible = True

            fielddolparCbPortion.CellFormat.FormatString = "{0:n" & m_NbreDecimal & "}"
            fielddolparCbPortion.Visible = True
        Else
            fielddolqtePortion.Visible = False
            fielddolparCbPortion.Visible = False
        End If

        ' Called last, so it runs after every visibility and format choice made above.
        objParametreur.appliquerParamDefaut()
    End Sub

    ''' <summary>
    ''' Marks the form as a comparison and adds the snapshot date to the title. Each call appends to
    ''' the title again. The restriction only affects Actualiser calls made after this one.
    ''' </summary>
    Function SetComparatif(objHisto As HISTO_COMMANDE_ENTETE)
        m_isHisto = True
        m_objHisto = objHisto
        Me.Text = Me.Text & " - Comparatif en date du " & m_objHisto.hie_date.ToLongDateString
    End Function

    Sub Actualiser()
        Try

            Me.Cursor = Cursors.WaitCursor

            Dim myCriteria As DevExpress.Data.Filtering.CriteriaOperator
            Dim CriteriaOperatorDateLiv As DevExpress.Data.Filtering.CriteriaOperator

            ' Compares only the date part of doe_datelivraison, so both the first and the last day
            ' are included whatever times the editors hold.
            CriteriaOperatorDateLiv = DevExpress.Data.Filtering.CriteriaOperator.And(
                New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", CDate(BarDateEdit1.EditValue).Date, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual),
                New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", CDate(BarDateEdit2.EditValue).Date, DevExpress.Data.Filtering.BinaryOperatorType.LessOrEqual))

            Dim CriteriaOperatorCodeClient As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim CriteriaOperatorCodeCodeSite As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim CriteriaOperatorCodeCodeLabo As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim CriteriaOperatorDateLivSeule As DevExpress.Data.Filtering.CriteriaOperator = Nothing

            ' Only the hour is checked, so a value of 00:30 counts as midnight. When both hours
            ' are 0, no time-of-day filter is built.
            If CDate(BarDateEdit1.EditValue).TimeOfDay.Hours = 0 And CDate(BarDateEdit2.EditValue).TimeOfDay.Hours = 0 Then
                CriteriaOperatorDateLivSeule = Nothing
            Else
                Dim m_dt1 As Date
                Dim m_dt2 As Date
                Dim m_dt As Date = System.DateTime.MinValue

                If CDate(BarDateEdit1.EditValue).TimeOfDay.Hours = 0 And CDate(BarDateEdit2.EditValue).TimeOfDay.Hours = 0 Then
                    CriteriaOperatorDateLivSeule = Nothing
                Else
                    ' Rebuilds each bound from its year, month, day, hour and minute, which drops
                    ' the seconds. For example, 31 Mar 23:59:30 becomes 31 Mar 23:59.
                    m_dt = DateSerial(CDate(BarDateEdit1.EditValue).Year, CDate(BarDateEdit1.EditValue).Month, CDate(BarDateEdit1.EditValue).Day)
                    m_dt1 = m_dt.AddHours(CDate(BarDateEdit1.EditValue).Hour)
                    m_dt1 = m_dt1.AddMinutes(CDate(BarDateEdit1.EditValue).Minute)
                    m_dt = DateSerial(CDate(BarDateEdit2.EditValue).Year, CDate(BarDateEdit2.EditValue).Month, CDate(BarDateEdit2.EditValue).Day)
                    m_dt2 = m_dt.AddHours(CDate(BarDateEdit2.EditValue).Hour)
                    m_dt2 = m_dt2.AddMinutes(CDate(BarDateEdit2.EditValue).Minute)
                    CriteriaOperatorDateLivSeule = DevExpress.Data.Filtering.CriteriaOperator.And(
                        New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_heurelivraison", m_dt1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual),
                        New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_heurelivraison", m_dt2, DevExpress.Data.Filtering.BinaryOperatorType.LessOrEqual))
                End If
            End If

            ' Lookups left empty keep their criterion as Nothing. CriteriaOperator.And skips null
            ' operands, so an empty lookup does not filter anything.
            If Not IsNothing(BarLkpClient.EditValue) Then
                CriteriaOperatorCodeClient = New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_tiers.cli_code", BarLkpClient.EditValue)
            End If

            If Not IsNothing(BarLkpSite.EditValue) Then
                CriteriaOperatorCodeCodeSite = New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_site.sit_code", BarLkpSite.EditValue)
            End If

            If Not IsNothing(BarLkpLabo.EditValue) Then
                CriteriaOperatorCodeCodeLabo = New DevExpress.Data.Filtering.BinaryOperator("art_code.lab_code.lab_code", BarLkpLabo.EditValue)
            End If

            ' The subfamily filter takes priority over the family filter. CStr of a cleared lookup
            ' is "", so the code falls through to the family filter and then to no article
            ' grouping. The time criterion is added again at the final step, so every branch ends
            ' up with it.
            If CStr(BarLkpSsFam.EditValue) <> "" Then
                myCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(CriteriaOperatorDateLiv, New DevExpress.Data.Filtering.BinaryOperator("art_code.sfm_code.sfm_code", BarLkpSsFam.EditValue), CriteriaOperatorCodeCodeSite, CriteriaOperatorDateLivSeule, CriteriaOperatorCodeClient, CriteriaOperatorCodeCodeLabo)
            ElseIf CStr(BarLkpFamille.EditValue) <> "" Then
                myCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(CriteriaOperatorDateLiv, New DevExpress.Data.Filtering.BinaryOperator("art_code.fam_code.fam_code", BarLkpFamille.EditValue), CriteriaOperatorCodeCodeSite, CriteriaOperatorDateLivSeule, CriteriaOperatorCodeClient, CriteriaOperatorCodeCodeLabo)
            Else
                myCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(CriteriaOperatorDateLiv, CriteriaOperatorCodeCodeSite, CriteriaOperatorCodeClient, CriteriaOperatorCodeCodeLabo)
            End If

            If CStr(BarTxtArticle.EditValue) <> "" Then
                ' Wrapping the text in % on both sides with Like matches designations that contain
                ' the typed text anywhere.
                myCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(myCriteria, New DevExpress.Data.Filtering.BinaryOperator("dol_designation", "%" & BarTxtArticle.EditValue & "%", DevExpress.Data.Filtering.BinaryOperatorType.Like))
            End If

            ' Always limits the results to lines whose doe_type equals 20.
            XpCollLignes.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(myCriteria, New DevExpress.Data.Filtering.BinaryOperator("doe_type", 20), CriteriaOperatorDateLivSeule)

            If m_isHisto Then
                ' Keeps only lines with exactly one ZTMP_HISTO_COMPAREs entry whose hie_code
                ' matches the snapshot.
                Dim CriteriaOperatorHisto As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("ZTMP_HISTO_COMPAREs[hie_code = " & m_objHisto.hie_code & "].Count == 1")
                XpCollLignes.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(XpCollLignes.Criteria, CriteriaOperatorHisto)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Errors are logged instead of being raised to the caller.
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnExport.ItemClick
        ExportExcel.exporterPivotGrid(UnitOfWork1, PivotGridLignes, "AnalyseCommandes.xlsx")
    End Sub

    Private Sub BarBtnActualiser_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnActualiser.ItemClick
        Actualiser()
    End Sub

    ''' <summary>
    ''' Limits the subfamily list to the chosen family. It also clears the subfamily choice so an
    ''' old subfamily cannot override the new family in Actualiser.
    ''' </summary>
    Private Sub BarLkpFamille_EditValueChanged(sender As Object, e As EventArgs) Handles BarLkpFamille.EditValueChanged
        XpCollSousFam.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_code", BarLkpFamille.EditValue)
        BarLkpSsFam.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Pressing Enter triggers a refresh. Other keys are ignored.
    ''' </summary>
    Private Sub TxtArticle_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Actualiser()
        End If
    End Sub

    ''' <summary>
    ''' The RAZ button only clears the editor. The change takes effect on the next Actualiser call.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit1.ButtonClick
        If e.Button.Caption = "RAZ" Then
            BarLkpClient.EditValue = Nothing
        End If
    End Sub

    Private Sub RepositoryItemLookUpEdit4_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit4.ButtonClick
        If e.Button.Caption = "RAZ" Then
            BarLkpFamille.EditValue = Nothing
        End If
    End Sub
    Private Sub RepositoryItemLookUpEdit5_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit5.ButtonClick
        If e.Button.Caption = "RAZ" Then
            BarLkpSsFam.EditValue = Nothing
        End If
    End Sub
    Private Sub RepositoryItemLookUpEdit3_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit3.ButtonClick
        If e.Button.Caption = "RAZ" Then
            BarLkpSite.EditValue = Nothing
        End If
    End Sub

    Private Sub RepositoryItemLookUpEdit6_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemLookUpEdit6.ButtonClick
        If e.Button.Caption = "RAZ" Then
            BarLkpLabo.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens a preview of the grid through the same helper and file name that the export uses.
    ''' </summary>
    Private Sub BarButtonPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPrint.ItemClick
        ExportExcel.apercuPivotGrid(UnitOfWork1, PivotGridLignes, "AnalyseCommandes.xlsx")
    End Sub
End Class
