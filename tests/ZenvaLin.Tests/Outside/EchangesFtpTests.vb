Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Échanges avec le serveur FTP d'un fournisseur (MyFTP par SocketTools → FluentFTP) contre un serveur FTP local :
''' envoi du fichier de commande (Export) et reprise du catalogue (Import).
''' </summary>
<Collection("XpoDefault")>
Public Class EchangesFtpTests
    Inherits BaseDeTest
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test gets its own pyftpdlib server
    ''' on a free loopback port, whose account must match the user and password that Fournisseur
    ''' writes into the FTP record.
    ''' </summary>
    Private ReadOnly _serveur As PairLocal = PairLocal.Ftp("fournisseur", "secret")
    Private ReadOnly _local As String = Path.Combine(Dossier, "local") & Path.DirectorySeparatorChar

    ''' <summary>
    ''' Kills the FTP server process and deletes its folder before the base class runs its own
    ''' cleanup.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        _serveur.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' The supplier and its FTP record stay uncommitted here, so the caller commits them. Both
    ''' remote directories are "/", the server root, which is why the tests look for files directly
    ''' in _serveur.Dossier. The password is a parameter so the wrong-password test can reuse this
    ''' setup.
    ''' </summary>
    Private Function Fournisseur(uow As UnitOfWork, motDePasse As String) As FTP
        ' EDI_codeCadencier CAD1 and the EDI_CommandePar and EDI_LivrePar numbers match the first,
        ' cde and livre columns of the catalogue row written in
        ' CatalogueFournisseur_RecupereDuFtpEtImporte.
        Dim fou As New CLIENT(uow) With {.cli_code = "F001", .cli_facintitule = "Primeurs du Sud", .cli_type = "FOURNISSEUR",
            .EDI_GLNClient = "3010000000001", .EDI_GLNFournisseur = "3020000000002", .EDI_CommandePar = "3030000000003",
            .EDI_LivrePar = "3040000000004", .EDI_codeCadencier = "CAD1"}
        Return New FTP(uow) With {.ftp_fournisseur = fou, .ftp_hote = "127.0.0.1", .ftp_port = _serveur.Port,
            .ftp_user = "fournisseur", .ftp_mdp = motDePasse, .ftp_repertoireFtp = "/", .ftp_repertoireFtpExport = "/",
            .ftp_repertoireLocal = _local, .ftp_nomRepertoireBackup = "sauvegarde", .ftp_extension = ".csv", .ftp_nomFile = "catalogue"}
    End Function

    <Fact>
    Public Sub CommandeFournisseur_FichierEdiDeposeSurLeFtp()
        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            Dim ftp As FTP = Fournisseur(uow, "secret")
            Dim art As New ARTICLE(uow) With {.art_code = "A1", .art_libelle = "Salade"}
            Dim artFou As New ARTICLE_FOURNISSEUR(uow) With {.art_code = art, .codeFournisseur = "F001", .Ean13 = "3012345678901", .Pcb = "12", .Duan14 = "13012345678908"}
            Dim cde As New DOCENTETE(uow) With {.doe_piece = "CA0001", .doe_tiers = ftp.ftp_fournisseur, .dot_code = 10,
                .doe_date = New Date(2026, 3, 2), .doe_datelivraison = New Date(2026, 3, 4), .doe_heurelivraison = New Date(2026, 3, 4, 8, 30, 0)}
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = cde, .art_code = art, .dol_quantite = 24}
            uow.CommitChanges()

            Ralnono.Core.Export.exportEnvoiFournisseur(uow, cde, Nothing)

            ' Single fails if the export left no file, or more than one, matching the piece number
            ' in the server root.
            Dim envoye As String = Directory.GetFiles(_serveur.Dossier, "export_CA0001_*.edi").Single()
            Dim contenu As String = File.ReadAllText(envoye)
            Assert.StartsWith("UNA:+.?'", contenu)
            Assert.Contains("LIN+1++3012345678901:EN::9'", contenu)
            ' The package count is the ordered quantity divided by Pcb: 24 / 12 = 2. The trailing
            ' code is Duan14, while LIN carries Ean13.
            Assert.Contains("PAC+2++CT::9:13012345678908'", contenu)
            ' A single export must mark the order as sent and bring its send counter from zero to
            ' 1.
            Assert.True(cde.doe_envoiFournisseur)
            Assert.Equal(1, cde.doe_nbreDenvoi)
        End Using
    End Sub

    ''' <summary>Quantité de 1 200 et article sans unité : nombres EDIFACT sans séparateur de milliers, UNT juste.</summary>
    <Fact>
    Public Sub CommandeFournisseur_QuantitesEtNombreDeSegmentsConformes()
        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            Dim ftp As FTP = Fournisseur(uow, "secret")
            Dim piece As New ARTICLE_UNITE(uow) With {.aru_libelle = "U", .art_type = "STANDARD"}
            Dim art As New ARTICLE(uow) With {.art_code = "A1", .art_libelle = "Salade", .art_unite = piece}
            Dim art2 As New ARTICLE(uow) With {.art_code = "A2", .art_libelle = "Radis"}
            Dim fou1 As New ARTICLE_FOURNISSEUR(uow) With {.art_code = art, .codeFournisseur = "F001", .Ean13 = "3012345678901", .Pcb = "12", .Duan14 = "13012345678908"}
            Dim fou2 As New ARTICLE_FOURNISSEUR(uow) With {.art_code = art2, .codeFournisseur = "F001", .Ean13 = "3012345678918", .Pcb = "6", .Duan14 = "13012345678915"}
            Dim cde As New DOCENTETE(uow) With {.doe_piece = "CA0002", .doe_tiers = ftp.ftp_fournisseur, .dot_code = 10,
                .doe_date = New Date(2026, 3, 2), .doe_datelivraison = New Date(2026, 3, 4), .doe_heurelivraison = New Date(2026, 3, 4, 8, 30, 0)}
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = cde, .art_code = art, .dol_quantite = 1200}
            Dim ligne2 As New DOCLIGNE(uow) With {.doe_code = cde, .art_code = art2, .dol_quantite = 6}
            uow.CommitChanges()

            Ralnono.Core.Export.exportEnvoiFournisseur(uow, cde, Nothing)

            Dim contenu As String = File.ReadAllText(Directory.GetFiles(_serveur.Dossier, "export_CA0002_*.edi").Single())
            ' 1200 must appear as plain digits. A culture-formatted "1 200" or "1,200" would break
            ' this check. Only A1, the article with a unit, gets a QTY+21 segment.
            Assert.Contains("QTY+21:1200:PCE'", contenu)
            ' 1200 / Pcb 12 = 100 packages.
            Assert.Contains("PAC+100++CT::9:13012345678908'", contenu)
            ' UNH, BGM, 2 DTM, 3 NAD ; LIN, QTY+21, QTY+59, PAC ; LIN, QTY+59, PAC ; UNS, UNT.
            Assert.Contains("UNT+16+1'", contenu)
        End Using
    End Sub

    <Fact>
    Public Sub CatalogueFournisseur_RecupereDuFtpEtImporte()
        ' The file goes straight into the FTP root, named from ftp_nomFile, "_", the supplier code
        ' and ftp_extension. Columns are ";"-separated and the first line is a header.
        File.WriteAllLines(Path.Combine(_serveur.Dossier, "catalogue_F001.csv"), {
            "cadencier;;;code;;libelle;pcb;ean;duan;unite;;sous-famille;;;cde;livre",
            "CAD1;;;P100;;Pommes Golden;6;3000000000017;13000000000014;kg;;Fruits;;;3030000000003;3040000000004"})
        Using uow As New UnitOfWork(), boites As New BoitesDeMessage()
            Dim ftp As FTP = Fournisseur(uow, "secret")
            uow.CommitChanges()

            Ralnono.Core.Import.importArticlesFournisseur(uow, Nothing, ftp, True, Nothing)

            Dim art As ARTICLE = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", "P100"))
            Assert.Equal("Pommes Golden", art.art_libelle)
            ' The catalogue unit "kg" is expected to make the created article a POIDS article.
            Assert.Equal("POIDS", art.art_type)
            Assert.Equal("Fruits", art.sfm_code.sfm_designation)
            ' "art_code!Key" compares the key of the referenced ARTICLE, so the supplier line is
            ' found by the article code P100.
            Dim artFou As ARTICLE_FOURNISSEUR = uow.FindObject(Of ARTICLE_FOURNISSEUR)(New BinaryOperator("art_code!Key", "P100"))
            Assert.Equal("3000000000017", artFou.Ean13)
            ' The FTP record keeps the name of the last file it imported.
            Assert.Equal("catalogue_F001.csv", ftp.ftp_dernNomFileImport)
        End Using
    End Sub

    ''' <summary>Paramètres FTP → Ajouter : une fiche sans fournisseur est refusée à Valider et rien n'est enregistré.</summary>
    <Fact>
    Public Sub FicheFtpIncomplete_RefuseeSansEnregistrement()
        Using boites As New BoitesDeMessage()
            Dim fiche As New XRUFicheFTP(0)
            fiche.Show()
            ' The form binds a new FTP object in its XpCollFTP collection, and the current item is
            ' that unsaved record. It gets a label and a host but no supplier.
            Dim ftp As FTP = CType(fiche.BindingContext(Champ(Of XPCollection)(fiche, "XpCollFTP")).Current, FTP)
            ftp.ftp_libelle = "Primeurs du Sud"
            ftp.ftp_hote = "127.0.0.1"
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()

            ' The refusal appears as a message box whose text, captured by BoitesDeMessage, starts
            ' with "Erreurs". The form must stay open afterwards.
            Assert.Contains(boites.Textes, Function(t) t.StartsWith("Erreurs"))
            Assert.False(fiche.IsDisposed)
            fiche.Close()
        End Using
        ' A fresh unit of work reads the database, so an empty collection proves Valider saved
        ' nothing.
        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of FTP)(uow))
        End Using
    End Sub

    <Fact>
    Public Sub MauvaisMotDePasse_ConnexionRefuseeSignalee()
        Using uow As New UnitOfWork()
            ' The server expects "secret", so the login with "faux" is refused.
            Dim ftp As FTP = Fournisseur(uow, "faux")
            uow.CommitChanges()
            Dim erreurs As String = ""

            Dim ok As Boolean = New MyFTP(ftp.ftp_hote, ftp.ftp_port, ftp.ftp_user, ftp.ftp_mdp, False, False).
                transfertFtpVersLocal(ftp, erreurs, Nothing, New Dictionary(Of String, Date))

            Assert.False(ok)
            ' The refused login is reported in the collected error text, and the method returns
            ' False.
            Assert.Contains("La connexion au serveur n'a pu aboutir.", erreurs)
        End Using
    End Sub

    ''' <summary>Dossiers d'envoi absents du FTP mais de même chemin sur ce poste : ils sont créés sur le FTP et le fichier y arrive.</summary>
    <Fact>
    Public Sub DossierAbsentDuFtpMaisPresentEnLocal_CreeSurLeFtpEtFichierEnvoye()
        Dim fichier As String = Path.Combine(Dossier, "commande.edi")
        File.WriteAllText(fichier, "UNA:+.? '")

        Dim ftp As New MyFTP("127.0.0.1", _serveur.Port, "fournisseur", "secret", False, False)
        ' The remote path reuses this machine's absolute test folder, which does not exist under
        ' the FTP root, so putFile has to create each missing folder on the server before the
        ' upload.
        ftp.putFile(fichier, Dossier & "/commande.edi", Path.GetDirectoryName(Dossier), Dossier)

        ' The server root is _serveur.Dossier, so a remote path such as /tmp/x/commande.edi lands
        ' at _serveur.Dossier followed by /tmp/x/commande.edi on disk.
        Assert.True(File.Exists(_serveur.Dossier & Dossier & "/commande.edi"))
    End Sub

End Class
