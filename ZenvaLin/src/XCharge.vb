' Rebuilds a weekly load plan shown in the GrvCharge grid, working through the shared UnitOfWork1.
' A refresh clears the existing PLANCHARGE rows and has the DOSSIER recompute capacities and open
' orders. It then writes one capacity row for "TOT" and for each operation with opg_code 1, plus
' one load row per open order for "TOT" and for each of those operations. Each row holds at most
' 15 weekly buckets, counted from the week chosen in DateEdit1, which Load sets before any refresh
' can run.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Imports ZenvaLin.Ralnono.RALNONO
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.DataSource
Imports ZenvaLin.Ralnono.skin
Imports ZenvaLin.ORDER
Imports SocketTools

Public Class XCharge

    ''' <summary>
    ''' Besides showing the message, DoEvents repaints the label during the long refresh, which also
    ''' lets queued clicks and input run.
    ''' </summary>
    Sub LogMsg(Msg As String)
        LblMessage.Text = Msg
        System.Diagnostics.Debug.Print(Now & " ->  " & Msg)
        System.Windows.Forms.Application.DoEvents()

    End Sub
    Private Sub SplActualiserPlan_Click(sender As Object, e As EventArgs) Handles SplActualiserPlan.Click
        ' The button stays disabled while the refresh runs, since LogMsg lets clicks through.
        SplActualiserPlan.Enabled = False
        Try
        ' If no DOSSIER matches this criterion, the refresh does nothing: the old plan rows are
        ' kept and the button is simply re-enabled.
        Dim MyDossier As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_titre", "/////", BinaryOperatorType.NotEqual))
        If IsNothing(MyDossier) = False Then
            ' Old plan rows are deleted and committed first, so the rows written below replace
            ' them instead of adding to them.
            UnitOfWork1.Delete(XpCollPlanCharge)
            UnitOfWork1.CommitChanges()

            LogMsg("Actualisation des capacités...")
            ' Capacities are recomputed over 126 days, that is 18 weeks, from the start of the
            ' chosen week.
            MyDossier.ActualiseCapacite(Ralnono.Core.FonctionsDate.PremierJourSemaine(CDate(DateEdit1.EditValue)), Ralnono.Core.FonctionsDate.PremierJourSemaine(CDate(DateEdit1.EditValue)).AddDays(126), UnitOfWork1, "")
            LogMsg("Actualisation des OFs en cours...")
            MyDossier.ActualiseOFEnCours(UnitOfWork1, "")

            LogMsg("Ajout capacité...")
            ' "TOT" is not empty, so it is also applied as an ope_code filter: this row sums only
            ' capacity records whose ope_code is "TOT".
            TraitementCapaciteGlobale("TOT")
            ' Only operations with opg_code 1 get their own rows, here and in the order loop
            ' below.
            Dim myOpes As XPCollection(Of OPERATION) = New XPCollection(Of OPERATION)(UnitOfWork1, New BinaryOperator("opg_code", 1))
            For Each myOpe As OPERATION In myOpes
                TraitementCapaciteGlobale(myOpe.ope_code)
            Next
            myOpes.Dispose()

            Dim MyOFCollection As XPCollection(Of OFAB) = New XPCollection(Of OFAB)(UnitOfWork1)
            ' pas de traitement pour les veilleuses
            MyOFCollection.Criteria = CriteriaOperator.And(New BinaryOperator("of_cloture", False))
            Using MyOpeCollection As XPCollection(Of OPERATION) = New XPCollection(Of OPERATION)(UnitOfWork1, New BinaryOperator("opg_code", 1))
                ' For every open order, this writes one row for "TOT" plus one per operation in
                ' the collection, and each of those rows is committed separately.
                For Each MyOF As OFAB In MyOFCollection
                    TraitementOrdreFabrication(MyOF.of_code, "TOT")
                    For Each myOpe As OPERATION In MyOpeCollection
                        TraitementOrdreFabrication(MyOF.of_code, myOpe.ope_code)
                    Next
                Next
            End Using

            MyOFCollection.Dispose()
            ' Rereads the grid's source so it shows the rows committed above.
            XpCollPlanCharge.Reload()
            LogMsg("Fin.")

        End If
        Finally
            ' Runs even when the refresh throws or no dossier is found.
            SplActualiserPlan.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Week start of today is the default lower date bound for both views.
    ''' </summary>
    Private Sub XCharge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' init ajoutée le 15/10/2019
        DateEdit1.EditValue = FonctionsDate.PremierJourSemaine(Now.Date)

        GridFilterReadOnly(GrvCharge, UnitOfWork1)

    End Sub

    ''' <summary>
    ''' Returns Nothing; its effect is one new committed TOTAL row filled from capacity records
    ''' dated on or after DateEdit1.
    ''' </summary>
    Public Function TraitementCapaciteGlobale(CodeOpe As String)
        LogMsg("Calcul capacité " & CodeOpe)
        TraitementCapaciteGlobale = Nothing

        Dim MyXpViewSetTemps As XPView = New XPView(UnitOfWork1, GetType(CAPACITE))
        ' premier groupe de clause
        MyXpViewSetTemps.AddProperty("cap_annee", "cap_annee", True, True, SortDirection.Ascending)
        MyXpViewSetTemps.AddProperty("cap_semaine", "cap_semaine", True, True, SortDirection.Ascending)
        MyXpViewSetTemps.AddProperty("SumTempsCap", "Sum(cap_temps)", False, True, SortDirection.None)
        MyXpViewSetTemps.AddProperty("SumTempsCharge", "Sum(cap_tempsOF)", False, True, SortDirection.None)
        MyXpViewSetTemps.AddProperty("SumTempsProd", "Sum(cap_tempsProd)", False, True, SortDirection.None)
        MyXpViewSetTemps.Criteria = CriteriaOperator.And(New BinaryOperator("cap_date", DateEdit1.EditValue, BinaryOperatorType.GreaterOrEqual))
        ' An empty code leaves only the date filter, so all operations are summed together.
        If String.IsNullOrEmpty(CodeOpe) = False Then MyXpViewSetTemps.Criteria = CriteriaOperator.And(MyXpViewSetTemps.Criteria, New BinaryOperator("ope_code", CodeOpe))
        Dim i, j As Integer
        ' on crée une ligne unique pour le dossier
        Dim MyPlanCharge As PLANCHARGE = New PLANCHARGE(UnitOfWork1)
        MyPlanCharge.plc_type = "TOTAL"
        MyPlanCharge.plc_libelle = "CAPACITE" & CodeOpe & " TOTALE"
        MyPlanCharge.plc_date = Date.MinValue
        MyPlanCharge.ope_code = CodeOpe
        ' Groups come sorted by year then week and only exist for weeks that have records, so
        ' bucket 1 is the earliest such week and a week with no data shifts the later buckets
        ' forward.
        For i = 0 To MyXpViewSetTemps.Count - 1
            LogMsg(i & "::" & MyXpViewSetTemps(i)("cap_annee").ToString & MyXpViewSetTemps(i)("cap_semaine").ToString)

            ' Index i goes to bucket i + 1: i = 0 fills CapS1, i = 14 fills CapS15, and from i =
            ' 15 on the week is logged but dropped.
            If Not (i > 14) Then
                MyPlanCharge.SetMemberValue("CapS" & i + 1, MyXpViewSetTemps(i)("SumTempsCap"))
                MyPlanCharge.SetMemberValue("ChargeS" & i + 1, MyXpViewSetTemps(i)("SumTempsCharge"))
                MyPlanCharge.SetMemberValue("ProdS" & i + 1, MyXpViewSetTemps(i)("SumTempsProd"))
            End If

        Next
        ' Commits the new row; the view itself only reads.
        UnitOfWork1.CommitChanges()
    End Function

    ''' <summary>
    ''' Same bucketing as the capacity row, but it reads order load lines, filters on one order and
    ''' sets only the Charge and Prod buckets.
    ''' </summary>
    Public Function TraitementOrdreFabrication(CodeOF As String, CodeOpe As String)
        LogMsg("Calcul commande " & CodeOF)
        TraitementOrdreFabrication = Nothing

        Dim MyXpViewSetTemps As XPView = New XPView(UnitOfWork1, GetType(OFAB_LIGNE_CHARGE))
        ' premier groupe de clause
        MyXpViewSetTemps.AddProperty("of_code", "of_code", True, True, SortDirection.Ascending)
        MyXpViewSetTemps.AddProperty("ofl_code", "Max(ofl_code)", False, True, SortDirection.None)
        MyXpViewSetTemps.AddProperty("ofc_annee", "ofc_annee", True, True, SortDirection.Ascending)
        MyXpViewSetTemps.AddProperty("ofc_semaine", "ofc_semaine", True, True, SortDirection.Ascending)
        MyXpViewSetTemps.AddProperty("SumTempsCharge", "Sum(ofc_temps)", False, True, SortDirection.None)
        MyXpViewSetTemps.AddProperty("SumTempsProd", "Sum(ofc_tempsProd)", False, True, SortDirection.None)
        ' The filter uses ofc_dateDeb, so a load line counts from the week its start date falls
        ' in, if that date is on or after the chosen date.
        MyXpViewSetTemps.Criteria = CriteriaOperator.And(
             New BinaryOperator("of_code", CodeOF),
             New BinaryOperator("ofc_dateDeb", DateEdit1.EditValue, BinaryOperatorType.GreaterOrEqual))
        If String.IsNullOrEmpty(CodeOpe) = False Then MyXpViewSetTemps.Criteria = CriteriaOperator.And(MyXpViewSetTemps.Criteria, New BinaryOperator("ope_code", CodeOpe))
        Dim i, j As Integer
        ' on crée une ligne unique pour le dossier
        Dim MyPlanCharge As PLANCHARGE = New PLANCHARGE(UnitOfWork1)
        MyPlanCharge.plc_type = "OF"
        MyPlanCharge.plc_libelle = "OF " & CodeOF & " - ope " & CodeOpe
        MyPlanCharge.plc_date = Date.MinValue
        MyPlanCharge.ope_code = CodeOpe
        MyPlanCharge.of_code = CodeOF
        For i = 0 To MyXpViewSetTemps.Count - 1
            LogMsg(i & "::" & MyXpViewSetTemps(i)("of_code").ToString & MyXpViewSetTemps(i)("ofc_semaine").ToString)

            If Not (i > 14) Then
                MyPlanCharge.SetMemberValue("ChargeS" & i + 1, MyXpViewSetTemps(i)("SumTempsCharge"))
                MyPlanCharge.SetMemberValue("ProdS" & i + 1, MyXpViewSetTemps(i)("SumTempsProd"))
            End If


        Next
        UnitOfWork1.CommitChanges()
    End Function

    ''' <summary>
    ''' Convert.ToInt32 rounds, so a value such as 0.4 becomes 0 and is also shown blank, not just
    ''' exact zeros.
    ''' </summary>
    Private Sub GrvCharge_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GrvCharge.CustomColumnDisplayText
        If IsNumeric(e.Value) Then
            If Convert.ToInt32(e.Value) = 0 Then
                e.DisplayText = ""
            End If
        End If
    End Sub
End Class
