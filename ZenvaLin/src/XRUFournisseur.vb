' Shows the supplier list in an MDI child form whose grid is bound to XpCollFournisseur through
' UnitOfWork1. The constructor builds a parametreurGrille over the grid, and Load applies the skin
' helpers before that helper's default settings. Each time the form is activated, the collection
' reloads. Double-clicking a row opens XRUClientFiche for that row's cli_code with the
' "FOURNISSEUR" argument, and the Add button opens the same fiche with an empty code. Delete
' refuses any supplier that an order line refers to, then commits or rolls back the unit of work.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Public Class XRUFournisseur
    ''' <summary>
    ''' Created after InitializeComponent because it needs the designer's unit of work, bar
    ''' sub-item, grid view and image collection; released in the Disposed handler.
    ''' </summary>
    Dim oParametreur As parametreurGrille

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        oParametreur = New parametreurGrille(UnitOfWork1, Me, BarSubParam, GrvFournisseur, SvgImageCollection1)
    End Sub

    Private Sub XRUFournisseur_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        oParametreur.Dispose()
        oParametreur = Nothing
        GC.Collect()
    End Sub

    Private Sub XRUFournisseur_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Reloading on every activation lets the grid show rows that were saved from fiche windows
        ' opened from this list.
        Me.XpCollFournisseur.Reload()
    End Sub

    Private Sub XRUFournisseur_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call ralnono.skin.GridView.GridFilterReadOnly(Me.GrvFournisseur, UnitOfWork1)
        Call ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Call ralnono.skin.GridView.GridNoButton(Me.GrdCtlFournisseur)

        Me.Text = "Liste des fournisseurs"

        oParametreur.appliquerParamDefaut()
    End Sub
    Private Sub GrvFournisseur_RowClick(sender As Object, e As RowClickEventArgs) Handles GrvFournisseur.RowClick
        ' Clicks on the auto-filter row are ignored, so editing a filter never opens a fiche.
        If Me.GrvFournisseur.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            If e.Clicks = 2 Then
                Call ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                ' The Tag is built as "Fournisseur " followed by the same code, for example
                ' "Fournisseur F001".
                Dim frmClientfiche As New XRUClientFiche((Me.GrvFournisseur.GetFocusedRowCellValue("cli_code")).ToString, "FOURNISSEUR")
                frmClientfiche.Tag = "Fournisseur " & (Me.GrvFournisseur.GetFocusedRowCellValue("cli_code")).ToString
                frmClientfiche.MdiParent = Me.MdiParent
                frmClientfiche.Show()
                Call ralnono.Core.waitForm.CloseWait(Me)
            End If

        End If
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            Dim frmClientfiche As New XRUClientFiche("", "FOURNISSEUR")
            frmClientfiche.MdiParent = Me.MdiParent
            frmClientfiche.Show()
        Catch ex As Exception
            Call ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        ' Exits when no row is focused, for example when the grid is empty.
        If IsNothing(Me.GrvFournisseur.GetFocusedRowCellValue("cli_code")) Then Exit Sub
        Dim idClient As String = (Me.GrvFournisseur.GetFocusedRowCellValue("cli_code")).ToString
        Dim oClient As ORDER.CLIENT = Me.UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", idClient))
        If XtraMessageBox.Show("Voulez-vous supprimer le fournisseur " & oClient.cli_facintitule & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Any order line whose document's third party has this cli_code blocks the deletion,
            ' and the message names that document's doe_piece.
            Dim ExistControl As ORDER.DOCLIGNE = Me.UnitOfWork1.FindObject(Of ORDER.DOCLIGNE)(New BinaryOperator("doe_code.doe_tiers.cli_code", idClient))
            If Not IsNothing(ExistControl) Then
                XtraMessageBox.Show("Suppression impossible:" & Chr(13) & Chr(10) & "Le fournisseur est utilisé dans au moins une commande (" & ExistControl.doe_code.doe_piece & ")", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Try
                    ' Reached only when no order line refers to the supplier; on a failure the
                    ' pending deletion is dropped and the error is logged and shown.
                    Me.UnitOfWork1.Delete(oClient)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    Me.UnitOfWork1.RollbackTransaction()
                    ' Reloading after the rollback makes the grid match the stored rows again.
                    Me.XpCollFournisseur.Reload()
                    Call ralnono.Core.Messaging.LogMsg(ex)
                End Try
            End If
        End If
    End Sub

    Private Sub BarBtnExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnExport.ItemClick
        ' Always exports to the same file name.
        Call ralnono.skin.GridView.ExportExcel(Me.GrvFournisseur, "ListeFournisseurs.xls")
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
