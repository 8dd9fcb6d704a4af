' A form for maintaining accessories in a grid backed by the UnitOfWork1 XPO session. Row edits
' are committed as soon as they finish, the add button opens a new row for typing, and the delete
' button removes the focused accessory after confirmation.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public Class XAccessoires

    Private Sub XAccessoires_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Ralnono.skin.GridView.GridFilter(GrvAccessoires, UnitOfWork1)
        ' Hiding these navigator buttons means rows are added and removed only through SplAjouter
        ' and SplSupprimer.
        GrdCtlAccessoire.EmbeddedNavigator.Buttons.Append.Visible = False
        GrdCtlAccessoire.EmbeddedNavigator.Buttons.Remove.Visible = False

    End Sub

    Private Sub GrvAccessoires_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvAccessoires.RowUpdated
        Try

            UnitOfWork1.CommitChanges()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SplAjouter_Click(sender As Object, e As EventArgs) Handles SplAjouter.Click
        Try

            ' Pending edits are saved before the new row is appended.
            UnitOfWork1.CommitChanges()
            GrvAccessoires.AddNewRow()
            GrvAccessoires.FocusedColumn = colacc_libelle
            GrvAccessoires.ShowEditor()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SplSupprimer_Click(sender As Object, e As EventArgs) Handles SplSupprimer.Click
        Dim Code = GrvAccessoires.GetFocusedRowCellValue("acc_code")
        ' The accessory is looked up by the focused row's acc_code. When nothing matches, Acc is
        ' Nothing and the click does nothing.
        Dim Acc As ORDER.ACCESSOIRES = UnitOfWork1.FindObject(Of ORDER.ACCESSOIRES)(New BinaryOperator("acc_code", Code))
        If Not IsNothing(Acc) Then
            If XtraMessageBox.Show("Voulez-vous supprimer l' accessoire : " & Acc.acc_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                UnitOfWork1.Delete(Acc)
                UnitOfWork1.PurgeDeletedObjects()
                UnitOfWork1.CommitChanges()
                ' Reloading the collection refreshes the grid after the committed delete.
                XpCollAccessoire.Reload()
            End If
        End If
    End Sub

    Private Sub SplFermer_Click(sender As Object, e As EventArgs) Handles SplFermer.Click
        Me.Close()
    End Sub
End Class
