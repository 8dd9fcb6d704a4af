' Records manual clock-in and clock-out entries for an employee against a manufacturing order and
' an operation. Field lookups replace the "---" labels with descriptions, SaisieIsValid checks
' those labels, and PointageDepointage either closes the employee's open PRODUCTION record or
' creates a new one, committing through UnitOfWork1. Closing a record refreshes weekly capacity
' and order production times, while opening one stores the employee's last order and operation.
' m_employe must be set before PointageDepointage runs and is cleared at its end, and
' m_dateprochainpointage carries a clock-out instant into the next clock-in so consecutive periods
' join without a gap.
Partial Public Class XPointageManuel
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts every label back to the "---" state that SaisieIsValid rejects and disables both action
    ''' buttons, so a new entry must be looked up again before it can be submitted.
    ''' </summary>
    Public Sub NewPointage()
        TxtCodeEmploye.Text = ""
        TxtNomEmploye.Text = "---"
        Txtinitiales.Text = ""
        TxtOrdreFabrication.Text = ""
        TxtLibArticle.Text = "---"
        TxtLibOperation.Text = "---"
        TxtCodeOperation.Text = ""
        MemoInformations.Text = ""
        m_mode = ""
        LayoutControlCodeEmploye.Control.Focus()
        SplPointage.Enabled = False
        SplDepointage.Enabled = False
    End Sub

    Public Sub ActualiseHisto()
        ' Limits the history grid to production records last modified by the current user.
        XpCollProduction.Criteria = New DevExpress.Data.Filtering.BinaryOperator("pro_userModification", My.User.Name)
    End Sub

    ''' <summary>
    ''' The three checks run independently, so every failing message is appended to MemoInformations
    ''' on its own line instead of stopping at the first.
    ''' </summary>
    Public Function SaisieIsValid() As Boolean
        SaisieIsValid = True

        ' The "---" placeholder is what a failed lookup leaves behind.
        If TxtNomEmploye.Text.StartsWith("---", StringComparison.Ordinal) Then
            SaisieIsValid = False
            MemoInformations.Text = MemoInformations.Text & vbCrLf & "Le code employé ou les initiales ne sont pas valides."
        End If
        If TxtLibArticle.Text.StartsWith("---", StringComparison.Ordinal) Then
            SaisieIsValid = False
            MemoInformations.Text = MemoInformations.Text & vbCrLf & "L'ordre de fabrication n'est pas valide."
        End If
        If TxtLibOperation.Text.StartsWith("---", StringComparison.Ordinal) Then
            SaisieIsValid = False
            MemoInformations.Text = MemoInformations.Text & vbCrLf & "L'opération n'est pas valide."
        End If

        Return SaisieIsValid
    End Function

    Private Sub SplPointage_Click(sender As System.Object, e As System.EventArgs) Handles SplPointage.Click
        PointageDepointage()
    End Sub

    Public Sub PointageDepointage()
        Dim datePointage As DateTime = Nothing
        Dim uneCapacite As ZenvaLin.ORDER.CAPACITE

        If SaisieIsValid() = False Then
            TxtCodeEmploye.Focus()
            TxtCodeEmploye.SelectAll()
            Exit Sub
        End If

        ' One timestamp serves as the end of a closed period and as the carried start of the next
        ' one.
        datePointage = Now()
        ' An open record means this entry is a clock-out; Nothing means a clock-in.
        m_pointage = m_employe.PointageEnCours(UnitOfWork1)

        If IsNothing(m_pointage) = False Then           'il s'agit d'un depointage
            m_pointage.emp_code = m_employe
            m_pointage.of_code = UnitOfWork1.FindObject(Of ORDER.OFAB)(New DevExpress.Data.Filtering.BinaryOperator("of_code", TxtOrdreFabrication.Text))
            m_pointage.ope_code = UnitOfWork1.FindObject(Of ORDER.OPERATION)(New DevExpress.Data.Filtering.BinaryOperator("ope_code", TxtCodeOperation.Text))
            m_pointage.pro_datefin = datePointage
            m_pointage.pro_type = "MANUEL"

            ' Elapsed seconds become hours rounded to two decimals, e.g. 5,430 seconds gives
            ' 1.5083, stored as 1.51.
            Dim secs As Integer = CInt(DateDiff(DateInterval.Second, m_pointage.pro_datedeb, datePointage))
            m_pointage.pro_temps = CDec(Math.Round(secs / 3600, 2))

            m_pointage.pro_dateModification = Now()
            m_pointage.pro_userModification = My.User.Name
            Try
                ' The closed period is committed before the weekly capacity and order totals are
                ' recomputed. A failed commit is dropped and shown, and the entry stops there.
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                UnitOfWork1.DropChanges()
                Ralnono.Core.Messaging.LogMsg(ex)
                Exit Sub
            End Try

            ' The capacity row is matched on the record's year, week and operation; when none
            ' exists only the order total is refreshed.
            uneCapacite = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.CAPACITE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("cap_annee", m_pointage.pro_annee), New DevExpress.Data.Filtering.BinaryOperator("cap_semaine", m_pointage.pro_semaine), New DevExpress.Data.Filtering.BinaryOperator("ope_code", m_pointage.ope_code)))

            If (Not IsNothing(uneCapacite)) Then
                uneCapacite.MajTempsProd(Me.UnitOfWork1)
            End If

            m_pointage.of_code.MajTempsProd(Me.UnitOfWork1, m_pointage.ope_code.ope_code)

            ' A failure here is logged without dropping changes, and the form still resets.
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try

            ' NewPointage clears the fields, then the employee code is restored and the clock-out
            ' instant kept as the start of that employee's next clock-in.
            NewPointage()
            TxtCodeEmploye.Text = m_pointage.emp_code.emp_code
            m_dateprochainpointage = datePointage
            Txtinitiales.Focus()
        Else
            m_pointage = New ORDER.PRODUCTION(UnitOfWork1)
            m_pointage.emp_code = m_employe
            m_pointage.of_code = UnitOfWork1.FindObject(Of ORDER.OFAB)(New DevExpress.Data.Filtering.BinaryOperator("of_code", TxtOrdreFabrication.Text))
            m_pointage.ope_code = UnitOfWork1.FindObject(Of ORDER.OPERATION)(New DevExpress.Data.Filtering.BinaryOperator("ope_code", TxtCodeOperation.Text))

            ' Midnight is the default Date value, meaning no carried clock-out, so the period
            ' starts now.
            If m_dateprochainpointage = #12:00:00 AM# Then
                m_pointage.pro_datedeb = datePointage
            Else
                m_pointage.pro_datedeb = m_dateprochainpointage
            End If

            m_pointage.pro_date = Date.Today()
            m_pointage.pro_type = "MANUEL"

            m_pointage.pro_dateCreation = Now()
            m_pointage.pro_userCreation = My.User.Name
            m_pointage.pro_dateModification = Now()
            m_pointage.pro_userModification = My.User.Name
            ' A new record has zero time until it is closed.
            m_pointage.pro_temps = 0
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                UnitOfWork1.DropChanges()
                Ralnono.Core.Messaging.LogMsg(ex)
                Exit Sub
            End Try

            ' The last order and operation are saved only after the new record itself was
            ' committed.
            m_employe.emp_lastOF = TxtOrdreFabrication.Text
            m_employe.emp_lastOP = TxtCodeOperation.Text
            Try
                UnitOfWork1.CommitChanges()
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try

            ' The carried start is consumed so later clock-ins use their own time.
            m_dateprochainpointage = Nothing
            m_pointage.of_code.MajTempsProd(Me.UnitOfWork1, m_pointage.ope_code.ope_code)

            ActualiseHisto()
            NewPointage()
        End If
        ' Clearing m_employe forces a fresh employee lookup before the next entry.
        m_employe = Nothing

    End Sub

    Private Sub TxtOrdreFabrication_EditValueChanged(sender As Object, e As EventArgs) Handles TxtOrdreFabrication.EditValueChanged
        Dim ofab As ORDER.OFAB

        ' Runs on every edit; an unknown order code leaves "---" so SaisieIsValid rejects the
        ' entry.
        ofab = UnitOfWork1.FindObject(Of ORDER.OFAB)(New DevExpress.Data.Filtering.BinaryOperator("of_code", TxtOrdreFabrication.Text))
        If IsNothing(ofab) Then
            TxtLibArticle.Text = "---"
        Else
            TxtLibArticle.Text = ofab.of_libelle
        End If
    End Sub

End Class
