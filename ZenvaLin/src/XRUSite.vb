' Maintains sites (ORDER.SITE) and their automatic-numbering rows (SITE_NUMAUTO) in DevExpress
' grids that share one UnitOfWork1. Focusing a site generates its document types and filters the
' numbering grid to that site. Validating or updating a row commits the unit of work, and marking
' a site as principal clears that flag on the other loaded sites. Both the grid navigator and a
' ribbon button delete sites: each refuses when documents reference the site and removes dependent
' rows before the site itself. Other handlers store a logo file path and open the mail settings
' dialog for the focused site.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Drawing
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Public Class XRUSite

    ''' <summary>
    ''' Grid filters and the ribbon skin are set up against UnitOfWork1. The web id column is shown
    ''' at position 11 only when globPrestashop is True; otherwise it is hidden with index -1.
    ''' </summary>
    Private Sub XRUSite_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Ralnono.skin.GridView.GridFilter(GrvSite, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlSite)
        Ralnono.skin.GridView.GridFilter(GrvNumAuto, UnitOfWork1)
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        If globPrestashop = True Then
            colsit_idWeb.Visible = True
            colsit_idWeb.VisibleIndex = 11
        Else
            colsit_idWeb.VisibleIndex = -1
            colsit_idWeb.Visible = False
        End If

    End Sub

