' Lets the user edit the allergen list in a grid bound to XpCollAllergene, with every save going
' through the one UnitOfWork1. Row edits are committed as soon as a row is finished, and the add
' button commits first before opening a new row. Deleting asks for confirmation and is refused
' while any article-allergen link uses the allergen. The associated-articles button opens a modal
' dialog for the focused allergen's code.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public Class XRUAllergene
    Private Sub XRUAllergene_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ralnono.skin.GridView.GridFilter(GrvAllergene, Me.UnitOfWork1)
        ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        ralnono.skin.GridView.GridNoButton(Me.GrdCtrlAllergene)
    End Sub

    Private Sub GrvAllergene_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvAllergene.RowUpdated
        Try
            ' Every finished row edit is saved at once. A failed commit is logged and shown, and
            ' the pending changes are dropped so later commits are not held back.
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            ralnono.Core.Messaging.LogMsg(ex)
            Me.UnitOfWork1.DropChanges()
            ' Reloading refills the grid from the database, so it no longer shows the values that
            ' were just dropped.
            Me.XpCollAllergene.Reload()
        End Try
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnArtAssocie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnArtAssocie.ItemClick
        Try
            ' With no focused row the value is Nothing, so ToString throws; the catch below only
            ' logs it and no dialog opens.
            Dim _LeId As Integer = CInt(Me.GrvAllergene.GetFocusedRowCellValue("ale_code").ToString)
            Dim DetailAllergene As New XDetailAllergene("", _LeId)
            DetailAllergene.StartPosition = FormStartPosition.CenterScreen
            DetailAllergene.ShowDialog()
        Catch ex As Exception
            ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending edits are saved before the new row is added; if that commit fails, the
            ' exception is logged and no row is created.
            Me.UnitOfWork1.CommitChanges()
            Me.GrvAllergene.AddNewRow()
            Me.GrvAllergene.FocusedColumn = Me.colale_nom
            Me.GrvAllergene.ShowEditor()
        Catch ex As Exception
            ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim LeCode = Me.GrvAllergene.GetFocusedRowCellValue("ale_code")
        ' Returns silently when no row is focused or the focused row has no code yet.
        If LeCode Is Nothing OrElse IsDBNull(LeCode) Then Exit Sub
        Dim LeAllergene = Me.UnitOfWork1.FindObject(Of ORDER.ALLERGENE)(New DevExpress.Data.Filtering.BinaryOperator("ale_code", CInt(LeCode.ToString)))
        If IsNothing(LeAllergene) = False AndAlso XtraMessageBox.Show("Voulez-vous supprimer l'allergène : " & LeAllergene.ale_nom & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim ls As XPCollection(Of ORDER.ARTICLE_ALLERGENE) = New XPCollection(Of ORDER.ARTICLE_ALLERGENE)(Me.UnitOfWork1)
            With ls
                ' The "!Key" form matches links whose allergen reference has this key; Count loads
                ' them, and any match blocks the delete.
                .Criteria = New DevExpress.Data.Filtering.BinaryOperator("ale_code!Key", LeAllergene.ale_code)
            End With
            If ls.Count > 0 Then
                XtraMessageBox.Show("Cet allergène est lié à un ou plusieurs articles", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Me.UnitOfWork1.Delete(LeAllergene)
                ' The purge and commit remove the record from the database; the reload then
                ' refreshes the grid.
                Me.UnitOfWork1.PurgeDeletedObjects()
                Me.UnitOfWork1.CommitChanges()
                Me.XpCollAllergene.Reload()
            End If

            ls.Dispose()

        End If
    End Sub
End Class
