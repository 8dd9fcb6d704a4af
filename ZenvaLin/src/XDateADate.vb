Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

''' <summary>
''' Lets the user pick a date range and then set or clear the closed flag on every document of type
''' m_typeDoc dated within it. Both button handlers follow the same path: they check the two date
''' editors, build a filter from DateDeb, DateFin and m_typeDoc, and load the matching DOCENTETE
''' rows through UnitOfWork1. They then flip doe_cloture on each row, commit once and close the
''' form. If nothing matches, they show a message whose wording depends on m_typeDoc.
''' </summary>
Public Class XDateADate

    Private Sub XDateADate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both bounds default to the current month with the time part dropped, so DateFin is the
        ' last day at midnight.
        DateDeb.EditValue = Ralnono.Core.FonctionsDate.GetFirstDateOfMonth(Now).Date
        DateFin.EditValue = Ralnono.Core.FonctionsDate.GetLastDateOfMonth(Now).Date

    End Sub

    ''' <summary>
    ''' Must be set before a button is clicked; it filters on dot_code, and 30 switches the no-match
    ''' message to quotes, any other value to orders.
    ''' </summary>
    Public m_typeDoc As Integer

    ''' <summary>
    ''' Sets doe_cloture on every document of type m_typeDoc whose doe_date lies between DateDeb and
    ''' DateFin, both bounds included.
    ''' </summary>
    Private Sub SplCloturer_Click(sender As Object, e As EventArgs) Handles SplCloturer.Click

        ' The collection is bound to UnitOfWork1, so the flag changes below are tracked there and
        ' saved by its single commit.
        Dim listDoc = New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)

        Dim critDeb As CriteriaOperator = Nothing
        Dim critFin As CriteriaOperator = Nothing

        ' The two-argument BinaryOperator compares for equality, so only documents whose dot_code
        ' equals m_typeDoc are kept.
        Dim critTypeDoc As CriteriaOperator = New BinaryOperator("dot_code", m_typeDoc)

        Try

            ' An empty date editor yields Nothing, which stops the handler here with a message and
            ' queries nothing.
            If IsNothing(DateDeb.EditValue) = True Or IsNothing(DateFin.EditValue) = True Then

                XtraMessageBox.Show("La date de début et de fin sont obligatoire", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

            ' Equal dates pass, so a one-day range is allowed; for example, DateDeb 15/03 and
            ' DateFin 14/03 are refused.
            If CDate(DateFin.EditValue) < CDate(DateDeb.EditValue) Then

                XtraMessageBox.Show("La date de fin doit être supérieur ou égale à la date de début", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

            If Not IsNothing(DateDeb.EditValue) Then

                ' The lower bound is inclusive and takes the editor value as it is, including any
                ' time part.
                critDeb = New BinaryOperator("doe_date", DateDeb.EditValue, BinaryOperatorType.GreaterOrEqual)

            End If

            If Not IsNothing(DateFin.EditValue) Then

                ' The upper bound is midnight of the day after DateFin and is exclusive, so any
                ' time on the last day matches: DateFin 31/03 gives doe_date < 01/04 00:00, which
                ' still keeps 31/03 23:59.
                critFin = New BinaryOperator("doe_date", CDate(DateFin.EditValue).Date.AddDays(1), BinaryOperatorType.Less)

            End If

            listDoc.Criteria = CriteriaOperator.And(critDeb, critFin, critTypeDoc)


            ' Reading Count runs the query with the criteria set just above; zero matches leaves
            ' the dialog open with a message.
            If listDoc.Count > 0 Then

                For Each doc In listDoc

                    ' Each change stays in the unit of work only until the commit below.
                    doc.doe_cloture = True

                Next

                ' All changes are committed at once, so a failed commit closes none of them.
                UnitOfWork1.CommitChanges()

                XtraMessageBox.Show("Clôture terminée.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after a commit that did not throw.
                Me.Close()

            Else

                ' The value 30 selects the quote wording for the no-match message.
                If (m_typeDoc = 30) Then

                    XtraMessageBox.Show("Aucun devis correspond à ces dates", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else

                    XtraMessageBox.Show("Aucune commande correspond à ces dates", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If

        Catch ex As Exception

            ' Errors are logged and shown, and the dialog stays open.
            Ralnono.Core.Messaging.LogMsg(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same selection as closing, but clears doe_cloture instead.
    ''' </summary>
    Private Sub SplDecloturer_Click(sender As Object, e As EventArgs) Handles SplDecloturer.Click

        Dim listDoc = New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)

        Dim critDeb As CriteriaOperator = Nothing
        Dim critFin As CriteriaOperator = Nothing

        Dim critTypeDoc As CriteriaOperator = New BinaryOperator("dot_code", m_typeDoc)

        Try

            If IsNothing(DateDeb.EditValue) = True Or IsNothing(DateFin.EditValue) = True Then

                XtraMessageBox.Show("La date de début et de fin sont obligatoire", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

            If CDate(DateFin.EditValue) < CDate(DateDeb.EditValue) Then

                XtraMessageBox.Show("La date de fin doit être supérieur ou égale à la date de début", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If

            If Not IsNothing(DateDeb.EditValue) Then

                critDeb = New BinaryOperator("doe_date", DateDeb.EditValue, BinaryOperatorType.GreaterOrEqual)

            End If

            If Not IsNothing(DateFin.EditValue) Then

                ' The same exclusive next-midnight bound as when closing, so the two buttons act
                ' on the same set of documents.
                critFin = New BinaryOperator("doe_date", CDate(DateFin.EditValue).Date.AddDays(1), BinaryOperatorType.Less)

            End If

            listDoc.Criteria = CriteriaOperator.And(critDeb, critFin, critTypeDoc)

            If listDoc.Count > 0 Then

                For Each doc In listDoc

                    ' Clearing the flag also applies to documents that were never closed; they
                    ' simply stay False.
                    doc.doe_cloture = False

                Next

                ' Committing once saves all the reopened documents together.
                UnitOfWork1.CommitChanges()

                XtraMessageBox.Show("Annulation de la clôture terminée.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            Else

                If (m_typeDoc = 30) Then

                    XtraMessageBox.Show("Aucun devis correspond à ces dates", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else

                    XtraMessageBox.Show("Aucune commande correspond à ces dates", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If

        Catch ex As Exception
            ' An exception skips the commit and the close, so the form stays open for another try.
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

End Class