#Region "Grids"


    Private Sub GrvSite_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GrvSite.FocusedRowChanged
        ' The new-item row and the auto-filter row hold no SITE object, so they are skipped before
        ' the cast.
        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then Exit Sub
        If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Exit Sub

        Dim vSite As ORDER.SITE = DirectCast(GrvSite.GetRow(e.FocusedRowHandle), ORDER.SITE)
        If vSite IsNot Nothing Then
            ' genererDocType runs on every focus change, before the numbering collection is
            ' refiltered.
            vSite.genererDocType(UnitOfWork1)

            ' The criterion compares sit_code with the SITE object itself, so the numbering grid
            ' shows only rows that belong to the focused site.
            XpCollNumAuto.Criteria = New BinaryOperator("sit_code", vSite)
        End If

    End Sub

    ''' <summary>
    ''' The commit runs first, so a new principal site is saved before the others are cleared. If it
    ''' throws, the row is rejected with the exception text and stays in edit.
    ''' </summary>
    Private Sub GrvSite_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvSite.ValidateRow
        Dim vSite As ORDER.SITE = DirectCast(e.Row, ORDER.SITE)
        Try
            UnitOfWork1.CommitChanges()

            If vSite.sit_principal = True Then
                decocherPrincipal(vSite.sit_code)
                ' Reload re-reads the sites so the grid shows the cleared principal flags.
                XpCollSite.Reload()
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            e.Valid = False
            e.ErrorText = ex.Message
        End Try
    End Sub



    ''' <summary>
    ''' This commits again after a row has been accepted. A failure is only logged, because the row
    ''' can no longer be rejected at this point.
    ''' </summary>
    Private Sub GrvSite_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvSite.RowUpdated
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears sit_principal on each loaded site whose sit_code differs from ligneCoche and commits
    ''' after every site. With sites 1, 2 and 3 and ligneCoche 2, sites 1 and 3 end with the flag
    ''' False. An empty collection returns True with no change. Any exception is logged and returns
    ''' False, and the caller ignores the result.
    ''' </summary>
    Private Function decocherPrincipal(ligneCoche As Integer) As Boolean
        Try

            If XpCollSite.Count > 0 Then
                For Each vSit As ORDER.SITE In XpCollSite
                    If vSit.sit_code <> ligneCoche Then
                        vSit.sit_principal = False
                    End If
                    UnitOfWork1.CommitChanges()
                Next
            End If
            Return True

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only the Remove button is acted on. The current site comes from the form's CurrencyManager
    ''' for XpCollSite, not from the grid's focused row.
    ''' </summary>
    Private Sub GrdCtlSite_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlSite.EmbeddedNavigator.ButtonClick
        If XpCollSite.Count > 0 Then

            Dim currentSite As ORDER.SITE = DirectCast(TryCast(Me.BindingContext(XpCollSite), CurrencyManager).Current(),
     ORDER.SITE)

            'delete
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                Dim confResult As DialogResult
                confResult = XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer ce site ?",
                                         "Demande de confirmation", MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question)

                If confResult = DialogResult.Yes Then

                    Dim nonsupr As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
                    ' This check filters documents on sit_code, whereas the ribbon delete filters
                    ' on doe_site and doe_siteDemandeur.
                    nonsupr.Criteria = New BinaryOperator("sit_code", currentSite.sit_code)


                    If nonsupr.Count > 0 Then
                        XtraMessageBox.Show("Le site " & currentSite.sit_libelle & " est lié à un ou plusieurs documents (vente/achat/devis).", "Suppression", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        ' Setting Handled stops the navigator's own removal. It is set when the
                        ' delete is refused, when it is done here, and when the user cancels.
                        e.Handled = True
                    Else
                        Dim XpoNumAuto As New XPCollection(Of ORDER.SITE_NUMAUTO)(UnitOfWork1)
                        XpoNumAuto.Criteria = New BinaryOperator("sit_code", currentSite.sit_code)
                        If XpoNumAuto.Count > 0 Then
                            ' Numbering rows are deleted, purged and committed before the site, so
                            ' no SITE_NUMAUTO row is left referring to it.
                            UnitOfWork1.Delete(XpoNumAuto)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        End If
                        currentSite.Delete()
                        e.Handled = True
                    End If
                    Try
                        ' This final commit saves currentSite.Delete(). It also runs when deletion
                        ' was refused, and then has nothing new to save.
                        UnitOfWork1.CommitChanges()
                    Catch ex As Exception
                        Ralnono.Core.Messaging.LogMsg(ex)
                    End Try
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A commit failure is logged, and the row is rejected so it stays in edit.
    ''' </summary>
    Private Sub GrvNumAuto_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvNumAuto.ValidateRow
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            e.Valid = False
            e.ErrorText = ex.Message
        End Try
    End Sub


#End Region

#Region "Ribbonoutils"

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            UnitOfWork1.CommitChanges()
            GrvSite.AddNewRow()
            GrvSite.FocusedColumn = colsit_libelle
            GrvSite.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        ' Exits when the focused row has no code. Otherwise the site is looked up again in
        ' UnitOfWork1 by that code.
        If GrvSite.GetFocusedRowCellValue("sit_code") Is Nothing Then Exit Sub
        Dim vSite As ORDER.SITE = UnitOfWork1.FindObject(Of ORDER.SITE)(New BinaryOperator("sit_code", CInt(GrvSite.GetFocusedRowCellValue("sit_code").ToString)))
        If IsNothing(vSite) = False Then
            Dim confResult As DialogResult
            confResult = XtraMessageBox.Show("Voulez-vous supprimer le site : " & vSite.sit_libelle & " ?",
                                         "Confirmation", MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question)

            If confResult = DialogResult.Yes Then

                Dim nonsupr As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
                ' nonsupr is reused: it is first filtered on doe_site and then on
                ' doe_siteDemandeur, so a site referenced in either role blocks deletion.
                nonsupr.Criteria = New BinaryOperator("doe_site", vSite.sit_code)

                If nonsupr.Count > 0 Then
                    XtraMessageBox.Show("Ce site est lié à une ou plusieurs commandes", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    nonsupr.Criteria = New BinaryOperator("doe_siteDemandeur", vSite.sit_code)

                    If nonsupr.Count > 0 Then
                        XtraMessageBox.Show("Ce site est lié à une ou plusieurs commandes", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Else
                        Try
                            ' Dependents go in this order: user links, numbering rows, mail rows,
                            ' then the site. Each step is purged and committed separately, so a
                            ' failure partway leaves the earlier steps committed and is only
                            ' logged.
                            vSite.supprimerUserSite(UnitOfWork1)
                            Dim XpoNumAuto As New XPCollection(Of ORDER.SITE_NUMAUTO)(UnitOfWork1)
                            XpoNumAuto.Criteria = New BinaryOperator("sit_code", vSite.sit_code)
                            If XpoNumAuto.Count > 0 Then
                                UnitOfWork1.Delete(XpoNumAuto)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If

                            Dim xpositeMail As New XPCollection(Of ORDER.SITE_MAIL)(UnitOfWork1)
                            xpositeMail.Criteria = New BinaryOperator("sit_code", vSite.sit_code)
                            If xpositeMail.Count > 0 Then
                                UnitOfWork1.Delete(xpositeMail)
                                UnitOfWork1.PurgeDeletedObjects()
                                UnitOfWork1.CommitChanges()
                            End If

                            UnitOfWork1.Delete(vSite)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                            ' The reload refreshes the grid once the purged site is gone.
                            XpCollSite.Reload()
                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)
                        End Try
                    End If
                End If
                ' nonsupr is disposed on every path inside the Yes branch.
                nonsupr.Dispose()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub


#End Region


    ''' <summary>
    ''' The file is opened only to check that it can be read. Only its path is written to the
    ''' focused row's colsit_CheminImage cell, and the stream is closed in Finally.
    ''' </summary>
    Private Sub RptBtnLogo_ButtonClick(sender As Object, e As EventArgs) Handles RptBtnLogo.ButtonClick
        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = " Image Files (*.bmp, *.jpg, *.png, *.ico)|*.bmp;*.jpg;*.png;*.ico"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    GrvSite.SetFocusedRowCellValue(colsit_CheminImage, openFileDialog1.FileName)
                End If
            Catch Ex As Exception
                ' An open failure is shown to the user instead of being logged.
                MessageBox.Show("Le fichier est déjà ouvert : " & Ex.Message)
            Finally
                If myStream IsNot Nothing Then myStream.Close()
            End Try
        End If

    End Sub

    Private Sub BarBtnParamMail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnParamMail.ItemClick
        Try

            If IsNothing(GrvSite.GetFocusedRowCellValue("sit_code")) = False Then
                ' The focused site code is passed to XRUSiteMail, which is shown centered and
                ' modal. An empty focused code shows nothing.
                Dim uSiteMail As New XRUSiteMail(CInt(GrvSite.GetFocusedRowCellValue("sit_code").ToString))
                uSiteMail.StartPosition = FormStartPosition.CenterScreen
                uSiteMail.ShowDialog()
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

End Class
