Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.skin.GridView

Public Class XParamAnnee

    Private Sub SplParamAnnee_Click(sender As Object, e As EventArgs) Handles SplParamAnnee.Click
        UnitOfWork1.CommitChanges() ' On valide TOUTES les transactions pour qu'elles soient bien prises en compte par la suite dans les tables.

        Dim Paramannee As ORDER.P_ANNEE = UnitOfWork1.FindObject(Of ORDER.P_ANNEE)(New DevExpress.Data.Filtering.BinaryOperator("can_annee", GrvAnnee.GetFocusedRowCellValue("can_annee")))

        ' When no year matches the focused row, nothing is generated and no message appears.
        If Not IsNothing(Paramannee) Then
            Dim ParamSemaine As ORDER.P_ANNEESEMAINE
            Dim wpremierjoursemaine As DateTime
            Dim wnumsemaine As Integer = 1
            Dim wsemainedate As Integer = 99

            wpremierjoursemaine = Paramannee.can_premierlundi

            ' wsemainedate starts at 99 so the loop runs at least once; it stops when the week
            ' number of the next Monday falls below the counter, i.e. the calendar has reached the
            ' next year.
            Do Until (wsemainedate < wnumsemaine) ' Il peut y avoir 52 ou 53 semaines dans une année !

                '************************************************************
                '* On crée un enregistrement de semaine pour chaque lundi   *
                '* puisqu'il peut y avoir plusieurs années dans une année ! *
                '************************************************************
                ParamSemaine = UnitOfWork1.FindObject(Of ORDER.P_ANNEESEMAINE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("cas_annee", Paramannee.can_annee), New DevExpress.Data.Filtering.BinaryOperator("cas_semaine", wnumsemaine)))

                ' Existing weeks are left untouched, so running this again only fills gaps.
                If IsNothing(ParamSemaine) Then ' Nouvel enregistrement si cette semaine n'est pas encore définie pour cette année
                    ParamSemaine = New ORDER.P_ANNEESEMAINE(UnitOfWork1)
                    ParamSemaine.cas_annee = Paramannee.can_annee
                    ParamSemaine.cas_semaine = wnumsemaine
                    ParamSemaine.cas_premierjour = wpremierjoursemaine
                    ' Six days after the first day, so a Monday start ends on the Sunday.
                    ParamSemaine.cas_dernierjour = DateAdd(DateInterval.Day, 6, wpremierjoursemaine)
                    ParamSemaine.Save()
                End If

                wnumsemaine = wnumsemaine + 1
                ' Counted from the year's first Monday, not the previous week: week 3 starts 14
                ' days after it.
                wpremierjoursemaine = DateAdd(DateInterval.Day, (wnumsemaine - 1) * 7, Paramannee.can_premierlundi) 'On ajoute 7 chaque semaine

                wsemainedate = FonctionsDate.NumSemaine(wpremierjoursemaine)

                ' Committing each week keeps the weeks already written if a later one fails.
                UnitOfWork1.CommitChanges() ' On valide TOUTES les transactions pour qu'elles soient bien prises en compte par la suite dans les tables.
                Diagnostics.Debug.Print("::" + CStr(wnumsemaine) + " :: " + CStr(wsemainedate) + " :: " + CStr(wpremierjoursemaine))

            Loop

            DevExpress.XtraEditors.XtraMessageBox.Show("Fin de la génération des semaines " & Paramannee.can_annee, "Tratiement terminé", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub GrvAnnee_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvAnnee.RowUpdated
        ' Each edited year row is stored as soon as it is updated.
        UnitOfWork1.CommitChanges()
    End Sub

    Private Sub XParamAnnee_Load(sender As Object, e As EventArgs) Handles Me.Load
        GridNoFilter(GrvAnnee, UnitOfWork1)
    End Sub
End Class
