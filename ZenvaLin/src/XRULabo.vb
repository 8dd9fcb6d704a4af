Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class XRULabo
    Private Sub XRULabo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ZenvaLin.Ralnono.skin.GridView.GridNoFilter(Me.GrvLabo, Me.UnitOfWork1)

        'GridView
        ZenvaLin.Ralnono.skin.GridView.GridNoButton(Me.GrdCtlLabo)
        ZenvaLin.Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
    End Sub

    Private Sub GrvLabo_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvLabo.RowUpdated
        Try
            ' Each edited row is saved at once; a failed save is only logged.
            Me.UnitOfWork1.CommitChanges()
        Catch excep As Exception
            ZenvaLin.Ralnono.Core.Messaging.LogMsg(excep)
        End Try

    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Saves pending edits first so the new row is not committed together with earlier
            ' changes.
            Me.UnitOfWork1.CommitChanges()
            Me.GrvLabo.AddNewRow()
            ' The code column is hidden, so editing starts on the name, the first visible column.
            Me.GrvLabo.FocusedColumn = collab_libelle
            Me.GrvLabo.ShowEditor()
        Catch excep As Exception
            ZenvaLin.Ralnono.Core.Messaging.LogMsg(excep)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim FocusedCode As Object = Me.GrvLabo.GetFocusedRowCellValue("lab_code")
        ' With an empty grid there is no focused row and nothing to delete.
        If IsNothing(FocusedCode) Then Exit Sub
        ' lab_code is read as an integer key and looked up in the form's own unit of work, so the
        ' deleted object is the one the grid holds.
        Dim MyLabo As ZenvaLin.ORDER.LABO = Me.UnitOfWork1.FindObject(Of ZenvaLin.ORDER.LABO)(New BinaryOperator("lab_code", CInt(FocusedCode.ToString())))
        If Not IsNothing(MyLabo) Then
            If XtraMessageBox.Show("Voulez-vous supprimer le labo : " & MyLabo.lab_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim MyArticle As New XPCollection(Of ZenvaLin.ORDER.ARTICLE)(Me.UnitOfWork1)
                ' "!Key" compares the key of the article's referenced labo with this code.
                MyArticle.Criteria = New BinaryOperator("lab_code!Key", MyLabo.lab_code)

                If MyArticle.Count > 0 Then
                    XtraMessageBox.Show("Ce labo est lié à un ou plusieurs articles", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Me.UnitOfWork1.Delete(MyLabo)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()
                    Me.XpColLabo.Reload()
                End If
                MyArticle.Dispose()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
