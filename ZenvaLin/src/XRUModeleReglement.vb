' A maintenance window for payment models, shown as a master grid of models (GrvModele over
' XpCollCondiModele) with a detail grid of their lines (GrvModeleRegl over XpCollLigneRegl). Every
' edit and delete goes through the single UnitOfWork1, which both grids and all collections share,
' and most handlers commit it at once. The detail collection is re-filtered on the focused model's
' cmd_code whenever the master row changes. A model is deleted only when no client refers to it,
' and its lines are deleted before the model itself.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Public Class XRUModeleReglement
    Private Sub XRUModeleReglement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both grids get the same GridNoFilter and navigator-image setup, each tied to the shared
        ' UnitOfWork1.
        ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        ralnono.skin.GridView.GridNoFilter(Me.GrvModele, Me.UnitOfWork1)
        ralnono.skin.GridView.InitImgEmbeddedNavigator(Me.GrvModele)
        ralnono.skin.GridView.GridNoFilter(Me.GrvModeleRegl, Me.UnitOfWork1)
        ralnono.skin.GridView.InitImgEmbeddedNavigator(Me.GrvModeleRegl)
    End Sub

    Private Sub XRUModeleReglement_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' XpCollConditionType is re-read each time the form regains focus, such as when the user
        ' returns from the XRUConditionType window opened by BarBtnCondiType.
        Me.XpCollConditionType.Reload()
    End Sub

