' Displays and edits the payment schedule (instalments) of one document header, which is looked up
' by code when the form loads. Load finds the header in UnitOfWork1, filters XpCollDocEcheancier
' to its instalments and decides whether the grid offers a new-item row. Row edits go through
' ValidateRow or validRow, which keep at most one balancing (deh_solde) instalment and distinct
' day counts. They then save the row, commit, let the header recompute its schedule with
' calculEcheance, commit again and re-filter through MajEcheance. Valider closes the form only
' when verifEcheance finds the instalments add up to the header's doe_montantHT.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports LumisCore

Public Class XRUEcheancier

    ''' <summary>
    ''' Header whose schedule is edited, set only in Load. The grid handlers, validRow,
    ''' MajModeReglement and delete dereference it without a null check, so they depend on Load
    ''' having found it.
    ''' </summary>
    Private m_oEntete As ORDER.DOCENTETE
    ''' <summary>
    ''' Header code passed to the constructor; it is read once, by the lookup in Load.
    ''' </summary>
    Private m_codeEntete As Integer

    ''' <summary>
    ''' Only stores the code. The lookup waits until Load, so a form built for a code with no header
    ''' still opens, then shows a message and closes itself.
    ''' </summary>
    Public Sub New(codeEntete As Integer)
        Me.InitializeComponent()
        Me.m_codeEntete = codeEntete
    End Sub

    Private Sub XRUEcheancier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(Me.GrvEcheancier, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridNoButton(Me.GrdCtlEcheancier)

        m_oEntete = Me.UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New BinaryOperator("doe_code", m_codeEntete))
        If IsNothing(m_oEntete) Then
            XtraMessageBox.Show("Aucune en-tête de document associé", "Echéancier", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            ' A validated document loses the delete button; adding and editing rows are not
            ' blocked here.
            If m_oEntete.doe_estDocValide Then
                BarBtnSupprimer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' Filters on the key of the doe_code reference, so only this header's instalments are
            ' listed.
            Me.XpCollDocEcheancier.Criteria = New BinaryOperator("doe_code!Key", m_oEntete.doe_code)

            ' Exactly one instalment hides the new-item row; any other count shows it at the
            ' bottom. For example, 0 rows lets the user add the first one, and 2 rows lets them
            ' add a third. The delete handler repeats the same rule after it removes a row.
            If XpCollDocEcheancier.Count = 1 Then
                Me.GrvEcheancier.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
            Else
                Me.GrvEcheancier.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
            End If

            Me.XpCollDocEcheancier.Reload()
        End If
    End Sub


    ''' <summary>
    ''' Re-filters the collection on the given header code and re-enables loading. The save and
    ''' delete paths call it after calculEcheance so the grid shows the recomputed rows.
    ''' </summary>
    Public Sub MajEcheance(CodePiece As Integer)
        Me.XpCollDocEcheancier.Criteria = New BinaryOperator("doe_code", CodePiece)
        Me.XpCollDocEcheancier.LoadingEnabled = True
    End Sub

    ''' <summary>
    ''' Returns True when there is no header, or when the instalment amounts add up exactly to
    ''' doe_montantHT, with no rounding tolerance. For example, a header of 1000 with rows of 600
    ''' and 400 passes, while 600 and 300 shows the message and returns False. An empty schedule
    ''' fails with its own message.
    ''' </summary>
    Public Function verifEcheance() As Boolean
        Try
            Dim valid = True
            Dim Total As New Decimal(0)
            Dim errMsg As String = ""

            If Not m_oEntete Is Nothing Then
                If Me.XpCollDocEcheancier.Count > 0 Then
                    For Each echeance As ORDER.DOCECHEANCIER In Me.XpCollDocEcheancier
                        ' A zero-amount instalment on a positive header stops the summing at once
                        ' and records the error.
                        If echeance.deh_montantEcheance = 0 And m_oEntete.doe_montantHT > 0 Then
                            valid = False
                            errMsg = "-> Incohérence entre le montant échéance et le montant TTC." & Chr(13) & Chr(10)
                            Exit For
                        End If
                        Total += echeance.deh_montantEcheance
                    Next
                    If Total = m_oEntete.doe_montantHT Then
                        Return True
                    End If
                    valid = False
                    errMsg = "-> Incohérence entre le montant échéance et le montant TTC." & Chr(13) & Chr(10)
                Else
                    valid = False
                    errMsg = " -> Un échéancier est obligatoire." & Chr(13) & Chr(10)
                End If
                If valid = False Then
                    XtraMessageBox.Show("Erreur sur l'échéancier : " & Chr(13) & Chr(10) & errMsg, "Vérification Echéancier", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A new row copies the header fields and starts as one balancing instalment for the whole
    ''' doe_montantHT. doe_tiers is left empty when the header has no tiers.
    ''' </summary>
    Private Sub GrvEcheancier_InitNewRow(sender As Object, e As Views.Grid.InitNewRowEventArgs) Handles GrvEcheancier.InitNewRow
        If Not IsNothing(m_oEntete.doe_tiers) Then Me.GrvEcheancier.SetFocusedRowCellValue("doe_tiers", m_oEntete.doe_tiers.cli_code)
        Me.GrvEcheancier.SetFocusedRowCellValue("doe_code!Key", m_oEntete.doe_code)
        Me.GrvEcheancier.SetFocusedRowCellValue("dot_code", m_oEntete.dot_code)
        Me.GrvEcheancier.SetFocusedRowCellValue("doe_piece", m_oEntete.doe_piece)
        Me.GrvEcheancier.SetFocusedRowCellValue("doe_date", m_oEntete.doe_date)
        Me.GrvEcheancier.SetFocusedRowCellValue("deh_dateEcheance", m_oEntete.doe_date)
        Me.GrvEcheancier.SetFocusedRowCellValue("deh_solde", True)
        Me.GrvEcheancier.SetFocusedRowCellValue("deh_montantEcheance", m_oEntete.doe_montantHT)
        Me.GrvEcheancier.SetFocusedRowCellValue("doe_montantTTC", m_oEntete.doe_montantHT)
    End Sub

    Private Sub GrvEcheancier_CellValueChanged(sender As Object, e As Views.Base.CellValueChangedEventArgs) Handles GrvEcheancier.CellValueChanged
        Dim ErrorText As String = ""
        ' Ticking deh_solde sets deh_repartition to 0 on the focused row, so a balancing
        ' instalment keeps no repartition value.
        If e.Column.FieldName = "deh_solde" Then
            If e.Value = True Then
                Me.GrvEcheancier.SetFocusedRowCellValue("deh_repartition", 0)
            End If
        End If

        ' Changing the payment condition copies that condition model's fields onto the row object
        ' and commits. It then runs validRow, which saves the row and recomputes the schedule, and
        ' shows any error in a message box without undoing the change.
        If e.Column.FieldName = Me.colcmd_code.FieldName Then
            Dim oCurrEcheance As ORDER.DOCECHEANCIER = GrvEcheancier.GetRow(e.RowHandle)
            If Not IsNothing(oCurrEcheance) Then
                Dim modeleReg As ORDER.CONDITION_MODELE_REGLEMENT
                ' The model is looked up from the focused row's cmd_code, not from e.RowHandle.
                modeleReg = Me.UnitOfWork1.FindObject(Of ORDER.CONDITION_MODELE_REGLEMENT)(New BinaryOperator("cmd_code", Me.GrvEcheancier.GetFocusedRowCellValue("cmd_code")))
                If Not IsNothing(modeleReg) Then
                    oCurrEcheance.mre_code = modeleReg.mre_code
                    oCurrEcheance.deh_type = modeleReg.cte_code.cte_code
                    oCurrEcheance.deh_NbJour = modeleReg.cre_nbJour
                    oCurrEcheance.deh_leJour = modeleReg.cre_leJour
                    oCurrEcheance.deh_repartition = modeleReg.cre_repartition
                    oCurrEcheance.deh_solde = modeleReg.cre_solde
                End If
            End If
            ' Commits even when no matching model was found.
            Me.UnitOfWork1.CommitChanges()

            validRow(e.RowHandle, ErrorText)
            If Not (String.IsNullOrEmpty(ErrorText)) Then
                XtraMessageBox.Show(ErrorText, "Erreurs", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The payment-mode column is read-only whenever the focused handle resolves to a row object,
    ''' and editable otherwise.
    ''' </summary>
    Private Sub GrvEcheancier_FocusedRowChanged(sender As Object, e As Views.Base.FocusedRowChangedEventArgs) Handles GrvEcheancier.FocusedRowChanged
        Dim oEcheance As ORDER.DOCECHEANCIER
        oEcheance = GrvEcheancier.GetRow(e.FocusedRowHandle)
        If Not oEcheance Is Nothing Then
            colmre_code.OptionsColumn.ReadOnly = True
        Else
            colmre_code.OptionsColumn.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Commit failures here are only logged; the grid is not told.
    ''' </summary>
    Private Sub GrvEcheancier_RowUpdated(sender As Object, e As Views.Base.RowObjectEventArgs) Handles GrvEcheancier.RowUpdated
        Try
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rules applied: deh_type is required. A balancing row clears deh_solde on every other row. A
    ''' single row is forced to be balancing. A deh_NbJour of 0 or more must not match another
    ''' row's. For example, with rows at 30 and 60 days, saving a third row at 30 is rejected. A
    ''' negative day count skips the duplicate check.
    ''' </summary>
    Private Sub GrvEcheancier_ValidateRow(sender As Object, e As Views.Base.ValidateRowEventArgs) Handles GrvEcheancier.ValidateRow
        If Not Me.GrvEcheancier.GetRowCellValue(e.RowHandle, "deh_type") Is Nothing Then
            If CBool(Me.GrvEcheancier.GetRowCellValue(e.RowHandle, "deh_solde")) Then
                For Each oCurrEcheance As ORDER.DOCECHEANCIER In XpCollDocEcheancier
                    ' Rows are matched on deh_code, so the row being validated is never compared
                    ' with itself.
                    If oCurrEcheance.deh_code <> CInt(Me.GrvEcheancier.GetRowCellValue(e.RowHandle, "deh_code")) And oCurrEcheance.deh_solde Then
                        oCurrEcheance.deh_solde = False
                    End If
                Next
                e.Valid = True
            End If
            If Me.XpCollDocEcheancier.Count = 1 Then
                Me.GrvEcheancier.SetRowCellValue(e.RowHandle, "deh_solde", True)
            End If

            If CInt(Me.GrvEcheancier.GetRowCellValue(e.RowHandle, "deh_NbJour")) >= 0 Then
                For Each oCurrEcheance As ORDER.DOCECHEANCIER In XpCollDocEcheancier
                    If oCurrEcheance.deh_code <> CInt(Me.GrvEcheancier.GetRowCellValue(e.RowHandle, "deh_code")) And oCurrEcheance.deh_NbJour = CInt(Me.GrvEcheancier.GetRowCellValue(e.RowHandle, "deh_NbJour")) Then
                        e.Valid = False
                        e.ErrorText = "Il ne peut y avoir plusieurs échéances au même nombre de jours."
                        Exit For
                    End If
                Next
            End If
        Else
            e.Valid = False
            e.ErrorText = "Le champs type est obligatoire."
        End If

        ' The row is committed before calculEcheance runs, and the second commit persists what
        ' calculEcheance changed in the unit of work.
        If e.Valid Then
            Try
                Dim echeance = CType(Me.GrvEcheancier.GetRow(e.RowHandle), ORDER.DOCECHEANCIER)
                echeance.Save()
                Me.UnitOfWork1.CommitChanges()
                m_oEntete.calculEcheance(Me.UnitOfWork1)
                Me.UnitOfWork1.CommitChanges()
                MajEcheance(m_oEntete.doe_code)
                Dim total As Integer = 0
                For Each oCurrECH As ORDER.DOCECHEANCIER In XpCollDocEcheancier
                    ' Code 6 is allowed on at most one instalment. A second one only raises a
                    ' message and refocuses the row; the row stays saved. A row with no payment
                    ' mode is skipped, and the remaining rows are still checked.
                    If Not IsNothing(oCurrECH.mre_code) AndAlso oCurrECH.mre_code.mre_code = ModeDePaiement.ModeDePaiement_6_Traite_Acceptee Then
                        total += 1
                        If total > 1 Then
                            XtraMessageBox.Show("En traite acceptée, une seule échéance est autorisée.", "Saisie invalide", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.GrvEcheancier.FocusedRowHandle = e.RowHandle
                            Exit For
                        End If
                    End If
                Next

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                ' An exception marks the row invalid, so the grid keeps the user on it.
                e.Valid = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rules as ValidateRow, but reports through the return value and msgError
    ''' instead of the event arguments. msgError is left untouched when the row passes.
    ''' CellValueChanged calls it after a payment condition changes.
    ''' </summary>
    Public Function validRow(rowHandle As Integer, ByRef msgError As String) As Boolean
        Dim _return As Boolean = True
        If Not Me.GrvEcheancier.GetRowCellValue(rowHandle, "deh_type") Is Nothing Then
            If CBool(Me.GrvEcheancier.GetRowCellValue(rowHandle, "deh_solde")) Then
                For Each oCurrEcheance As ORDER.DOCECHEANCIER In XpCollDocEcheancier
                    If oCurrEcheance.deh_code <> CInt(Me.GrvEcheancier.GetRowCellValue(rowHandle, "deh_code")) And oCurrEcheance.deh_solde Then
                        oCurrEcheance.deh_solde = False
                    End If
                Next
                _return = True
            End If
            If Me.XpCollDocEcheancier.Count = 1 Then
                Me.GrvEcheancier.SetRowCellValue(rowHandle, "deh_solde", True)
            End If

            If CInt(Me.GrvEcheancier.GetRowCellValue(rowHandle, "deh_NbJour")) >= 0 Then
                For Each oCurrEcheance As ORDER.DOCECHEANCIER In XpCollDocEcheancier
                    If oCurrEcheance.deh_code <> CInt(Me.GrvEcheancier.GetRowCellValue(rowHandle, "deh_code")) And oCurrEcheance.deh_NbJour = CInt(Me.GrvEcheancier.GetRowCellValue(rowHandle, "deh_NbJour")) Then
                        msgError = "Il ne peut y avoir plusieurs échéances au même nombre de jours."
                        _return = False
                        Exit For
                    End If
                Next
            End If
        Else
            _return = False
            msgError = "Le champs type est obligatoire."
        End If

        ' On success it takes the same save, recompute and re-filter path as ValidateRow,
        ' including the single acceptance-bill check.
        If _return Then

            Try
                Dim echeance = CType(Me.GrvEcheancier.GetRow(rowHandle), ORDER.DOCECHEANCIER)
                echeance.Save()
                Me.UnitOfWork1.CommitChanges()
                m_oEntete.calculEcheance(Me.UnitOfWork1)
                Me.UnitOfWork1.CommitChanges()
                MajEcheance(m_oEntete.doe_code)
                Dim total As Integer = 0
                For Each oCurrECH As ORDER.DOCECHEANCIER In XpCollDocEcheancier
                    If Not IsNothing(oCurrECH.mre_code) AndAlso oCurrECH.mre_code.mre_code = ModeDePaiement.ModeDePaiement_6_Traite_Acceptee Then
                        total += 1
                        If total > 1 Then
                            XtraMessageBox.Show("En traite acceptée, une seule échéance est autorisée.", "Saisie invalide", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.GrvEcheancier.FocusedRowHandle = rowHandle
                            Exit For
                        End If
                    End If
                Next

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                ' A failure during saving returns False with msgError unset; the exception is only
                ' logged.
                Return False

            End Try
        End If
        Return _return

    End Function

    ''' <summary>
    ''' Fills the focused row from the condition model numbered numReglement, and only when the
    ''' header has a tiers. It neither saves nor commits; that is left to the grid's own validation.
    ''' </summary>
    Public Sub MajModeReglement(numReglement As Integer)
        Try
            If Not IsNothing(m_oEntete.doe_tiers) Then
                Me.GrvEcheancier.SetFocusedRowCellValue("cli_code!Key", m_oEntete.doe_tiers.cli_code)
                Dim modeleReg As ORDER.CONDITION_MODELE_REGLEMENT
                modeleReg = Me.UnitOfWork1.FindObject(Of ORDER.CONDITION_MODELE_REGLEMENT)(New BinaryOperator("cmd_code", numReglement))
                If Not IsNothing(modeleReg) Then
                    ' The "!Key" field names set the key of a reference field rather than an
                    ' object.
                    Me.GrvEcheancier.SetFocusedRowCellValue("mre_code!Key", modeleReg.mre_code.mre_code)
                    Me.GrvEcheancier.SetFocusedRowCellValue("deh_type", modeleReg.cte_code.cte_code)
                    Me.GrvEcheancier.SetFocusedRowCellValue("deh_nbJour", modeleReg.cre_nbJour)
                    Me.GrvEcheancier.SetFocusedRowCellValue("deh_leJour", modeleReg.cre_leJour)
                    Me.GrvEcheancier.SetFocusedRowCellValue("deh_repartition", modeleReg.cre_repartition)
                    Me.GrvEcheancier.SetFocusedRowCellValue("deh_solde", modeleReg.cre_solde)
                End If
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the focused instalment, purges and commits. If the deleted row
    ''' was the balancing one, the first remaining row becomes balancing with repartition 0. The
    ''' schedule is then recomputed, committed and re-filtered, and the new-item row is shown or
    ''' hidden by the same rule as in Load.
    ''' </summary>
    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick

        If Me.GrvEcheancier.RowCount > 0 Then
            If XtraMessageBox.Show("Etes vous sûr de vouloir supprimer cette échéance?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim oCurrEcheance As ORDER.DOCECHEANCIER
                oCurrEcheance = Me.UnitOfWork1.FindObject(Of ORDER.DOCECHEANCIER)(New BinaryOperator("deh_code", Me.GrvEcheancier.GetFocusedRowCellValue("deh_code")))
                If Not IsNothing(oCurrEcheance) Then
                    ' The code is kept before the delete so the loop below can skip that row.
                    Dim indexEcheance As Integer = oCurrEcheance.deh_code
                    Me.UnitOfWork1.Delete(oCurrEcheance)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()
                    Me.XpCollDocEcheancier.Reload()


                    ' The deleted object's in-memory deh_solde value is what decides whether
                    ' another row must take over the balance.
                    If oCurrEcheance.deh_solde = True Then

                        For Each oCurrEcheanceP As ORDER.DOCECHEANCIER In XpCollDocEcheancier
                            If oCurrEcheanceP.deh_code <> indexEcheance Then
                                oCurrEcheanceP.deh_solde = True
                                oCurrEcheanceP.deh_repartition = 0
                                Exit For
                            End If
                        Next
                    End If

                    Try
                        m_oEntete.calculEcheance(Me.UnitOfWork1)
                        Me.UnitOfWork1.CommitChanges()
                        MajEcheance(m_oEntete.doe_code)
                        ' With one row left the new-item row is hidden; otherwise it is shown at
                        ' the bottom.
                        If Me.XpCollDocEcheancier.Count = 1 Then
                            Me.GrvEcheancier.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
                        Else
                            Me.GrvEcheancier.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
                        End If
                        Me.XpCollDocEcheancier.Reload()
                    Catch ex As Exception
                        Ralnono.Core.Messaging.LogMsg(ex)
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without running verifEcheance.
    ''' </summary>
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form closes only when the schedule passes verifEcheance; otherwise the message is shown
    ''' and the form stays open.
    ''' </summary>
    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        If Me.verifEcheance Then
            Me.Close()
        End If
    End Sub
End Class
