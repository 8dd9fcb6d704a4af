' Edits week types in a master grid and their day parameters in a detail grid, both bound to XPO
' collections that share UnitOfWork1. Focus changes, cell edits and new rows in the master grid
' call RefreshParam, which filters the parameter collection to the focused week type. Updated rows
' in either grid commit the shared unit of work and reload their collection. Each grid's navigator
' does removal itself after a confirmation, and any other navigator button opens a new row in edit
' mode. A week type cannot be removed while parameters or CLIENT_JOUR_LIVRAISON records still
' point to it.
Imports System.Windows.Forms
Imports ZenvaLin.Ralnono
Public Class XRUSemaineType
    ''' <summary>
    ''' Both grids get the same setup calls, each tied to the shared UnitOfWork1.
    ''' </summary>
    Private Sub XRUSemaineType_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvSemaine, UnitOfWork1)
        Ralnono.skin.GridView.InitImgEmbeddedNavigator(GrvSemaine)
        Ralnono.skin.GridView.GridNoFilter(GrvParam, UnitOfWork1)
        Ralnono.skin.GridView.InitImgEmbeddedNavigator(GrvParam)

    End Sub

    ''' <summary>
    ''' Points the detail grid at the focused master row by filtering XpCollParam on its ts_code.
    ''' For example, focusing a week with ts_code 3 sets the criteria ts_code = 3.
    ''' </summary>
    Sub RefreshParam()

        Dim ts_code As Integer = CInt(GrvSemaine.GetFocusedRowCellValue("ts_code"))
        ' A negative code leaves the previous criteria in place, so the detail grid keeps showing
        ' the last filtered week.
        If ts_code >= 0 Then
            Me.XpCollParam.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ts_code", ts_code)
        End If

    End Sub
    Private Sub GrvSemaine_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvSemaine.CellValueChanged
        RefreshParam()
    End Sub
    ''' <summary>
    ''' Keeps the detail grid in step with whichever week row has focus.
    ''' </summary>
    Private Sub GrvSemaine_FocusedRowChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GrvSemaine.FocusedRowChanged
        RefreshParam()
    End Sub

    ''' <summary>
    ''' On a new master row, RefreshParam reads that row's ts_code, and the filter changes only if
    ''' the code is not negative.
    ''' </summary>
    Private Sub GrvSemaine_InitNewRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvSemaine.InitNewRow
        RefreshParam()
    End Sub

    ''' <summary>
    ''' Saves a week row once it has a label.
    ''' </summary>
    Private Sub GrvSemaine_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvSemaine.RowUpdated
        Dim semaine As ORDER.SEMAINE_TYPE = e.Row
        Try
            ' A row without a label is not committed and stays pending in the unit of work, but
            ' the master collection is still reloaded below.
            If (Not IsNothing(semaine.ts_libelle)) Then
                UnitOfWork1.CommitChanges()
                RefreshParam()
            End If
            Me.XpCollSemaineType.Reload()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the week navigator. Remove deletes through the unit of work after a confirmation and
    ''' checks on dependent records, and any other button adds a row.
    ''' </summary>
    Private Sub GrdCtrlSemaine_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtrlSemaine.EmbeddedNavigator.ButtonClick
        'Action Supprimer

        If (e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove) Then

            ' The new-item row has no stored object to look up, so Remove does nothing there.
            If (Not Me.GrvSemaine.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle) Then
                Dim semaine As ORDER.SEMAINE_TYPE = Me.UnitOfWork1.FindObject(Of ORDER.SEMAINE_TYPE)(New DevExpress.Data.Filtering.BinaryOperator("ts_code", Me.GrvSemaine.GetFocusedRowCellValue("ts_code")))

                If semaine IsNot Nothing Then

                    If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer la semaine type " & semaine.ts_libelle & "?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                        ' XpCollParam is filtered by RefreshParam to the focused week, so this
                        ' counts that week's parameters only.
                        If Me.XpCollParam.Count > 0 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show("Suppression impossible, vous devez supprimer les paramétrages associés au préalable.", "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Handled = True
                            Exit Sub
                        End If

                        Dim XpCollJourLiv As New DevExpress.Xpo.XPCollection(Of ORDER.CLIENT_JOUR_LIVRAISON)(Me.UnitOfWork1)
                        ' Compares the reference key with the week object itself to find records
                        ' that still use it.
                        XpCollJourLiv.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ts_code!Key", semaine)
                        If XpCollJourLiv.Count > 0 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show("Suppression impossible, vous devez supprimer les paramétrages associés aux fournisseurs", "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            e.Handled = True
                            XpCollJourLiv.Dispose()
                            Exit Sub
                        End If
                        XpCollJourLiv.Dispose()


                        ' Delete marks the object, PurgeDeletedObjects removes objects marked as
                        ' deleted, and CommitChanges writes the unit of work. A failure here is
                        ' only logged.
                        Try
                            UnitOfWork1.Delete(semaine)
                            Me.UnitOfWork1.PurgeDeletedObjects()
                            Me.UnitOfWork1.CommitChanges()

                        Catch ex As Exception
                            Ralnono.Core.Messaging.LogMsg(ex)

                        End Try

                    End If

                End If

                ' Set whether or not the user confirmed, so the grid never removes the row on its
                ' own and deletion goes only through the unit of work.
                e.Handled = True
            End If

        Else
            ' Reached for every navigator button other than Remove. It adds a row and opens the
            ' editor on the label column.
            Try
                Me.GrvSemaine.AddNewRow()
                Me.GrvSemaine.FocusedColumn = colts_libelle
                Me.GrvSemaine.ShowEditor()
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Links a new parameter row to the focused week by setting its reference key to that week's
    ''' code.
    ''' </summary>
    Private Sub GrvParam_InitNewRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvParam.InitNewRow
        Dim semaine_type As Integer = CInt(Me.GrvSemaine.GetFocusedRowCellValue("ts_code"))
        ' With no positive code a warning is shown and the key is left unset, while the new row
        ' itself stays open.
        If (semaine_type <= 0) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Vous devez sélectionner un type de semaine", "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Me.GrvParam.SetFocusedRowCellValue("ts_code!Key", semaine_type)
        End If

    End Sub

    ''' <summary>
    ''' Keeps the label columns in step with the day numbers by using the display text of the day
    ''' combo editor. For example, changing numJour writes that value's combo caption into libJour.
    ''' </summary>
    Private Sub GrvParam_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvParam.CellValueChanged
        Try
            Select Case e.Column.FieldName
                Case "numJour"
                    Me.GrvParam.SetFocusedRowCellValue("libJour", Me.RptImgCmbJour.GetDisplayText(Me.GrvParam.GetFocusedRowCellValue("numJour")))
                Case "numJourCde"
                    Me.GrvParam.SetFocusedRowCellValue("libJourCde", Me.RptImgCmbJour.GetDisplayText(Me.GrvParam.GetFocusedRowCellValue("numJourCde")))
            End Select

        Catch ex As Exception

            Ralnono.Core.Messaging.LogMsg(ex)

        End Try

    End Sub

    ''' <summary>
    ''' CommitChanges saves the whole shared unit of work, so pending week edits are written along
    ''' with the parameter. The reload then refreshes the filtered collection.
    ''' </summary>
    Private Sub GrvParam_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvParam.RowUpdated
        Dim p As ORDER.SEMAINE_PARAM = e.Row
        Try
            Me.UnitOfWork1.CommitChanges()
            Me.XpCollParam.Reload()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the week navigator, except there are no checks on dependent records before the
    ''' delete.
    ''' </summary>
    Private Sub GrdCtlParam_EmbeddedNavigator_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlParam.EmbeddedNavigator.ButtonClick
        'Action Supprimer

        If (e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove) Then

            ' Skips the new-item row, which has no stored object yet.
            If (Not Me.GrvParam.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle) Then
                Dim semaineParam As ORDER.SEMAINE_PARAM = Me.UnitOfWork1.FindObject(Of ORDER.SEMAINE_PARAM)(New DevExpress.Data.Filtering.BinaryOperator("sp_code", Me.GrvParam.GetFocusedRowCellValue("sp_code")))

                If semaineParam IsNot Nothing Then

                    If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer la sous-famille ce paramétrage ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                        Try
                            UnitOfWork1.Delete(semaineParam)
                            Me.UnitOfWork1.PurgeDeletedObjects()
                            Me.UnitOfWork1.CommitChanges()


                        Catch ex As Exception

                            Ralnono.Core.Messaging.LogMsg(ex)

                        End Try

                    End If

                End If

                ' Keeps the grid from removing the row itself, whatever the user answered.
                e.Handled = True
            End If

        Else

            ' Any non-Remove button starts a new parameter row, and GrvParam_InitNewRow then fills
            ' in its week key.
            Try
                Me.GrvParam.AddNewRow()
                Me.GrvParam.FocusedColumn = colnumJour
                Me.GrvParam.ShowEditor()
            Catch ex As Exception

                Ralnono.Core.Messaging.LogMsg(ex)

            End Try
        End If

    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits pending edits first, so the new row starts in a unit of work with no earlier pending
    ''' changes.
    ''' </summary>
    Private Sub BarBtnAjouter_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Me.UnitOfWork1.CommitChanges()
            Me.GrvSemaine.AddNewRow()
            Me.GrvSemaine.FocusedColumn = colts_libelle
            Me.GrvSemaine.ShowEditor()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused week after a confirmation. Unlike the navigator path, it checks only
    ''' CLIENT_JOUR_LIVRAISON records and filters them by the ts_code value rather than the object.
    ''' </summary>
    Private Sub BarBtnSupprimer_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim semaine As ORDER.SEMAINE_TYPE = Me.UnitOfWork1.FindObject(Of ORDER.SEMAINE_TYPE)(New DevExpress.Data.Filtering.BinaryOperator("ts_code", Me.GrvSemaine.GetFocusedRowCellValue("ts_code")))
            If Not IsNothing(semaine) Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous supprimer cette semaine type : " & semaine.ts_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Dim XpCollJourLiv As New DevExpress.Xpo.XPCollection(Of ORDER.CLIENT_JOUR_LIVRAISON)(Me.UnitOfWork1)
                    ' Here the key is compared with the numeric code, where the navigator path
                    ' passes the object.
                    XpCollJourLiv.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ts_code!Key", semaine.ts_code)
                    If XpCollJourLiv.Count > 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Cette semaine type est lié à un ou plusieurs fournisseur(s)", "Suppression impossible", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                        XpCollJourLiv.Dispose()
                        Exit Sub
                    End If
                    XpCollJourLiv.Dispose()

                    Me.UnitOfWork1.Delete(semaine)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()
                    ' After the commit the master collection is disposed rather than reloaded.
                    Me.XpCollSemaineType.Dispose()


                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

End Class
