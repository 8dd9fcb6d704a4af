' Shows weekly capacity records for the chosen year in a grid, with every read and write going
' through one XPO UnitOfWork. Picking a year filters the collection and shows the grid. Each
' edited row is committed as soon as it validates. One button creates or refreshes a capacity
' record for each week of the year and each operation whose order is not zero. Another button
' writes a single time value into every grid row.
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Public Class Xcapacite

    Private Sub Xcapacite_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridFilter(GrvCapacite, UnitOfWork1)

        GrvCapacite.OptionsView.ShowFooter = True
    End Sub

    Private Sub GrvCapacite_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvCapacite.ValidateRow
        Try
            ' Each validated row is saved at once; a failed commit is logged and the row is
            ' not accepted.
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            e.Valid = False
            e.ErrorText = ex.Message
        End Try

    End Sub

    Private Sub SplInitAnnee_Click(sender As Object, e As EventArgs) Handles SplInitAnnee.Click
        ' Weeks come from the year currently chosen in LkpAnnee, and operations whose ope_ordre is
        ' 0 are excluded.
        Dim xcollsemaine As New XPCollection(Of P_ANNEESEMAINE)(Me.UnitOfWork1, New BinaryOperator("cas_annee", LkpAnnee.EditValue))
        Dim xcollope As New XPCollection(Of OPERATION)(Me.UnitOfWork1, New BinaryOperator("ope_ordre", 0, BinaryOperatorType.NotEqual))
        Dim cap As CAPACITE

        For Each semaine As P_ANNEESEMAINE In xcollsemaine
            For Each ope As OPERATION In xcollope
                ' A record is looked up by week start date and operation code, so rerunning
                ' updates existing rows instead of duplicating them; for example, 52 weeks and 10
                ' operations give at most 520 records.
                cap = Me.UnitOfWork1.FindObject(Of CAPACITE)(CriteriaOperator.And(New BinaryOperator("cap_date", semaine.cas_premierjour), New BinaryOperator("ope_code", ope.ope_code)))
                If IsNothing(cap) Then
                    cap = New CAPACITE(Me.UnitOfWork1)
                    cap.cap_annee = semaine.cas_annee
                    cap.cap_semaine = semaine.cas_semaine
                    cap.cap_date = semaine.cas_premierjour
                    cap.cap_datefin = semaine.cas_dernierjour
                    cap.ope_code = ope.ope_code
                End If
                ' Production time is refreshed for new and existing records alike, and everything
                ' is saved by the one commit after the loops.
                cap.MajTempsProd(Me.UnitOfWork1)
            Next ope
        Next semaine
        Me.UnitOfWork1.CommitChanges()
        ' The grid collection is reloaded so the generated rows appear.
        Me.XpCollCapacite.Reload()
        xcollsemaine.Dispose()
        xcollope.Dispose()
        XtraMessageBox.Show("Fin de la génération des semaines de capacité", "Fin du traitement", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SplMajGlobal_Click(sender As Object, e As EventArgs) Handles SplMajGlobal.Click
        If GrvCapacite.RowCount > 0 Then
            Dim i, TotalRow As Integer
            Dim iTemps As Double = CDbl(TxtTemps.EditValue)
            If XtraMessageBox.Show("Voulez-vous mettre à jour tous les éléments?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                ' TotalRow is fixed before the loop, and focus walks from the first row,
                ' committing each row separately.
                GrvCapacite.MoveFirst()
                TotalRow = GrvCapacite.RowCount
                For i = 1 To TotalRow
                    GrvCapacite.SetFocusedRowCellValue("cap_temps", iTemps)
                    Me.UnitOfWork1.CommitChanges()
                    Application.DoEvents()
                    GrvCapacite.MoveNext()
                Next
                Ralnono.Core.waitForm.CloseWait(Me)
                MsgBox("Terminé", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub LkpAnnee_EditValueChanged(sender As Object, e As EventArgs) Handles LkpAnnee.EditValueChanged
        ' The grid becomes visible here, once a year has been selected.
        Me.XpCollCapacite.Criteria = New BinaryOperator("cap_annee", LkpAnnee.EditValue)
        GrdCtlCapacite.Visible = True
    End Sub
End Class
