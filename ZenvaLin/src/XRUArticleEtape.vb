' Manages the list of article steps in a grid backed by a shared unit of work and the step
' collection. Loading applies the ribbon skin and turns off grid filtering. Each edited row is
' committed immediately. Adding saves pending edits, then opens a new row. Deleting confirms with
' the user, refuses any step still used by a composed article, and otherwise removes the step and
' reloads the list.
Imports DevExpress.XtraEditors
Imports ZenvaLin.Ralnono.skin

Public Class XRUArticleEtape
    Private Sub XRUArticleEtape_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(Me.GrvEtape, Me.UnitOfWork1)
    End Sub

    Private Sub GrvEtape_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvEtape.RowUpdated
        Try
            ' Each row is committed as soon as the grid accepts it; a failure is logged,
            ' shown to the user, and the pending changes are dropped.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            ' Discarding the pending changes and reloading makes the grid show stored values again
            ' instead of the rejected ones.
            UnitOfWork1.DropChanges()
            XpCollEtape.Reload()
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending edits are saved before the new row is added, so if that save fails the new
            ' row is never added and the error is only logged.
            Me.UnitOfWork1.CommitChanges()
            Me.GrvEtape.AddNewRow()
            ' The step column gets focus and its editor opens, so typing starts there.
            Me.GrvEtape.FocusedColumn = Me.colarte_etape
            Me.GrvEtape.ShowEditor()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim myEtape = UnitOfWork1.FindObject(Of ORDER.ARTICLE_ETAPE)(New DevExpress.Data.Filtering.BinaryOperator("arte_code", Me.GrvEtape.GetFocusedRowCellValue("arte_code")))
        ' When no step matches the focused row's arte_code, nothing happens.
        If Not IsNothing(myEtape) Then
            Dim objResult As DialogResult = XtraMessageBox.Show("Voulez-vous supprimer cet élément ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (objResult = DialogResult.Yes) Then
                ' Suppression 
                Dim coArticles = New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_COMPOSANT)(UnitOfWork1)
                ' Only composed articles whose artc_etape reference points to this step's key are
                ' counted; any match blocks the deletion.
                coArticles.Criteria = New DevExpress.Data.Filtering.BinaryOperator("artc_etape!Key", myEtape.arte_code)
                If coArticles.Count > 0 Then
                    XtraMessageBox.Show("Cet élément est lié à un ou plusieurs article de type composé", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    UnitOfWork1.Delete(myEtape)
                    ' Purging removes the deleted object outright rather than keeping it as a
                    ' deferred deletion, and the commit then writes this to the database.
                    UnitOfWork1.PurgeDeletedObjects()
                    UnitOfWork1.CommitChanges()
                    XpCollEtape.Reload()
                End If
                ' The check collection is disposed on both branches.
                coArticles.Dispose()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
