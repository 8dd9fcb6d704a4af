' Lists payment-method types in a grid bound to an XPO unit of work and lets the user add, edit
' and delete them. Every change goes through UnitOfWork1. The unit of work is committed after each
' grid row update and before a new row is added. Deletion looks the type up by its code, asks for
' confirmation and refuses while any payment method still references it.
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class XRUTypeModeReglement
    Private Sub XRUTypeModeReglement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        skin.GridView.GridNoFilter(GrvType, UnitOfWork1)
        skin.GridView.GridNoButton(GrdCtlType)
    End Sub

    Private Sub GrvType_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvType.RowUpdated
        Try
            ' Each grid edit is saved at once; a failure is logged and shown, and the pending change discarded.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Messaging.LogMsg(ex)
            UnitOfWork1.RollbackTransaction()
            ' After the rollback, reloading the collection makes the grid show the stored rows
            ' again instead of the rejected edit.
            XpCollTypeRegl.Reload()
        End Try
    End Sub
    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Committing first saves any pending edit before a new row is added; if the commit
            ' throws, no row is added.
            UnitOfWork1.CommitChanges()
            GrvType.AddNewRow()
            GrvType.FocusedColumn = colmrt_libelle
            GrvType.ShowEditor()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim ModeReglTypeFind As ORDER.MODE_REGLEMENT_TYPE
        ' Uses the focused row's mrt_code. When no row is focused or the code matches nothing,
        ' FindObject yields Nothing and the handler does nothing.
        ModeReglTypeFind = UnitOfWork1.FindObject(Of ORDER.MODE_REGLEMENT_TYPE)(New BinaryOperator("mrt_code", GrvType.GetFocusedRowCellValue("mrt_code")))
        If Not IsNothing(ModeReglTypeFind) Then
            Dim Result As DialogResult = XtraMessageBox.Show("Voulez-vous supprimer le type de règlement suivant : " & ModeReglTypeFind.mrt_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.Yes Then
                Dim XPCollModeRegl As New XPCollection(Of ORDER.MODE_REGLEMENT)(UnitOfWork1)
                ' "mrt_code!Key" compares the key of the MODE_REGLEMENT reference to this type's
                ' code, so the count covers payment methods pointing at this type.
                XPCollModeRegl.Criteria = New BinaryOperator("mrt_code!Key", ModeReglTypeFind.mrt_code)
                If XPCollModeRegl.Count > 0 Then
                    XtraMessageBox.Show("Ce type de réglèment est associé à un ou plusieur(s) mode de reglèment", "Supprimer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                UnitOfWork1.Delete(ModeReglTypeFind)
                UnitOfWork1.PurgeDeletedObjects()
                UnitOfWork1.CommitChanges()
            End If
        End If
    End Sub
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Close()
    End Sub
End Class
