Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ZenvaLin.ORDER

''' <summary>
''' The object store as 001's forms and persistent classes use it: a company, a client and an order
''' with lines kept in a fresh SQLite file, read back through criteria strings, operator objects,
''' collections and views. Tests that set XpoDefault share the "XpoDefault" collection, so they never run at once.
''' </summary>
<Collection("XpoDefault")>
Public Class XpoStoreTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own uniquely named database file, because xUnit builds a new instance of
    ''' the class for every test.
    ''' </summary>
    Private ReadOnly _file As String = Path.Combine(Path.GetTempPath(), "zenvalin_xpo_" & Guid.NewGuid().ToString("N") & ".db")
    Private ReadOnly _layer As IDataLayer

    Public Sub New()
        ' SchemaOnly lets XPO create missing tables and columns when a class is first used.
        ' ExistingTable_GetsTheMissingColumnsOfItsClass depends on this.
        _layer = XpoDefault.GetDataLayer("XpoProvider=SQLite;Data Source=" & _file, AutoCreateOption.SchemaOnly)
        ' A unit of work created without arguments uses XpoDefault.DataLayer. Clearing Session
        ' keeps a default session from staying bound to another layer.
        XpoDefault.DataLayer = _layer
        XpoDefault.Session = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The layer is detached before it is disposed, so nothing can pick up a disposed layer.
        ' Only then is the file deleted.
        XpoDefault.DataLayer = Nothing
        DirectCast(_layer, IDisposable).Dispose()
        File.Delete(_file)
    End Sub

    ''' <summary>Company 1, client C001, two articles and order CV0001 with two lines, committed.</summary>
    Private Shared Function SeedOrder() As Integer
        ' The edition numbers 3 and 7 and the amounts 20 and 5.5 are relied on by later tests: the
        ' next edition number is 8, and client C001's total is 25.5. doe_code is returned after
        ' the commit, once it has its stored value.
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
            Dim plateau As New ARTICLE(uow) With {.art_code = "PL00001", .art_libelle = "Plateau"}
            Dim verrine As New ARTICLE(uow) With {.art_code = "PL00002", .art_libelle = "Verrine"}
            Dim doc As New DOCENTETE(uow) With {.doe_piece = "CV0001", .doe_tiers = cli, .dot_code = 20}
            Dim l1 As New DOCLIGNE(uow) With {.doe_code = doc, .art_code = plateau, .dol_quantite = 2, .dol_montantHT = 20, .dol_numEdition = 3}
            Dim l2 As New DOCLIGNE(uow) With {.doe_code = doc, .art_code = verrine, .dol_quantite = 1, .dol_montantHT = 5.5D, .dol_numEdition = 7}
            uow.CommitChanges()
            Return doc.doe_code
        End Using
    End Function

    <Fact>
    Public Sub OrderCommitted_IsReadBackWithItsLinesInANewUnitOfWork()
        Dim code As Integer = SeedOrder()
        Using uow As New UnitOfWork()
            ' "doe_tiers!Key" compares the key of the referenced client with "C001" instead of
            ' comparing an object.
            Dim doc As DOCENTETE = uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_tiers!Key", "C001"))
            Assert.Equal(code, doc.doe_code)
            Assert.Equal("Dupont", doc.doe_tiers.cli_facintitule)
            ' SeedOrder never sets doe_user, yet it must equal Environment.UserName, so DOCENTETE
            ' fills it in on its own.
            Assert.Equal(Environment.UserName, doc.doe_user)
            Assert.Equal(2, doc.DOCLIGNEs.Count)
            Assert.Equal({"Plateau", "Verrine"}, doc.DOCLIGNEs.Select(Function(l) l.art_code.art_libelle).OrderBy(Function(s) s).ToArray())
            ' Assert.Same checks that the unit of work returns the same cached instance for the
            ' same row.
            Assert.Same(doc, uow.FindObject(Of DOCENTETE)(CriteriaOperator.Parse("doe_piece = 'CV0001'")))
        End Using
    End Sub

    <Fact>
    Public Sub CriteriaStringWithJoinPathAndParameters_FiltersAndSorts()
        SeedOrder()
        Using uow As New UnitOfWork()
            ' The positional ? parameters are bound in order, to "C001" and then 1. Both lines
            ' match, and the descending sort puts 20 before 5.5.
            Dim lines As New XPCollection(Of DOCLIGNE)(uow, CriteriaOperator.Parse("[doe_code.doe_tiers.cli_code] = ? And dol_quantite >= ?", "C001", 1),
                                                     New SortProperty("dol_montantHT", SortingDirection.Descending))
            Assert.Equal({20D, 5.5D}, lines.Select(Function(l) l.dol_montantHT).ToArray())
            ' Assigning Criteria replaces the filter. Only the quantity-2 Plateau line (PL00001)
            ' remains.
            lines.Criteria = New OperandProperty("dol_quantite") > 1
            Assert.Equal("PL00001", lines(0).art_code.art_code)
            Assert.Equal(1, lines.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CollectionAggregateCriteria_GivesTheSameAnswerInSqlAndInMemory()
        SeedOrder()
        Using uow As New UnitOfWork()
            ' FindObject evaluates the aggregate in SQL, while Filter evaluates it on the loaded
            ' collection. Only Plateau has quantity >= 2 and contains 'plat' in its lowercased
            ' label, so both give one match.
            Dim crit As CriteriaOperator = CriteriaOperator.Parse("DOCLIGNEs[dol_quantite >= 2 AND contains(lower(art_code.art_libelle), 'plat')].Count == 1")
            Assert.NotNull(uow.FindObject(Of DOCENTETE)(crit))
            ' Only one line has quantity >= 2, so Count > 1 matches no order.
            Assert.Null(uow.FindObject(Of DOCENTETE)(CriteriaOperator.Parse("DOCLIGNEs[dol_quantite >= 2].Count > 1")))
            Dim docs As New XPCollection(Of DOCENTETE)(uow)
            docs.Filter = crit
            Assert.Equal(1, docs.Count)
            ' "CV0001" has six characters, which is not more than 10, so the Iif yields False and
            ' no order passes.
            docs.Filter = CriteriaOperator.Parse("Not IsNullOrEmpty(doe_piece) And Iif(Len(doe_piece) > 10, True, False)")
            Assert.Equal(0, docs.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ViewsAggregate_NextEditionNumberAndTotalsPerClient()
        SeedOrder()
        Using uow As New UnitOfWork()
            ' With edition numbers 3 and 7 stored, the next one expected is 8.
            Assert.Equal(8, DOCLIGNE.GetNextNumEdition(uow))
            Dim other As New CLIENT(uow) With {.cli_code = "C002"}
            Dim doc As New DOCENTETE(uow) With {.doe_piece = "CV0002", .doe_tiers = other}
            Dim line As New DOCLIGNE(uow) With {.doe_code = doc, .dol_montantHT = 4}
            uow.CommitChanges()
            Dim view As New XPView(uow, GetType(DOCLIGNE))
            ' The view groups by client code in descending order, so C002 (total 4) comes first
            ' and C001 second, with a total of 20 + 5.5 = 25.5.
            view.AddProperty("client", "doe_code.doe_tiers.cli_code", True, True, DevExpress.Xpo.SortDirection.Descending)
            view.AddProperty("total", "Sum(dol_montantHT)", False, True)
            ' Grouping on a reference property returns the persistent client itself, the same
            ' instance that FindObject gives in this unit of work.
            view.AddProperty("tiers", "[doe_code.doe_tiers]", True, True)
            Assert.Equal(2, view.Count)
            Assert.Equal("C002", view(0)("client"))
            Assert.Equal(25.5D, view(1)("total"))
            Assert.Same(uow.FindObject(Of CLIENT)(New BinaryOperator("cli_code", "C001")), view(1)("tiers"))
        End Using
    End Sub

    <Fact>
    Public Sub DeletedLine_IsGoneAfterPurgeAndCommit()
        Dim code As Integer = SeedOrder()
        Using uow As New UnitOfWork()
            Dim line As DOCLIGNE = uow.FindObject(Of DOCLIGNE)(New BinaryOperator("dol_numEdition", 7))
            ' The unit of work is never committed here, yet the next one sees the line gone, so
            ' SupprimeLigneEtComposant commits the deletion itself.
            Assert.True(DOCLIGNE.SupprimeLigneEtComposant(uow, line))
        End Using
        Using uow As New UnitOfWork()
            Dim doc As DOCENTETE = uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", code))
            Assert.Equal(1, doc.DOCLIGNEs.Count)
            ' No line with edition 7 may remain. Edition 8 was never created.
            Assert.Equal(0, New XPCollection(Of DOCLIGNE)(uow, New InOperator("dol_numEdition", {7, 8})).Count)
        End Using
    End Sub

    <Fact>
    Public Sub MalformedCriteriaString_IsRefusedByTheParser()
        Assert.Throws(Of DevExpress.Data.Filtering.Exceptions.CriteriaParserException)(Function() CriteriaOperator.Parse("[cli_code] = = 'C001'"))
    End Sub

    <Fact>
    Public Sub TwoUnitsOfWorkChangingOneClient_SecondCommitHitsTheLock()
        ' Both units load the same lock version. The first commit raises the row's
        ' OptimisticLockField, so the second commit finds a mismatch and throws LockingException,
        ' and the stored value stays "Martin".
        SeedOrder()
        Using first As New UnitOfWork(), second As New UnitOfWork()
            Dim a As CLIENT = first.FindObject(Of CLIENT)(New BinaryOperator("cli_code", "C001"))
            Dim b As CLIENT = second.FindObject(Of CLIENT)(New BinaryOperator("cli_code", "C001"))
            a.cli_facintitule = "Martin"
            b.cli_facintitule = "Durand"
            first.CommitChanges()
            Assert.Throws(Of DevExpress.Xpo.DB.Exceptions.LockingException)(Sub() second.CommitChanges())
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal("Martin", uow.FindObject(Of CLIENT)(New BinaryOperator("cli_code", "C001")).cli_facintitule)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeCommittedElsewhere_ShowsWhenALongLivedCollectionReloads()
        SeedOrder()
        Using formUow As New UnitOfWork()
            ' The collection stands in for one held by a form for a long time. It keeps the values
            ' it loaded until Reload reads them again from the store.
            Dim clients As New XPCollection(Of CLIENT)(formUow, CriteriaOperator.Parse("[cli_type] = 'CLIENT'"))
            Assert.Equal("Dupont", clients(0).cli_facintitule)
            Using fiche As New UnitOfWork()
                fiche.FindObject(Of CLIENT)(New BinaryOperator("cli_code", "C001")).cli_facintitule = "Dupont et fils"
                fiche.CommitChanges()
            End Using
            clients.Reload()
            Assert.Equal("Dupont et fils", clients(0).cli_facintitule)
        End Using
    End Sub

    <Fact>
    Public Sub SecondClientWithTheSameCode_IsAConstraintViolationAndNothingIsWritten()
        SeedOrder()
        Using uow As New UnitOfWork()
            ' The duplicate key makes the whole commit fail. Client C003, queued in the same
            ' commit, is not written either, so only C001 remains.
            Dim dup As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Doublon"}
            Dim other As New CLIENT(uow) With {.cli_code = "C003"}
            Assert.Throws(Of DevExpress.Xpo.DB.Exceptions.ConstraintViolationException)(Sub() uow.CommitChanges())
        End Using
        Using uow As New UnitOfWork()
            Assert.Equal(1, New XPCollection(Of CLIENT)(uow).Count)
        End Using
    End Sub

    <Fact>
    Public Sub RawSql_RunsOnANewFileAndMovesTheLockOfACopyLoadedBefore()
        Using uow As New UnitOfWork()
            ' On a new file the statement must run and affect no rows.
            Assert.Equal(0, uow.ExecuteNonQuery("UPDATE FICHIER SET fic_type=" & 1 & ", OptimisticLockField=OptimisticLockField+1 WHERE fic_type is null"))
        End Using
        Dim code As Integer = SeedOrder()
        Using uow As New UnitOfWork(), stale As New UnitOfWork()
            Dim old As DOCENTETE = stale.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", code))
            ' The raw UPDATE raises OptimisticLockField by hand, as XPO does. @p0 is bound from
            ' the parameter collection, while doe_code is concatenated into the text.
            Dim n As Integer = uow.ExecuteNonQuery("UPDATE DOCENTETE SET  doe_piece=@p0, OptimisticLockField=OptimisticLockField+1 WHERE doe_code='" & code & "'",
                                                   New QueryParameterCollection(New OperandValue("CV0009")))
            Assert.Equal(1, n)
            ' The named parameter "piece" carries the order key.
            Dim res As SelectedData = uow.ExecuteQuery("SELECT doe_piece FROM DOCENTETE WHERE doe_code = @piece", New String() {"piece"}, New Object() {code})
            Assert.Equal("CV0009", res.ResultSet(0).Rows(0).Values(0))
            old.doe_commentaire = "x"
            ' The copy loaded before the raw update still holds the old lock version, so its
            ' commit is refused. Reload then brings in the value written by SQL.
            Assert.Throws(Of DevExpress.Xpo.DB.Exceptions.LockingException)(Sub() stale.CommitChanges())
            stale.Reload(old)
            Assert.Equal("CV0009", old.doe_piece)
        End Using
    End Sub

    <Fact>
    Public Sub LinesAddedBeforeCommit_FollowTheirOrderInItsAssociationCollection()
        Using uow As New UnitOfWork()
            ' The association stays in step in both directions before any commit: setting doe_code
            ' adds the line to DOCLIGNEs, Add sets doe_code, and Remove clears it.
            Dim doc As New DOCENTETE(uow) With {.doe_piece = "CV0003"}
            Dim l1 As New DOCLIGNE(uow) With {.doe_code = doc}
            Dim l2 As New DOCLIGNE(uow)
            doc.DOCLIGNEs.Add(l2)
            Assert.Same(doc, l2.doe_code)
            Assert.Equal(2, doc.DOCLIGNEs.Count)
            doc.DOCLIGNEs.Remove(l1)
            Assert.Null(l1.doe_code)
            uow.CommitChanges()
            Assert.NotEqual(l1.dol_code, l2.dol_code)
        End Using
        Using uow As New UnitOfWork()
            ' Only l2 is still attached to CV0003 once it is stored.
            Assert.Equal(1, uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_piece", "CV0003")).DOCLIGNEs.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ClonedLine_CopiesThePersistentPropertiesUnderANewKey()
        Dim code As Integer = SeedOrder()
        Using uow As New UnitOfWork()
            Dim line As DOCLIGNE = uow.FindObject(Of DOCLIGNE)(New BinaryOperator("dol_numEdition", 3))
            ' The clone lives in the same session, shares the article reference and joins the same
            ' order, which then has three lines after the commit.
            Dim copy As DOCLIGNE = line.clone()
            uow.CommitChanges()
            Assert.NotEqual(line.dol_code, copy.dol_code)
            Assert.Same(line.art_code, copy.art_code)
            Assert.Equal(3, uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", code)).DOCLIGNEs.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ClonedLine_DoesNotShareTheKeyOfTheOriginalBeforeItIsSaved()
        SeedOrder()
        Using uow As New UnitOfWork()
            Dim line As DOCLIGNE = uow.FindObject(Of DOCLIGNE)(New BinaryOperator("dol_numEdition", 3))
            Dim copy As DOCLIGNE = line.clone()
            ' The clone's key already differs from the original's before anything is saved.
            Assert.NotEqual(line.dol_code, copy.dol_code)
        End Using
    End Sub

    <Fact>
    Public Sub ExistingTable_GetsTheMissingColumnsOfItsClass()
        ' A separate layer with SchemaAlreadyExists creates an old CLIENT table that has only
        ' cli_code, inserts one row, and is then disposed. Using CLIENT through the default layer
        ' must add the missing columns.
        Dim plain As IDataLayer = XpoDefault.GetDataLayer("XpoProvider=SQLite;Data Source=" & _file, AutoCreateOption.SchemaAlreadyExists)
        Using uow As New UnitOfWork(plain)
            uow.ExecuteNonQuery("CREATE TABLE CLIENT (cli_code NVARCHAR(30) PRIMARY KEY)")
            uow.ExecuteNonQuery("INSERT INTO CLIENT (cli_code) VALUES ('OLD1')")
        End Using
        DirectCast(plain, IDisposable).Dispose()
        Using uow As New UnitOfWork()
            Dim cli As CLIENT = uow.FindObject(Of CLIENT)(New BinaryOperator("cli_code", "OLD1"))
            cli.cli_facintitule = "Ancien"
            uow.CommitChanges()
        End Using
        Using uow As New UnitOfWork()
            ' SQLite's LIKE ignores ASCII case, so 'anc%' matches "Ancien".
            Assert.Equal("Ancien", uow.FindObject(Of CLIENT)(CriteriaOperator.Parse("cli_facintitule Like 'anc%'")).cli_facintitule)
        End Using
    End Sub

    <Fact>
    Public Sub DesignerCollection_BindsDottedPathsAndReferenceKeys()
        SeedOrder()
        Using uow As New UnitOfWork(), container As New Container()
            ' The collection is set up the way a designer would build it, with BeginInit/EndInit
            ' around the settings. The criterion dol_code = -1 matches no line at first.
            Dim coll As New XPCollection(container)
            CType(coll, ISupportInitialize).BeginInit()
            coll.ObjectType = GetType(DOCLIGNE)
            coll.Session = uow
            coll.CriteriaString = "[dol_code] = -1"
            ' These names become the properties exposed through ITypedList: "!Key" gives the key
            ' of a reference, and dotted paths follow references.
            coll.DisplayableProperties = "dol_quantite;art_code!Key;art_code.art_libelle;doe_code.doe_tiers.cli_facintitule"
            ' Sorting by article label in descending order puts Verrine (PL00002) at index 0 and
            ' Plateau at index 1.
            coll.Sorting.AddRange(New SortProperty() {New SortProperty("[art_code.art_libelle]", SortingDirection.Descending)})
            CType(coll, ISupportInitialize).EndInit()
            Assert.Equal(0, coll.Count)
            coll.Criteria = Nothing
            Dim props As PropertyDescriptorCollection = CType(coll, ITypedList).GetItemProperties(Nothing)
            Assert.Equal("PL00002", props.Find("art_code!Key", False).GetValue(coll(0)))
            Assert.Equal("Plateau", props.Find("art_code.art_libelle", False).GetValue(coll(1)))
            Assert.Equal("Dupont", props.Find("doe_code.doe_tiers.cli_facintitule", False).GetValue(coll(1)))
            ' AddNew through IBindingList creates a DOCLIGNE inside the collection, which brings
            ' the count to 3.
            Dim added As Object = CType(coll, IBindingList).AddNew()
            Assert.IsType(Of DOCLIGNE)(added)
            Assert.Equal(3, coll.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CompanyRow_FoundByTrueCriteria_GetsItsLabelCountRaisedOnLoad()
        SeedOrder()
        Using uow As New UnitOfWork()
            ' "1=1" matches any row, and only company 1 exists.
            Dim dos As DOSSIER = uow.FindObject(Of DOSSIER)(CriteriaOperator.Parse("1=1"))
            Assert.Equal(1, dos.dos_code)
            ' SeedOrder never sets soc_nbEtiquette, yet it reads 1 after the company is loaded.
            Assert.Equal(1, dos.soc_nbEtiquette)
        End Using
    End Sub

End Class
