Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering

Public Class XAnalyseTempsProduction

    Private Sub XAnalyseTempsProduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.PivotGrid.InitGrid(PivotGridControl1, UnitOfWork1)
        'init
        DateEdit1.DateTime = Ralnono.Core.FonctionsDate.PremierJourSemaine(Now.Date)
        ' First day plus six is the week's last day, giving one full week.
        DateEdit2.DateTime = Ralnono.Core.FonctionsDate.PremierJourSemaine(Now.Date).AddDays(6)
        MajAffichage()
    End Sub

    Public Sub MajAffichage()
        ' Between includes both dates; assigning Criteria reloads the collection bound to the
        ' pivot grid.
        XpCollTempsPasse.Criteria = CriteriaOperator.And(New BetweenOperator("pro_date", DateEdit1.DateTime, DateEdit2.DateTime))
    End Sub

    Private Sub SplActualiser_Click(sender As Object, e As EventArgs) Handles SplActualiser.Click
        MajAffichage()
    End Sub
End Class
