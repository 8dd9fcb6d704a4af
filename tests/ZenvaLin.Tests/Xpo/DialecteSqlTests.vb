Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Les requêtes SQL Server du programme (numérotation, mise à jour du dossier) sur la base SQLite.
''' </summary>
<Collection("XpoDefault")>
Public Class DialecteSqlTests
    Inherits BaseDeTest

    <Fact>
    Public Sub DeuxClientsRecoiventDesCodesQuiSeSuivent()
        Dim codes As New List(Of String)
        For i As Integer = 1 To 2
            Using uow As New UnitOfWork()
                Dim client As New CLIENT(uow) With {.cli_type = "CLIENT"}
                client.initCodeClient("CL", "CLIENT")
                codes.Add(client.cli_code)
                uow.CommitChanges()
            End Using
        Next
        Assert.Equal({"CL000001", "CL000002"}, codes)
    End Sub

    <Fact>
    Public Sub MajBase_CreeSemainesTypesEtVuesSurUneBaseNeuve()
        Principale.MajBase()
        Using uow As New UnitOfWork()
            Assert.Equal(8L, uow.ExecuteScalar("SELECT count(*) FROM SEMAINE_TYPE"))
            Assert.Equal(2L, uow.ExecuteScalar("SELECT COUNT(*) FROM INFORMATION_SCHEMA.VIEWS WHERE TABLE_NAME LIKE 'VUE_PREPA_RECETTE%'"))
            Assert.Equal(Date.Parse("2022-07-01 23:23"), New XPCollection(Of SEMAINE_PARAM)(uow).Min(Function(p) p.heureFinCde))
        End Using
    End Sub

End Class