#Region "Master/detail"
    ''' <summary>
    ''' Reads the focused model's cmd_code and uses it to narrow XpCollLigneRegl to that model's
    ''' lines. The master grid's cell-change, focus-change, new-row and row-updated handlers all
    ''' call it.
    ''' </summary>
    Public Sub RefreshModeleRegl()
        Dim reglementCode As Integer = Me.GrvModele.GetFocusedRowCellValue("cmd_code")
        ' A code of zero or more sets the filter. A negative code leaves the previous filter, and
        ' so the previous lines, in place.
        If Not reglementCode < 0 Then
            Me.XpCollLigneRegl.Criteria = New BinaryOperator("cmd_code", reglementCode)
        End If
    End Sub
    Private Sub GrvModele_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GrvModele.CellValueChanged
        Me.RefreshModeleRegl()
    End Sub
    Private Sub GrvModele_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GrvModele.FocusedRowChanged
        Me.RefreshModeleRegl()
    End Sub
    Private Sub GrvModele_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvModele.InitNewRow
        Me.RefreshModeleRegl()
    End Sub

    Private Sub GrvModele_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvModele.RowUpdated
        Dim currentObj As ORDER.CONDITION_MODELE = e.Row
        Try
            ' A model without a cmd_libelle is not committed. Its changes stay pending in
            ' UnitOfWork1 until a later commit, such as the Valider button.
            If Not IsNothing(currentObj.cmd_libelle) Then
                Me.UnitOfWork1.CommitChanges()
                Me.RefreshModeleRegl()
            End If
        Catch ex As Exception
            ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    Private Sub GrdCtlModele_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlModele.EmbeddedNavigator.ButtonClick
        Dim masterRowCount As Integer = GrvModele.RowCount
        ' The current model comes from the CurrencyManager of XpCollCondiModele, so nothing is
        ' read when the master grid is empty.
        If masterRowCount > 0 Then
            Dim cm As CurrencyManager = Me.BindingContext(Me.XpCollCondiModele)
            Dim currentObj As ORDER.CONDITION_MODELE = cm.Current
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                Dim msg As String = Me.getDependance(currentObj.cmd_code)
                ' getDependance returns an empty string when no client uses this code. Only that
                ' emptiness is tested here, not the listing it builds.
                If msg.Length = 0 Then
                    If XtraMessageBox.Show("Etes vous sûr de vouloir supprimer ce modèle de réglement?", "Demande de confirmation",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        ' The detail filter is pointed at this model again so that the Delete call
                        ' below removes exactly its lines. Those lines are committed away before
                        ' the model itself is deleted and committed.
                        Me.XpCollLigneRegl.Criteria = New BinaryOperator("cmd_code", currentObj.cmd_code)
                        Try
                            Me.UnitOfWork1.Delete(Me.XpCollLigneRegl)
                            Me.UnitOfWork1.PurgeDeletedObjects()
                            Me.UnitOfWork1.CommitChanges()
                            currentObj.Delete()
                            ' Setting Handled stops the navigator's own removal, since the delete
                            ' has already been done through the unit of work.
                            e.Handled = True
                            Try
                                Me.UnitOfWork1.CommitChanges()
                            Catch ex As Exception
                                ralnono.Core.Messaging.LogMsg(ex)
                            End Try
                        Catch ex As Exception
                            ralnono.Core.Messaging.LogMsg(ex)
                        End Try
                    Else
                        ' Answering No also sets Handled, which cancels the removal.
                        e.Handled = True
                    End If
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show("Des clients sont rattachés à ce modèle de réglement.", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Question)
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub GrvModeleRegl_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvModeleRegl.InitNewRow
        ' A new line takes the focused model's key through the reference path "cmd_code!Key" and
        ' starts with cre_solde set. For example, with model 7 focused, the new line points to
        ' model 7 and has cre_solde True.
        Dim modeleReglementCode As Integer = CInt(Me.GrvModele.GetFocusedRowCellValue("cmd_code"))
        If modeleReglementCode > 0 Then
            Me.GrvModeleRegl.SetFocusedRowCellValue("cmd_code!Key", modeleReglementCode)
            Me.GrvModeleRegl.SetFocusedRowCellValue("cre_solde", True)
        Else
            ' If no model with a positive code is focused, the user is warned, but the new row is
            ' still created without a model.
            DevExpress.XtraEditors.XtraMessageBox.Show("Vous devez sélectionner un modèle", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub GrvModeleRegl_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GrvModeleRegl.FocusedRowChanged
        ' cre_repartition is locked whenever cre_solde is true, and a locked value is forced to 0.
        ' This handler applies the rule when focus moves, and CellValueChanged applies it when
        ' cre_solde is edited.
        Me.GrvModeleRegl.Columns("cre_repartition").OptionsColumn.ReadOnly = Me.GrvModeleRegl.GetFocusedRowCellValue("cre_solde")
        If Me.GrvModeleRegl.Columns("cre_repartition").OptionsColumn.ReadOnly Then
            Me.GrvModeleRegl.SetFocusedRowCellValue("cre_repartition", 0)
        End If
    End Sub
    Private Sub GrvModeleRegl_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GrvModeleRegl.CellValueChanged
        If e.Column.FieldName = "cre_solde" Then
            ' For example, ticking cre_solde on a line whose cre_repartition is 30 locks that
            ' column and resets the value to 0. Unticking it unlocks the column but keeps the 0.
            Me.GrvModeleRegl.Columns("cre_repartition").OptionsColumn.ReadOnly = e.Value
            If Me.GrvModeleRegl.Columns("cre_repartition").OptionsColumn.ReadOnly Then
                Me.GrvModeleRegl.SetFocusedRowCellValue("cre_repartition", 0)
            End If
        End If
    End Sub
    Private Sub GrvModeleRegl_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvModeleRegl.RowUpdated
        Try
            ' Each finished edit of a detail row is committed at once, and a failure is only
            ' logged.
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    Private Sub GrdCtlModeleRegl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlModeleRegl.EmbeddedNavigator.ButtonClick
        Dim cm As CurrencyManager = Me.BindingContext(Me.XpCollLigneRegl)
        ' An empty detail list gives Nothing, which leads to the error message below instead of a
        ' delete.
        Dim currentObj As ORDER.CONDITION_MODELE_REGLEMENT = If(cm.Count > 0, cm.Current, Nothing)
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            If currentObj IsNot Nothing Then
                currentObj.Delete()
                e.Handled = True
                Try
                    Me.UnitOfWork1.CommitChanges()
                Catch ex As Exception
                    ralnono.Core.Messaging.LogMsg(ex)
                End Try
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur traitement.", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Handled = True
            End If
        End If
    End Sub
#End Region

#Region "Functions"
    Private Function getDependance(cmdCode As Integer) As String
        Dim dependance As String = ""
        ' Collects the clients whose cmd_code matches, inside a Using block so the collection is
        ' disposed. The result is a header line followed by one line per client, holding the
        ' client code, a space and cli_facintitule. It is empty when no client matches.
        Using col As New XPCollection(Of ORDER.CLIENT)(Me.UnitOfWork1, New BinaryOperator("cmd_code", cmdCode))
            If col.Count > 0 Then
                dependance = dependance & "Liste des clients rattachés à cette ligne :" & vbCrLf
                For Each obj As ORDER.CLIENT In col
                    dependance = dependance & obj.cli_code & " " & obj.cli_facintitule & vbCrLf
                Next
            End If
        End Using
        Return dependance
    End Function
#End Region

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Try
            ' Close runs only after a successful commit. If the commit throws, the error is logged
            ' and the window stays open with its changes pending.
            Me.UnitOfWork1.CommitChanges()
            Me.Close()
        Catch ex As Exception
            ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    Private Sub BarBtnCondiType_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnCondiType.ItemClick
        Try
            ' The wait form is closed on both the success path and the exception path, so it never
            ' stays on screen. XRUConditionType opens as a sibling MDI child, not as a dialog.
            ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            Dim frm As New XRUConditionType
            frm.MdiParent = Me.MdiParent
            frm.Show()
            ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            ralnono.Core.waitForm.CloseWait(Me)
            ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
