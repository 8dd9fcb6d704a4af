' Manages condition-type records in a grid bound to an XPO unit of work. Edits are committed as
' each row is updated. Adding a row first commits pending changes, then opens a new row for input.
' Deleting finds the focused row's record by cte_code and asks for confirmation. It then checks
' the payment-model and client-model collections in the same unit of work and warns if either
' still references the type.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base

Public Class XRUConditionType

    Private Sub XRUConditionType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvCondiType, UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(GrdCtlCondiType)
    End Sub


    Private Sub GrvCondiType_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvCondiType.RowUpdated
        Try
            ' Committing on each row update keeps the store in step with the grid. A failure is
            ' logged rather than raised, so the row stays edited but unsaved.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending edits are saved first; if that commit throws, control jumps to the handler
            ' and no new row is added.
            UnitOfWork1.CommitChanges()
            GrvCondiType.AddNewRow()
            ' Focus lands on the label column so typing starts there.
            GrvCondiType.FocusedColumn = colcte_libelle
            GrvCondiType.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        ' When no row is focused or no record matches, FindObject yields Nothing and the handler
        ' does nothing.
        Dim condiType As ORDER.CONDITION_TYPE = UnitOfWork1.FindObject(Of ORDER.CONDITION_TYPE)(New BinaryOperator("cte_code", GrvCondiType.GetFocusedRowCellValue("cte_code")))

        If Not IsNothing(condiType) Then
            If XtraMessageBox.Show("Voulez-vous supprimer cet élément ?", "Confirmation", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' Verifier si ce type est lié à un ou plusieurs modèle de règlement.
                Dim testCond As New DevExpress.Xpo.XPCollection(Of ORDER.CONDITION_MODELE_REGLEMENT)(UnitOfWork1)
                ' The !Key suffix compares the key of the referenced object, whereas the
                ' client-model check below compares cte_code directly.
                testCond.Criteria = New BinaryOperator("cte_code!Key", condiType.cte_code)
                If testCond.Count > 0 Then
                    XtraMessageBox.Show("Ce type est lié à un ou plusieurs modèle de règlement.", "Supprimer", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                Else
                    Dim testClt As New DevExpress.Xpo.XPCollection(Of ORDER.CLIENT_MODELE_REGLEMENT)(UnitOfWork1)
                    testClt.Criteria = New BinaryOperator("cte_code", condiType.cte_code)
                    If testClt.Count > 0 Then
                        XtraMessageBox.Show("Ce type est lié à un ou plusieurs modèle client.", "Supprimer", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
                    Else
                    End If
                End If
            Else

            End If
        Else

        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        ' No commit happens here, so only changes already saved by the other handlers are
        ' persisted.
        Me.Close()
    End Sub
End Class
