' Manages the list of carriers (TRANSPORTEUR) in a grid bound to XpCollTransporteur, with every
' save going through UnitOfWork1. Posting an edited row commits it. If either date editor changed
' a value, the user is offered a rewrite of the period label on each article linked to that
' carrier. The add button commits pending work before opening a new row. Deletion is refused while
' any article still references the carrier. The two date flags are shared between the editor
' handlers, which set them, and the row handler, which reads and clears them.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Data.SqlClient
Imports ZenvaLin.Ralnono
Imports ZenvaLin.ORDER
#End Region

Public Class XTransporteur

#Region "Attributes"
#End Region

#Region "Constructor"
#End Region

#Region "Methods"
    ''' <summary>
    ''' Applies the shared ribbon skin and the no-filter grid settings, both tied to UnitOfWork1.
    ''' </summary>
    Private Sub XTransporteur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        skin.Ribbon.InitSkin(Me.RibbonControl1, UnitOfWork1)
        skin.GridView.GridNoFilter(GrvTransporteur, UnitOfWork1)
    End Sub

    Private Sub GrvTransporteur_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvTransporteur.RowUpdated
        Dim oTransporteur As TRANSPORTEUR
        oTransporteur = e.Row
        Try
            ' The commit comes first so the carrier's new dates are stored before the articles'
            ' labels are rebuilt from them.
            UnitOfWork1.CommitChanges()
            If Not IsNothing(oTransporteur) Then
                'màj dates pour articles dans le panier
                If modifDateDeb Or modifDateFin Then
                    ' The flags come from the date editors' EditValueChanging handlers and are
                    ' cleared here once read.
                    modifDateDeb = False
                    modifDateFin = False
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous mettre à jour les articles ayant ce transporteur ?", "Mise à jour", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        Dim _ListeDesArticlesDuTransporteur As XPCollection(Of ARTICLE)
                        _ListeDesArticlesDuTransporteur = New XPCollection(Of ARTICLE)(UnitOfWork1)
                        ' Selects articles whose tra_code reference is this carrier.
                        _ListeDesArticlesDuTransporteur.Criteria = New BinaryOperator("tra_code!Key", oTransporteur)
                        If _ListeDesArticlesDuTransporteur.Count > 0 Then
                            For Each article In _ListeDesArticlesDuTransporteur
                                ' The label embeds the carrier's start and end dates in
                                ' day/month/year format and replaces any earlier text.
                                article.art_libPeriodeTransporteur = "En vente uniquement sur la période du " & oTransporteur.tra_dateDeb.ToString("dd/MM/yyyy") & " au " & oTransporteur.tra_dateFin.ToString("dd/MM/yyyy")
                                UnitOfWork1.CommitChanges()
                            Next
                        End If
                        _ListeDesArticlesDuTransporteur.Dispose()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are logged and shown, and the changes of a failed commit are dropped
            ' from UnitOfWork1.
            Ralnono.Core.Messaging.LogMsg(ex)
            UnitOfWork1.RollbackTransaction()
            ' Reloading the grid's collection from the store drops any rolled-back values still
            ' shown in it.
            XpCollTransporteur.Reload()
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending changes are committed before the blank row appears. The label column is then
            ' focused and its editor opened, so typing starts there.
            UnitOfWork1.CommitChanges()
            GrvTransporteur.AddNewRow()
            GrvTransporteur.FocusedColumn = coltra_libelle
            GrvTransporteur.ShowEditor()
        Catch ex As Exception
            ' Failures are only logged, so the grid may be left without a new row.
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim oTransporteur As TRANSPORTEUR
        ' The carrier is found by the focused row's tra_code. If no row is focused or no match
        ' exists, nothing happens.
        oTransporteur = UnitOfWork1.FindObject(Of TRANSPORTEUR)(New BinaryOperator("tra_code", GrvTransporteur.GetFocusedRowCellValue("tra_code")))
        If Not IsNothing(oTransporteur) Then
            If XtraMessageBox.Show("Voulez-vous supprimer le transporteur : " & oTransporteur.tra_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                'verif transporteur pas sur un article
                Dim _ListeDesArticlesDuTransporteur = New XPCollection(Of ARTICLE)(UnitOfWork1)
                _ListeDesArticlesDuTransporteur.Criteria = New BinaryOperator("tra_code!Key", oTransporteur.tra_code)
                If _ListeDesArticlesDuTransporteur.Count > 0 Then
                    XtraMessageBox.Show("Ce transporteur est lié à un ou plusieurs articles", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    UnitOfWork1.Delete(oTransporteur)
                    ' PurgeDeletedObjects removes the deleted object from the database instead of
                    ' leaving it marked as deleted.
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    ' Reloads the collection so the removed carrier disappears from the grid.
                    XpCollTransporteur.Reload()
                End If
                _ListeDesArticlesDuTransporteur.Dispose()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set by the start-date editor and cleared in GrvTransporteur_RowUpdated after it is read.
    ''' </summary>
    Dim modifDateDeb As Boolean = False
    Private Sub RptDatedeb_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RptDatedeb.EditValueChanging
        ' An edit that restores the old value resets the flag to False, even if an earlier edit
        ' had set it.
        If e.NewValue <> e.OldValue Then
            modifDateDeb = True
        Else
            modifDateDeb = False
        End If
    End Sub

    Dim modifDateFin As Boolean = False
    ''' <summary>
    ''' Same rule as the start date, for the end-date editor and modifDateFin.
    ''' </summary>
    Private Sub RptDateFin_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RptDateFin.EditValueChanging
        If e.NewValue <> e.OldValue Then
            modifDateFin = True
        Else
            modifDateFin = False
        End If
    End Sub

#End Region

End Class
