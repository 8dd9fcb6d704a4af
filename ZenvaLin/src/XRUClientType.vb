' Form for maintaining ORDER.CLIENT_TYPE records through a grid bound to UnitOfWork1 and
' XpCollClientType. Each completed row edit is committed right away. Adding first commits pending
' work, then opens the label editor on a new row. Deleting looks up the focused row's clit_code,
' asks for confirmation and refuses while any ORDER.CLIENT still references that type. Exceptions
' are logged through Ralnono.Core.Messaging.LogMsg, not rethrown.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Public Class XRUClientType

    Private Sub XRUClientType_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Ralnono.skin.GridView.GridNoFilter(GrvClientType, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlClientType)
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

    End Sub

    Private Sub GrvClientType_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvClientType.RowUpdated
        Try
            ' Commits once per finished row, so a failed save is only logged and the edit stays
            ' pending in UnitOfWork1.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Saves earlier edits before a new row is added, so they are not mixed with the
            ' incomplete new row.
            UnitOfWork1.CommitChanges()
            GrvClientType.AddNewRow()
            GrvClientType.FocusedColumn = colclit_libelle
            GrvClientType.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Try
            ' With no focused row the cell value is Nothing, so ToString throws and control goes
            ' to the Catch.
            Dim PObjClientType As ORDER.CLIENT_TYPE = UnitOfWork1.FindObject(Of ORDER.CLIENT_TYPE)(New BinaryOperator("clit_code", CInt(GrvClientType.GetFocusedRowCellValue("clit_code").ToString)))
            If IsNothing(PObjClientType) = False Then
                If XtraMessageBox.Show("Voulez-vous supprimer cet élément : " & PObjClientType.clit_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim ColClient As New XPCollection(Of ORDER.CLIENT)(UnitOfWork1)
                    ' The !Key suffix compares the referenced type's key: for code 3, this matches
                    ' clients whose clit_code reference has key 3.
                    ColClient.Criteria = New BinaryOperator("clit_code!Key", PObjClientType.clit_code)
                    If ColClient.Count > 0 Then
                        XtraMessageBox.Show("Cet élément est lié à un ou plusieurs clients", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        UnitOfWork1.Delete(PObjClientType)
                        UnitOfWork1.PurgeDeletedObjects()
                        UnitOfWork1.CommitChanges()
                        ' Reloads the collection so the grid drops the deleted row.
                        XpCollClientType.Reload()
                    End If
                    ColClient.Dispose()

                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
