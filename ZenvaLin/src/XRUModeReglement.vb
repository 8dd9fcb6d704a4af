''' <summary>
''' Maintains the payment-mode list in an editable grid backed by UnitOfWork1. Loading applies the
''' shared ribbon and grid skin helpers to that same unit of work. Row edits are committed as soon
''' as each row is updated, and adding a row commits first. The removal button looks up the focused
''' mode, asks for confirmation, then checks links to condition models and client models. A ribbon
''' button opens the payment-type form in the same MDI parent.
''' </summary>
Public Class XRUModeReglement
    Private Sub XRUModeReglement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ZenvaLin.Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Call ZenvaLin.Ralnono.skin.GridView.GridNoFilter(GrvModeRegl, UnitOfWork1)
        Call ZenvaLin.Ralnono.skin.GridView.GridNoButton(GrdCtrlModeRegl)
    End Sub

    Private Sub XRUModeReglement_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Reloading on every activation re-reads the type collection, so types changed in the
        ' XRUTypeModeReglement window opened below show up once this form regains focus.
        XpCollType.Reload()
    End Sub
#Region "Gestion du crudtype"
    Private Sub GrvModeRegl_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvModeRegl.RowUpdated
        Try
            ' Each finished row edit is committed straight away. A failure is only logged, so the
            ' change stays pending in UnitOfWork1 until the next commit.
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub


    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Committing first flushes any pending edit before the new row is added. Focus then
            ' moves to the label column with its editor open, so the user can type the label at
            ' once.
            UnitOfWork1.CommitChanges()
            GrvModeRegl.AddNewRow()
            GrvModeRegl.FocusedColumn = colmre_libelle
            GrvModeRegl.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim old As ORDER.MODE_REGLEMENT
        ' The persistent object is found by the focused row's mre_code. If nothing matches, old
        ' stays Nothing and the handler ends without prompting.
        old = UnitOfWork1.FindObject(Of ORDER.MODE_REGLEMENT)(New DevExpress.Data.Filtering.BinaryOperator("mre_code", GrvModeRegl.GetFocusedRowCellValue("mre_code")))
        If IsNothing(old) = False Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer le mode de règlement suivant : " & old.mre_libelle & " ?", "Confirmation", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' verification de la liaison avec condition modele règlement
                Dim LstCondModeRegl As DevExpress.Xpo.XPCollection(Of ORDER.CONDITION_MODELE_REGLEMENT)
                LstCondModeRegl = New DevExpress.Xpo.XPCollection(Of ORDER.CONDITION_MODELE_REGLEMENT)(UnitOfWork1)
                ' The condition-model link is matched on the key of its mre_code reference
                ' ("mre_code!Key"), while the client-model check below compares mre_code directly.
                LstCondModeRegl.Criteria = New DevExpress.Data.Filtering.BinaryOperator("mre_code!Key", old.mre_code)
                If LstCondModeRegl.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Ce mode de règlement est lié à un ou plusieurs modèle de règlement.", "Supprimer", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)

                    Exit Sub
                End If

                ' verification de la liaison avec client modele règlement
                Dim LstCliModRegl As DevExpress.Xpo.XPCollection(Of ORDER.CLIENT_MODELE_REGLEMENT)
                LstCliModRegl = New DevExpress.Xpo.XPCollection(Of ORDER.CLIENT_MODELE_REGLEMENT)(UnitOfWork1)
                LstCliModRegl.Criteria = New DevExpress.Data.Filtering.BinaryOperator("mre_code", old.mre_code)
                ' Either link blocks the removal with a warning and exits before any later step.
                If LstCliModRegl.Count > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Ce mode de règlement est lié à un ou plusieurs modèle client.", "Supprimer", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                End If
            Else
                Exit Sub
            End If

            Exit Sub
        End If
    End Sub
#End Region

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnTypeReglement_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnTypeReglement.ItemClick
        Try
            ' The wait form is closed on both the success and the exception path, so a failure
            ' while opening the type form cannot leave it showing.
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim frm As New XRUTypeModeReglement
            frm.MdiParent = Me.MdiParent
            frm.Show()
            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub
End Class
