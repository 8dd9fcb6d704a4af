' Marks document headers as closed or reopens them, choosing them by delivery date range, document
' type and, optionally, site. Load fills the range with the current month. It also reads the first
' matching DOSSIER to decide whether the site picker is shown, and keeps that flag in
' m_afficheSite for both action handlers. Each action builds the same criteria over an
' XPCollection in UnitOfWork1, sets doe_cloture on every match, commits once and closes the form.
' m_typeDoc must hold the document type before either button is used, since it filters dot_code.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Xpo
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering

Public Class XRUDateADate
    ''' <summary>
    ''' Document type code matched against dot_code in both handlers; it is not assigned in this
    ''' class, and the value 30 selects a different no-match message.
    ''' </summary>
    Public m_typeDoc As Integer
    Dim m_dossier As ORDER.DOSSIER
    ''' <summary>
    ''' Whether the site filter applies; it stays False when no DOSSIER is found at load.
    ''' </summary>
    Dim m_afficheSite As Boolean

    Private Sub XRUDateADate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        ' Defaults the range to the whole current month, with both ends cut to midnight.
        DateDeb.EditValue = Ralnono.Core.FonctionsDate.GetFirstDateOfMonth(Now()).Date
        DateFin.EditValue = Ralnono.Core.FonctionsDate.GetLastDateOfMonth(Now()).Date

        ' FindObject returns the first DOSSIER with dos_code of 1 or more, or Nothing; with
        ' Nothing, the site layout item and site list keep their designer settings and
        ' m_afficheSite stays False.
        m_dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))

        If Not IsNothing(m_dossier) Then
            m_afficheSite = m_dossier.soc_afficheSite

            If m_afficheSite Then
                LayoutCtlSite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                XpCollSite.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sit_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual)
            Else
                LayoutCtlSite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' With sites hidden, the site list is narrowed to sit_code -1 instead of listing
                ' every site.
                XpCollSite.Criteria = New DevExpress.Data.Filtering.BinaryOperator("sit_code", -1, BinaryOperatorType.Equal)
            End If
        End If
    End Sub

    Private Sub BarBtnCloturer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnCloturer.ItemClick
        Dim XpCollDoc As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
        Dim crtDateDeb As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim crtDateFin As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim crtTypeDoc As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.BinaryOperator("dot_code", m_typeDoc)
        Dim crtSite As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

            ' Both dates must be present and in order; the wait form is closed before each message
            ' so the handler can exit with no wait form left open.
            If IsNothing(DateDeb.EditValue) Or IsNothing(DateFin.EditValue) Then
                Ralnono.Core.waitForm.CloseWait(Me)
                XtraMessageBox.Show("La date de début et de fin sont obligatoire", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub

            ElseIf CDate(DateFin.EditValue) < CDate(DateDeb.EditValue) Then
                Ralnono.Core.waitForm.CloseWait(Me)
                XtraMessageBox.Show("La date de fin doit être supérieur ou égale à la date de début", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If Not IsNothing(DateDeb.EditValue) Then
                crtDateDeb = New DevExpress.Data.Filtering.BinaryOperator("doe_datelivraison", DateDeb.EditValue, BinaryOperatorType.GreaterOrEqual)
            End If

            If Not IsNothing(DateFin.EditValue) Then
                ' The end bound is exclusive and one day past the chosen end date, so a delivery
                ' at any hour of that day still matches; an end date of the 31st gives a bound of
                ' midnight on the following day.
                crtDateFin = New DevExpress.Data.Filtering.BinaryOperator("doe_datelivraison", CDate(DateFin.EditValue).Date.AddDays(1), BinaryOperatorType.Less)
            End If

            If m_afficheSite Then
                If Not IsNothing(LkpSite.EditValue) Then
                    crtSite = New DevExpress.Data.Filtering.BinaryOperator("doe_site", LkpSite.EditValue)
                End If
            End If

            ' CriteriaOperator.And leaves out Nothing operands, so with no site chosen only the
            ' dates and the type filter the documents.
            XpCollDoc.Criteria = DevExpress.Data.Filtering.CriteriaOperator.[And](crtDateDeb, crtDateFin, crtTypeDoc, crtSite)

            ' Reading Count loads the matching headers through UnitOfWork1.
            If (XpCollDoc.Count > 0) Then
                For Each lig In XpCollDoc
                    ' The change is held in UnitOfWork1 and is not written until CommitChanges.
                    lig.doe_cloture = True
                Next
                ' All documents are committed at once, so a failed commit closes none of them.
                UnitOfWork1.CommitChanges()

                Ralnono.Core.waitForm.CloseWait(Me)

                XtraMessageBox.Show("Clôture terminée.", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                ' The form closes only after the commit succeeds; when nothing matches it stays
                ' open so other dates can be tried.
                Me.Close()

            Else
                Ralnono.Core.waitForm.CloseWait(Me)

                ' Type 30 gets its own no-match wording; every other type uses the order wording.
                If m_typeDoc = 30 Then
                    XtraMessageBox.Show("Aucun devis correspond à ces dates", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Else
                    XtraMessageBox.Show("Aucune commande correspond à ces dates", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                End If
            End If

        Catch ex As Exception
            ' Errors are logged and shown, and the form stays open.
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reopening selects by delivery date and site, the same way closing does.
    ''' </summary>
    Private Sub BarBtnAnnuler_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAnnuler.ItemClick
        Dim XpCollDoc As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
        Dim crtDateDeb As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim crtDateFin As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim crtTypeDoc As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.BinaryOperator("dot_code", m_typeDoc)
        Dim crtSite As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        Try
            ' Unlike closing, this handler shows no wait form, so its messages need no CloseWait
            ' first.
            If IsNothing(DateDeb.EditValue) Or IsNothing(DateFin.EditValue) Then

                XtraMessageBox.Show("La date de début et de fin sont obligatoire", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub

            ElseIf CDate(DateFin.EditValue) < CDate(DateDeb.EditValue) Then
                XtraMessageBox.Show("La date de fin doit être supérieur ou égale à la date de début", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            If Not IsNothing(DateDeb.EditValue) Then
                crtDateDeb = New DevExpress.Data.Filtering.BinaryOperator("doe_datelivraison", DateDeb.EditValue, BinaryOperatorType.GreaterOrEqual)
            End If

            If Not IsNothing(DateFin.EditValue) Then
                crtDateFin = New DevExpress.Data.Filtering.BinaryOperator("doe_datelivraison", CDate(DateFin.EditValue).Date.AddDays(1), BinaryOperatorType.Less)
            End If

            ' AndAlso gives the same result as the nested test in the closing handler: a site
            ' filter only when sites are shown and one is chosen.
            If m_afficheSite AndAlso Not IsNothing(LkpSite.EditValue) Then
                crtSite = New DevExpress.Data.Filtering.BinaryOperator("doe_site", LkpSite.EditValue)
            End If

            XpCollDoc.Criteria = DevExpress.Data.Filtering.CriteriaOperator.[And](crtDateDeb, crtDateFin, crtTypeDoc, crtSite)

            If (XpCollDoc.Count > 0) Then
                For Each lig In XpCollDoc
                    ' Clears the flag on every match, whether or not that document was closed
                    ' before.
                    lig.doe_cloture = False
                Next
                UnitOfWork1.CommitChanges()

                XtraMessageBox.Show("Annulation de la clôture terminée.", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Me.Close()

            Else

                If m_typeDoc = 30 Then
                    XtraMessageBox.Show("Aucun devis correspond à ces dates", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                Else
                    XtraMessageBox.Show("Aucune commande correspond à ces dates", "Information", Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                End If
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without committing; changes in UnitOfWork1 are committed only inside the two action
    ''' handlers.
    ''' </summary>
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

End Class
