Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER

''' <summary>
''' Ordres de fabrication, barèmes, planning et pointages, faits par leurs écrans comme depuis le menu.
''' </summary>
<Collection("XpoDefault")>
Public Class ProductionOrdresTests
    Inherits BaseDeTest

    ''' <summary>Appelle le gestionnaire d'un bouton de l'écran (privé dans le programme).</summary>
    Private Shared Sub Clic(ecran As Object, gestionnaire As String)
        ' Looks up a non-public instance handler by name on the screen's runtime type and calls it
        ' with a Nothing sender and EventArgs.Empty, the way the button would. If the handler is
        ' renamed, GetMethod returns Nothing and this line fails with a NullReferenceException
        ' instead of a clear message.
        ecran.GetType().GetMethod(gestionnaire, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ecran, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Adds operation DEC to the given unit of work but does not commit it, so each caller must
    ''' commit. Later tests read the label, order 10 and hourly rate 40 back from the order line, so
    ''' changing these values breaks those tests.
    ''' </summary>
    Private Shared Sub Operation(uow As UnitOfWork)
        Dim ope As New OPERATION(uow) With {.ope_code = "DEC", .ope_libelle = "Découpe", .ope_ordre = 10, .ope_tauxHoraire = 40D, .ope_applicationBareme = True}
    End Sub

    <Fact>
    Public Sub Ajouter_CreeLOrdreSuivantEtOuvreSaFiche()
        ' Goes through the main window's menu entry, so the list is opened as an MDI child the
        ' same way the user opens it.
        Principale.LinkClick("NavBarOFab")
        Dim liste As XOFab = Principale.MdiChildren.OfType(Of XOFab)().Single()
        Clic(liste, "SplAjouter_Click")

        ' The card's Tag is the caption text joined directly to the order code, with no separator,
        ' and only one card may be open. The other menu test expects the same shape.
        Assert.Equal("Ordre fabricationOF000001", Principale.MdiChildren.OfType(Of XOfabFiche)().Single().Tag)
        Using uow As New UnitOfWork()
            Assert.NotNull(uow.GetObjectByKey(Of OFAB)("OF000001"))
        End Using
    End Sub

    <Fact>
    Public Sub FicheOrdre_LigneRempliePuisValiderVentileLaCharge()
        Using uow As New UnitOfWork()
            Operation(uow)
            ' A capacity of 35 for DEC in week 52, whose date range takes in the order's deadline.
            ' The line's 20 hours are expected to be charged to that week.
            Dim cap As New CAPACITE(uow) With {.cap_annee = 2026, .cap_semaine = 52, .cap_date = #12/21/2026#, .cap_datefin = #12/27/2026#, .ope_code = "DEC", .cap_temps = 35D}
            Dim ordre As New OFAB(uow) With {.of_code = "OF000001", .of_datedelai = #12/24/2026#}
            uow.CommitChanges()
        End Using
        Dim fiche As New XOfabFiche("OF000001")
        fiche.Show()
        Dim grille = Champ(Of GridView)(fiche, "GrvLignes")
        grille.AddNewRow()
        ' The "!Key" suffix binds to the key of the referenced XPO object, so the operation is
        ' picked by its code rather than by an object.
        grille.SetFocusedRowCellValue("ope_code!Key", "DEC")
        grille.SetFocusedRowCellValue("ofl_temps", 20D)
        ' Pushes the new row into the grid's data source before Valider runs, so the handler sees
        ' a complete line.
        grille.UpdateCurrentRow()
        Clic(fiche, "SplValider_Click")

        Using uow As New UnitOfWork()
            Dim ligne = New XPCollection(Of OFAB_LIGNE)(uow).Single()
            ' The line copies its label, order and rate from operation DEC. CInt turns the decimal
            ' 40 into "40", so the joined text does not depend on decimal formatting.
            Assert.Equal("OF000001 Découpe 10 40", String.Join(" ", ligne.of_code.of_code, ligne.ofl_libelle, ligne.ofl_ordre, CInt(ligne.ofl_tauxHoraire)))
            Dim charge = New XPCollection(Of OFAB_LIGNE_CHARGE)(uow).Single()
            ' Week 52 with 20 hours: the whole entered time went into the single capacity week,
            ' and exactly one charge row exists.
            Assert.Equal("52 20", charge.ofc_semaine & " " & CInt(charge.ofc_temps))
        End Using
    End Sub

    <Fact>
    Public Sub Bareme_GardeSonOperation()
        Using uow As New UnitOfWork()
            Operation(uow)
            uow.CommitChanges()
        End Using
        Dim ecran As New XBareme1()
        ecran.Show()
        ' The operation is chosen before the row is added, so the new rate row takes DEC. Nothing
        ' is committed by the test, so the screen must save the row itself when it is updated.
        Champ(Of DevExpress.XtraEditors.LookUpEdit)(ecran, "LkpOperation").EditValue = "DEC"
        Dim grille = Champ(Of GridView)(ecran, "GridView1")
        grille.AddNewRow()
        grille.SetFocusedRowCellValue("bar_qteMax", 10D)
        grille.UpdateCurrentRow()

        Using uow As New UnitOfWork()
            Assert.Equal("DEC", New XPCollection(Of TEMPS_BAREME)(uow).Single().ope_code)
        End Using
    End Sub

    <Fact>
    Public Sub Planning_MontreUnOrdreSansClient()
        Using uow As New UnitOfWork()
            Operation(uow)
            Dim ordre As New OFAB(uow) With {.of_code = "OF000001"}
            ' The order has no client, so the planning line must still build its text when the
            ' client part is empty.
            Dim charge As New OFAB_LIGNE_CHARGE(uow) With {.of_code = ordre, .ope_code = uow.GetObjectByKey(Of OPERATION)("DEC"), .ofc_temps = 5D, .ofc_dateDeb = #12/21/2026#, .ofc_dateFin = #12/27/2026#}
            uow.CommitChanges()
        End Using
        Dim ecran As New XGantPlanningDeCharge()
        ecran.Show()

        Dim liste = Enfants(ecran).OfType(Of ListView)().Single()
        ' The empty part between the two separators is where the client would be. StartsWith
        ' ignores whatever follows the time.
        Assert.StartsWith("OF000001 -  - 5", liste.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub SaisiePointage_SurUnOrdreAuCodeTexte()
        Using uow As New UnitOfWork()
            Operation(uow)
            Dim ordre As New OFAB(uow) With {.of_code = "OF000001"}
            uow.CommitChanges()
        End Using
        Dim ecran As New XPointageSaisie()
        ecran.Show()
        Dim grille = Champ(Of GridView)(ecran, "GrvProd")
        grille.AddNewRow()
        ' The order is given by its code text through the key binding, not as an object.
        grille.SetFocusedRowCellValue("of_code!Key", "OF000001")
        grille.SetFocusedRowCellValue("ope_code!Key", "DEC")
        grille.SetFocusedRowCellValue("pro_temps", 2D)
        grille.UpdateCurrentRow()

        Using uow As New UnitOfWork()
            ' The screen itself must create the order line for DEC and record the 2 hours as
            ' produced time on it.
            Assert.Equal(2D, New XPCollection(Of OFAB_LIGNE)(uow).Single().ofl_tempsProd)
        End Using
    End Sub

    <Fact>
    Public Sub PointageManuel_DebutPuisFinSurUnOrdreSansLibelle()
        Using uow As New UnitOfWork()
            Operation(uow)
            Dim ordre As New OFAB(uow) With {.of_code = "OF000001"}
            Dim emp As New EMPLOYE(uow) With {.emp_code = "E1", .emp_initiales = "JD", .emp_nom = "Dupont", .emp_prenom = "Jean"}
            uow.CommitChanges()
        End Using
        Using ecran As New XPointageManuel()
            ecran.Show()
            ' Two passes: the first starts the time entry and the second closes it. The fields are
            ' filled again on each pass because the screen may clear them.
            For Each etape In {"début", "fin"}
                Champ(Of DevExpress.XtraEditors.TextEdit)(ecran, "TxtCodeEmploye").Text = "E1"
                Champ(Of DevExpress.XtraEditors.TextEdit)(ecran, "Txtinitiales").Text = "JD"
                ' Setting Text does not raise Validated, so the handler that looks up the employee
                ' from the initials is called by reflection.
                ecran.GetType().GetMethod("Txtinitiales_Validated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ecran, New Object() {Nothing, EventArgs.Empty})
                Champ(Of DevExpress.XtraEditors.TextEdit)(ecran, "TxtOrdreFabrication").Text = "OF000001"
                Champ(Of DevExpress.XtraEditors.TextEdit)(ecran, "TxtCodeOperation").Text = "DEC"
                ecran.PointageDepointage()
            Next
        End Using

        Using uow As New UnitOfWork()
            Dim periode = New XPCollection(Of PRODUCTION)(uow).Single()
            ' An end time later than Date.MinValue shows that the second pass closed the period
            ' rather than opening a second one. Single also fails if two periods were created.
            Assert.Equal("OF000001 DEC E1 True", String.Join(" ", periode.of_code.of_code, periode.ope_code.ope_code, periode.emp_code.emp_code, periode.pro_datefin > Date.MinValue))
        End Using
    End Sub

    <Fact>
    Public Sub SaisiePointage_SupprimerUneLigneNEnSupprimeQuUne()
        Using uow As New UnitOfWork()
            Operation(uow)
            Dim ordre As New OFAB(uow) With {.of_code = "OF000001"}
            For i = 1 To 2
                ' Times 1 and 2 tell the two rows apart, so the test can check which one was
                ' removed.
                Dim p As New PRODUCTION(uow) With {.of_code = ordre, .pro_date = Date.Today, .pro_datedeb = Now, .pro_datefin = Now, .pro_temps = i}
            Next
            uow.CommitChanges()
        End Using
        Using oui As New Timer With {.Interval = 100}, ecran As New XPointageSaisie()
            ' Every 100 ms, answers Yes to each modal form, such as a delete confirmation, so the
            ' screen does not block the test.
            AddHandler oui.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.DialogResult = DialogResult.Yes)
            oui.Start()
            ecran.Show()
            Dim grille = Champ(Of GridView)(ecran, "GrvProd")
            ' Focuses the row whose time is 1, so that row is the one the Remove button acts on.
            grille.FocusedRowHandle = grille.LocateByValue("pro_temps", 1D)
            ' Sends the navigator's Remove button to the screen's private handler, as if the user
            ' had clicked minus.
            ecran.GetType().GetMethod("GrdCtlProd_EmbeddedNavigator_ButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ecran, New Object() {Nothing, New DevExpress.XtraEditors.NavigatorButtonClickEventArgs(New DevExpress.XtraEditors.NavigatorButton(DevExpress.XtraEditors.NavigatorButtonType.Remove))})
            ' The deletion is kept in the screen's own unit of work until this commit, and only
            ' then can the new unit of work below see it.
            Champ(Of UnitOfWork)(ecran, "UnitOfWork1").CommitChanges()
            Assert.Equal(1, grille.RowCount)
        End Using
        Using uow As New UnitOfWork()
            ' Only the row with time 2 is left: the removal touched the focused row and nothing
            ' else.
            Assert.Equal(2, CInt(New XPCollection(Of PRODUCTION)(uow).Single().pro_temps))
        End Using
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first. It yields each child before that child's own descendants
    ''' and does not yield the parent itself.
    ''' </summary>
    Private Shared Iterator Function Enfants(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each e In Enfants(c)
                Yield e
            Next
        Next
    End Function

End Class
