' Edits one manufacturing order and its lines, picked by the code given to the constructor. On
' load the order collection is filtered to that code, and the current order's lines are bound to
' the grid through UnitOfWork1. Grid edits fill line fields from the chosen operation and commit
' each updated row. Validating commits again and recalculates the load before closing. A dialog
' opens for the focused line.
Imports ZenvaLin.Ralnono.skin
Imports DevExpress.Xpo

Public Class XOfabFiche
    Private m_codeof As String

    Sub New(codeof As String)
        InitializeComponent()
        m_codeof = codeof
    End Sub

    Private Sub XOfabFiche_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A null or empty code skips all setup, so the grid stays unbound.
        If Not String.IsNullOrEmpty(m_codeof) Then
            Me.XpCollOFfab.Criteria = New DevExpress.Data.Filtering.BinaryOperator("of_code", m_codeof)
            ' The binding's current object in the freshly filtered collection is taken as the
            ' order being edited.
            Dim mOf As ORDER.OFAB = Me.BindingContext(XpCollOFfab).Current
            Me.Text = "Ordre de Fabrication " & mOf.of_code

            ' The grid shows the order's own line collection, so edited rows belong to this order.
            Me.GrdLignes.DataSource = mOf.OFAB_LIGNEs
            GridNoFilter(Me.GrvLignes, UnitOfWork1)
            initControl(DataLayoutControl1, UnitOfWork1)
            Me.GrvLignes.OptionsView.ShowFooter = True
            Me.GrvLignes.OptionsSelection.EnableAppearanceHideSelection = False
            Me.GrvLignes.OptionsSelection.EnableAppearanceFocusedRow = False
            Me.GrvLignes.OptionsSelection.EnableAppearanceFocusedRow = False
        End If
    End Sub

    Private Sub SplValider_Click(sender As Object, e As EventArgs) Handles SplValider.Click
        Try
            Me.UnitOfWork1.CommitChanges()
            ' The lines' time is then spread over the weeks before the due date.
            CType(Me.BindingContext(XpCollOFfab).Current, ORDER.OFAB).CalculCharge(UnitOfWork1, "")
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return
        End Try
        ' The form closes only when the commit succeeded; a failure is logged and shown, and the
        ' form stays open.
        Me.Close()
    End Sub

    Private Sub SplAnnuler_Click(sender As Object, e As EventArgs) Handles SplAnnuler.Click
        Me.Close()
    End Sub

    Private Sub GrvLignes_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GrvLignes.CellValueChanged
        ' Only the operation key column triggers this. The operation is looked up by code in the
        ' same unit of work, and its label, order and hourly rate are copied onto the focused row.
        ' If no operation matches, the row is left unchanged.
        If e.Column.FieldName = "ope_code!Key" Then
            Dim mOperation As ORDER.OPERATION = UnitOfWork1.FindObject(Of ORDER.OPERATION)(New DevExpress.Data.Filtering.BinaryOperator("ope_code", e.Value))

            If Not IsNothing(mOperation) Then
                Me.GrvLignes.SetFocusedRowCellValue("ofl_libelle", mOperation.ope_libelle)
                Me.GrvLignes.SetFocusedRowCellValue("ofl_ordre", mOperation.ope_ordre)
                Me.GrvLignes.SetFocusedRowCellValue("ofl_tauxHoraire", mOperation.ope_tauxHoraire)
            End If
        End If
    End Sub

    Private Sub GrvLignes_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GrvLignes.InitNewRow
        ' New rows take the order code from the code editor, which links them to this order.
        Me.GrvLignes.SetFocusedRowCellValue("of_code!Key", Me.of_codeTextEdit.EditValue)
    End Sub

    Private Sub GrvLignes_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvLignes.RowUpdated
        Try
            ' Each finished row edit is committed at once, and a failure here is only logged.
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' A line code of zero or less opens nothing.
        Dim mCodeLigne As Integer = CInt(Me.GrvLignes.GetFocusedRowCellValue("ofl_code"))
        If mCodeLigne > 0 Then
            Dim mFrm As New XofabLigneCharge(mCodeLigne)
            mFrm.ShowDialog()
        End If
    End Sub

    Private Sub GrdLignes_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdLignes.EmbeddedNavigator.ButtonClick

    End Sub
End Class
