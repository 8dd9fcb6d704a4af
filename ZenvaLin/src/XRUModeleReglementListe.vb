' Shows payment condition models in a read-only grid so the user can pick one for a client form.
' Double-clicking a row sends its cmd_code to the form given through initForm, then the window
' closes.
Imports DevExpress.XtraBars
Public Class XRUModeleReglementListe


    Private ficheClient As XRUClientFiche

    Private Sub XRUModeleReglementListe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilterReadonly(GrvModele, UnitOfWork1)
    End Sub

    ''' <summary>
    ''' Stores the caller's form; if it is never set, a double-click closes the window without
    ''' passing any value back.
    ''' </summary>
    Public Sub initForm(mFicheClient As XRUClientFiche)
        ficheClient = mFicheClient
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Try
            If GrvModele.RowCount > 0 AndAlso GrvModele.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                Dim Condition As ORDER.CONDITION_MODELE = CType(TryCast(Me.BindingContext(XpCollModele), CurrencyManager).Current, ORDER.CONDITION_MODELE)
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvModele_DoubleClick(sender As Object, e As EventArgs) Handles GrvModele.DoubleClick
        ' Converts the screen mouse position to grid coordinates so that a double-click on a
        ' header or empty area does not count as choosing a row.
        Dim ghi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GrvModele.CalcHitInfo(GrdCtlModele.PointToClient(MousePosition))
        If ghi.InRow Then
            If ficheClient IsNot Nothing Then ficheClient.MajModeReglement(CInt(GrvModele.GetFocusedRowCellValue("cmd_code")))
        End If
        Me.Close()
    End Sub
End Class
