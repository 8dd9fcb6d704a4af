Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Les requêtes SQL Server du programme (numérotation, mise à jour du dossier) sur la base SQLite.
''' </summary>
<Collection("XpoDefault")>
Public Class DialecteSqlTests
    Inherits BaseDeTest

    ''' <summary>
    ''' Two units of work in turn each create a client, call initCodeClient with prefix "CL" and
    ''' type "CLIENT", then commit. The expected codes CL000001 and CL000002 show the prefix
    ''' followed by a six-digit counter. The commit inside the loop is needed so that the second
    ''' numbering sees the first client.
    ''' </summary>
    <Fact>
    Public Sub DeuxClientsRecoiventDesCodesQuiSeSuivent()
        Dim codes As New List(Of String)
        For i As Integer = 1 To 2
            Using uow As New UnitOfWork()
                Dim client As New CLIENT(uow) With {.cli_type = "CLIENT"}
                ' The code is read from the object before the commit, so initCodeClient sets
                ' cli_code on the unsaved client.
                client.initCodeClient("CL", "CLIENT")
                codes.Add(client.cli_code)
                uow.CommitChanges()
            End Using
        Next
        Assert.Equal({"CL000001", "CL000002"}, codes)
    End Sub

    <Fact>
    Public Sub MajBase_CreeSemainesTypesEtVuesSurUneBaseNeuve()
        ' MajBase runs on the fresh base. Afterwards there must be eight SEMAINE_TYPE rows and two
        ' views whose names start with VUE_PREPA_RECETTE, and the earliest heureFinCde in
        ' SEMAINE_PARAM must be the given date.
        Principale.MajBase()
        Using uow As New UnitOfWork()
            ' On SQLite, count(*) comes back as a Long, hence 8L rather than 8.
            Assert.Equal(8L, uow.ExecuteScalar("SELECT count(*) FROM SEMAINE_TYPE"))
            Assert.Equal(2L, uow.ExecuteScalar("SELECT COUNT(*) FROM INFORMATION_SCHEMA.VIEWS WHERE TABLE_NAME LIKE 'VUE_PREPA_RECETTE%'"))
            Assert.Equal(Date.Parse("2022-07-01 23:23"), New XPCollection(Of SEMAINE_PARAM)(uow).Min(Function(p) p.heureFinCde))
        End Using
    End Sub

    <Fact>
    Public Sub MajLexique_RelanceeNAjouteAucunDoublon()
        ' MajLexique runs twice. Grouping by lex_champ then exposes any field the second run
        ' inserted again.
        Principale.MajLexique()
        Principale.MajLexique()
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of LEXIQUE)(uow).GroupBy(Function(l) l.lex_champ).Where(Function(g) g.Count() > 1).Select(Function(g) g.Key))
            Assert.Equal("Créé par", uow.FindObject(Of LEXIQUE)(New DevExpress.Data.Filtering.BinaryOperator("lex_champ", "USERCREATION")).lex_LibelleClair)
        End Using
    End Sub

    <Fact>
    Public Sub MajDossier_RegleParDefautDuClientReprendLaRepartitionDuModele()
        Using uow As New UnitOfWork()
            ' The model is committed first, so its cmd_code has its stored value when it is copied
            ' into soc_echeanceParDefaut.
            Dim modele As New CONDITION_MODELE(uow) With {.cmd_libelle = "30 jours"}
            uow.CommitChanges()
            Dim ligne As New CONDITION_MODELE_REGLEMENT(uow) With {.cmd_code = modele, .cre_nbJour = 30, .cre_repartition = 100D}
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_echeanceParDefaut = modele.cmd_code}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_type = "CLIENT"}
            uow.CommitChanges()
        End Using
        ' The client is fetched through the form's own UnitOfWork1. The result is read in a new
        ' unit of work, so ReglementParDefaut has to persist the rule itself.
        Principale.ReglementParDefaut(Champ(Of UnitOfWork)(Principale, "UnitOfWork1").GetObjectByKey(Of CLIENT)("C001"))
        Using uow As New UnitOfWork()
            ' Single requires exactly one client rule, whose repartition of 100 comes from the
            ' model line.
            Assert.Equal(100D, New XPCollection(Of CLIENT_MODELE_REGLEMENT)(uow).Single().ccr_repartition)
        End Using
    End Sub

End Class
