Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ZenvaLin.ORDER

''' <summary>Fiche client (Clients → Ajouter) sur une base neuve.</summary>
<Collection("XpoDefault")>
Public Class ClientFicheTests
    Inherits BaseDeTest

    <Fact>
    Public Sub NouveauClient_IntituleSaisiPuisValider_EnregistreUneFoisEtFerme()
        ' Only the dossier is seeded. No client code is given anywhere, so the CLI000001 checked
        ' at the end is produced by the fiche itself.
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            uow.CommitChanges()
        End Using
        Dim messages As New List(Of String)
        ' Every 100 ms the timer records the title of each open modal message box and closes it
        ' with OK. An unexpected box then neither blocks the test nor goes unnoticed.
        Using reponses As New Timer With {.Interval = 100}
            AddHandler reponses.Tick, Sub()
                                          For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.GetType().Name.Contains("MessageBox")).ToList()
                                              messages.Add(f.Text)
                                              f.DialogResult = DialogResult.OK
                                          Next
                                      End Sub
            reponses.Start()
            Dim fiche As New XRUClientFiche("", "CLIENT")
            fiche.Show()
            ' L'intitulé saisi puis quitté pour l'adresse (son Validated enregistre), puis Valider.
            fiche.ActiveControl = Champ(Of TextEdit)(fiche, "cli_facintituleTextEdit")
            Champ(Of TextEdit)(fiche, "cli_facintituleTextEdit").EditValue = "Durand"
            fiche.ActiveControl = Champ(Of TextEdit)(fiche, "cli_facadresse1TextEdit")
            ' Valider runs after the title field has lost focus to the address field, so both
            ' saving paths are exercised in order.
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()

            Assert.Empty(messages)
            Assert.True(fiche.IsDisposed)
        End Using
        Using uow As New UnitOfWork()
            ' Single() fails if the fiche inserted the client twice or not at all.
            Dim cli As CLIENT = New XPCollection(Of CLIENT)(uow).Single()
            Assert.Equal({"CLI000001", "Durand", "CLIENT"}, {cli.cli_code, cli.cli_facintitule, cli.cli_type})
        End Using
    End Sub

    ''' <summary>
    ''' Recherche de communes par ville : une ville sans réponse après une ville trouvée ne laisse pas les communes de la
    ''' recherche d'avant. Les requêtes vers geo.api.gouv.fr vont à un serveur HTTP local.
    ''' </summary>
    <Fact>
    Public Sub RechercheParVille_SansReponseApresUneVilleTrouvee_ListeVide()
        ' Port 0 lets the system pick a free loopback port. The listener is stopped at once so
        ' that HttpListener can claim the same port.
        Dim ecoute As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ecoute.Start()
        Dim port = CType(ecoute.LocalEndpoint, Net.IPEndPoint).Port
        ecoute.Stop()
        Using serveur As New Net.HttpListener()
            serveur.Prefixes.Add("http://127.0.0.1:" & port & "/")
            serveur.Start()
            ' Une réponse par recherche : le fil se termine après les deux recherches du test.
            Dim reponses As New Threading.Thread(Sub()
                                                     ' GetContext blocks until a request arrives. The
                                                     ' loop serves exactly the two searches made below.
                                                     For i = 1 To 2
                                                         Dim ctx = serveur.GetContext()
                                                         ' The body depends on the query only: a query naming
                                                         ' Paris gets one commune with two postal codes, and
                                                         ' any other query gets an empty JSON array.
                                                         Dim corps = Text.Encoding.UTF8.GetBytes(If(ctx.Request.Url.Query.Contains("nom=Paris"), "[{""nom"":""Paris"",""code"":""75056"",""codesPostaux"":[""75001"",""75002""]}]", "[]"))
                                                         ctx.Response.ContentType = "application/json"
                                                         ctx.Response.OutputStream.Write(corps, 0, corps.Length)
                                                         ctx.Response.Close()
                                                     Next
                                                 End Sub) With {.IsBackground = True}
            reponses.Start()
            ' Stored in a shared field because VersServeurLocal is created by WebRequest and has
            ' no reference to this test.
            _portGeo = port
            ' After registration, requests created for the API's address prefix go through
            ' VersServeurLocal instead of the network.
            Net.WebRequest.RegisterPrefix("https://geo.api.gouv.fr/", New VersServeurLocal())
            Dim communes As New ArrayList
            Assert.True(RalnonoAPIGeo.RechercheParVille("Paris", Principale, communes))
            ' Two entries come back from an answer that lists one commune with two postal codes.
            Assert.Equal(2, communes.Count)
            ' The same list is passed again. The empty answer must leave it empty rather than
            ' still holding the first search's entries.
            Assert.True(RalnonoAPIGeo.RechercheParVille("Zzz", Principale, communes))
            Assert.Empty(communes)
            ' Waits for the server thread to send both answers before the listener is disposed.
            reponses.Join()
        End Using
    End Sub

    ''' <summary>
    ''' Port of the local server, written by the search test and read in Create.
    ''' </summary>
    Private Shared _portGeo As Integer

    ''' <summary>Adresse https de l'API géo menée au serveur local du test.</summary>
    Private Class VersServeurLocal
        Implements Net.IWebRequestCreate
        Public Function Create(uri As Uri) As Net.WebRequest Implements Net.IWebRequestCreate.Create
            ' Keeps the path and query of the requested address and sends them to the loopback
            ' port over plain HTTP, so the program's query string reaches the local server
            ' unchanged.
            Return Net.WebRequest.CreateHttp("http://127.0.0.1:" & _portGeo & uri.PathAndQuery)
        End Function
    End Class

End Class
