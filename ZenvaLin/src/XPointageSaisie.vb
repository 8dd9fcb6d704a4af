' Lets the user enter and edit production time records in a grid, limited to a date range that
' defaults to one week. Editing a row's start, end or duration cell recomputes the other two in
' GrvProd_CellValueChanged. Two form-level flags stop those programmatic writes from feeding back
' into each other. Each updated row is committed through UnitOfWork1, and the OFAB found by the
' row's of_code key then has MajTempsProd called on it. A delete from the embedded navigator is
' confirmed first and committed at once, and rolled back if the commit fails.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Public Class XPointageSaisie

    Private Sub XPointageSaisie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ZenvaLin.Ralnono.skin.GridView.GridFilter(GrvProd, UnitOfWork1)
        GrvProd.OptionsView.ShowFooter = True

        ' The range runs from the day PremierJourSemaine returns to six days later, covering seven
        ' calendar days, and MajAffichage must follow to apply it.
        DateEdit1.DateTime = ZenvaLin.Ralnono.Core.FonctionsDate.PremierJourSemaine(Now.Date)
        DateEdit2.DateTime = ZenvaLin.Ralnono.Core.FonctionsDate.PremierJourSemaine(Now.Date).AddDays(6)
        MajAffichage()
    End Sub
    Public Sub MajAffichage()
        ' BetweenOperator includes both ends, and DateEdit2 holds midnight of the last day. A
        ' pro_date stored as a bare date on that day still matches, while a time later on that day
        ' does not.
        XpCollProd.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BetweenOperator("pro_date", DateEdit1.DateTime, DateEdit2.DateTime))
    End Sub

    Private Sub SplActualiser_Click(sender As Object, e As EventArgs) Handles SplActualiser.Click
        MajAffichage()
    End Sub
    ''' <summary>
    ''' Keeps start, end and duration consistent, with the duration in hours, rounded to two places
    ''' and made positive by Math.Abs.
    ''' </summary>
    Private Sub GrvProd_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GrvProd.CellValueChanged

        Select Case e.Column.FieldName
            Case "pro_datedeb"
                Dim dateValDeb As DateTime
                'Mise à jour de l'année, de la semaine et de la date

                dateValDeb = GrvProd.GetRowCellValue(e.RowHandle, "pro_datedeb")
                ' Year, week number and the date-only pro_date all come from the start, so the row
                ' is filtered by its start day.
                GrvProd.SetRowCellValue(e.RowHandle, "pro_annee", dateValDeb.Year)
                GrvProd.SetRowCellValue(e.RowHandle, "pro_semaine", ZenvaLin.Ralnono.Core.FonctionsDate.NumSemaine(dateValDeb))
                GrvProd.SetRowCellValue(e.RowHandle, "pro_date", dateValDeb.Date)

                Dim DateFin As Date

                dateValDeb = CDate(e.Value)

                'Mise à jour du temps si la date fin est renseignée
                If Not String.IsNullOrEmpty(GrvProd.GetRowCellValue(e.RowHandle, "pro_datefin")) Then
                    DateFin = CDate(GrvProd.GetRowCellValue(e.RowHandle, "pro_datefin"))
                    ' Example: a start of 08:00 and an end of 10:30 give 9000 seconds / 3600 =
                    ' 2.5, and an end before the start also gives 2.5.
                    Dim Tps As Double = Math.Abs(Math.Round(DateDiff(DateInterval.Second, dateValDeb, DateFin) / 3600, 2))
                    ' Clearing m_MajTemps makes the pro_temps branch ignore this write, so the end
                    ' date is not rebuilt from the rounded duration.
                    m_MajTemps = False
                    GrvProd.SetRowCellValue(e.RowHandle, "pro_temps", Math.Round(Tps, 2))
                    m_MajTemps = True
                End If
            Case "pro_datefin"
                ' m_Updatefin is False only after the pro_temps branch has written the end itself;
                ' that event skips the recompute and resets the flag for the next user edit.
                If m_Updatefin Then
                    'Mise à jour du temps
                    Dim DateDeb As Date
                    Dim DateFin As Date
                    DateDeb = GrvProd.GetRowCellValue(e.RowHandle, "pro_datedeb")
                    DateFin = GrvProd.GetRowCellValue(e.RowHandle, "pro_datefin")
                    Dim Tps As Double = Math.Abs(Math.Round(DateDiff(DateInterval.Second, DateDeb, DateFin) / 3600, 2))
                    m_MajTemps = False
                    GrvProd.SetRowCellValue(e.RowHandle, "pro_temps", Math.Round(Tps, 2))
                    m_MajTemps = True
                Else
                    m_Updatefin = True
                End If
            Case "pro_temps"
                ' Writes from the other two branches clear m_MajTemps first, so only other changes
                ' to the duration move the end date.
                If Not m_MajTemps Then Exit Select
                m_Updatefin = False
                Dim DateDeb As Date
                Dim dbTemps As Double
                DateDeb = GrvProd.GetRowCellValue(e.RowHandle, "pro_datedeb")
                dbTemps = CDbl(e.Value)
                ' Example: a start of 08:00 with 1.25 entered gives an end of 09:15.
                GrvProd.SetRowCellValue(e.RowHandle, "pro_datefin", DateDeb.AddHours(dbTemps))
            Case Else
                'Nothing to do
        End Select

    End Sub

    Private Sub GrvProd_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GrvProd.InitNewRow
        Dim datejour As DateTime
        datejour = Now
        ' A new row starts with date, start and end at the same moment and a zero duration, so the
        ' three already agree.
        GrvProd.SetRowCellValue(e.RowHandle, "pro_date", datejour)
        GrvProd.SetRowCellValue(e.RowHandle, "pro_datedeb", datejour)
        GrvProd.SetRowCellValue(e.RowHandle, "pro_datefin", datejour)
        GrvProd.SetRowCellValue(e.RowHandle, "pro_temps", 0)
        GrvProd.SetRowCellValue(e.RowHandle, "pro_type", "MANUEL")
    End Sub

    ''' <summary>
    ''' Both flags default to True and are cleared only around one programmatic write. m_MajTemps is
    ''' restored right after the write, and m_Updatefin is restored by the pro_datefin branch on the
    ''' next end change.
    ''' </summary>
    Dim m_Updatefin As Boolean = True
    Dim m_MajTemps As Boolean = True
    Private Sub GrvProd_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvProd.RowUpdated
        ' The row is saved first, then the matching OFAB is looked up and recalculated.
        UnitOfWork1.CommitChanges()
        Dim ofkey As String
        ' of_code!Key reads the key of the referenced object, which is then matched against
        ' of_code on OFAB; when nothing matches, no recalculation happens.
        ofkey = CStr(GrvProd.GetRowCellValue(e.RowHandle, "of_code!Key"))
        Dim OfFound As ZenvaLin.ORDER.OFAB

        OfFound = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.OFAB)(New DevExpress.Data.Filtering.BinaryOperator("of_code", ofkey))
        If Not IsNothing(OfFound) Then
            OfFound.MajTempsProd(UnitOfWork1, "")
        End If

    End Sub

    Private Sub GrdCtlProd_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles GrdCtlProd.EmbeddedNavigator.ButtonClick
        ' With an empty collection no button is intercepted. With rows, only Remove is acted on,
        ' and every other button keeps its default behavior.
        If XpCollProd.Count > 0 Then
            Dim Prod As ZenvaLin.ORDER.PRODUCTION = Me.BindingContext(XpCollProd).Current
            Select Case e.Button.ButtonType
                Case Else
                    If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
                        Dim Rslt As DialogResult = XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette ligne?", "Demande de confirmation", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question)
                        If Rslt = DialogResult.Yes Then
                            Prod.Delete()
                            ' Handled is set on both answers, so the navigator never removes the
                            ' row itself: the deleted object leaves the grid's collection on its
                            ' own. If the commit fails, the delete is dropped, the error is shown
                            ' and the row comes back.
                            e.Handled = True
                            Try
                                UnitOfWork1.CommitChanges()
                            Catch ex As Exception
                                ' Dropping the pending changes undoes the Delete, and Reload
                                ' refetches the collection so the grid lists the row again.
                                UnitOfWork1.DropChanges()
                                XpCollProd.Reload()
                                Ralnono.Core.Messaging.LogMsg(ex)
                            End Try
                        Else
                            e.Handled = True
                        End If
                    End If
            End Select

        End If
    End Sub


End Class
