Imports System.IO
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports ZenvaLin.ORDER

''' <summary>
''' Impression des pièces dans un fichier par Imprimer.ImprimerMultiDocument, la voie de
''' DOCENTETE.imprimerPDF : états intégrés (devis, commande d'achat) ou édition enregistrée
''' (facture et son échéancier).
''' </summary>
<Collection("XpoDefault")>
Public Class ImpressionTests
    Inherits BaseDeTest

    ''' <summary>Dossier 1, client C001 et une pièce du type donné avec une ligne imprimable.</summary>
    Private Shared Function CreerPiece(uow As UnitOfWork, typeDoc As Integer, numero As String, gestionPoids As Boolean, editionRepx As Boolean) As Integer
        ' The dossier, client and article keys are fixed here, which is why the label test below
        ' fetches C001 and PL00001 by key for its second order instead of calling this again.
        Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_raisonsociale = "Traiteur Test", .dos_gestionPoids = gestionPoids, .dos_editionRepx = editionRepx}
        Dim cli As New CLIENT(uow) With {.cli_code = "C001", .cli_facintitule = "Dupont", .cli_type = "CLIENT"}
        Dim art As New ARTICLE(uow) With {.art_code = "PL00001", .art_libelle = "Plateau"}
        Dim doc As New DOCENTETE(uow) With {.doe_piece = numero, .doe_tiers = cli, .dot_code = typeDoc, .doe_date = New Date(2026, 3, 2)}
        ' One printable line: 2 units at 10 give the amount 20, and the weight is 1.5. The tests
        ' look for 20 formatted n2 and 1.5 formatted n3.
        Dim ligne As New DOCLIGNE(uow) With {.doe_code = doc, .art_code = art, .dol_designation = "Plateau", .dol_quantite = 2, .dol_qtepoids = 1.5D,
                                             .dol_prixHT = 10, .dol_montantHT = 20, .dol_imprimer = True}
        uow.CommitChanges()
        ' The key is read only after the commit, once the piece has been saved.
        Return doc.doe_code
    End Function

    ''' <summary>Imprime la pièce dans un PDF et rend le texte du fichier.</summary>
    Private Function ImprimerPiece(typeDoc As Integer, code As Integer, nomEdition As String) As String
        ' Every call writes to the same file name in the test folder, so each test reads the PDF
        ' from its own latest call.
        Dim pdf As String = Path.Combine(Dossier, "piece.pdf")
        Using uow As New UnitOfWork()
            ' The piece code is passed both as the current document and as the only entry in the
            ' list to print. This unit of work is separate from the one that created the piece, so
            ' it sees only committed data. The devis and purchase-order tests pass an empty
            ' edition name; the invoice test passes the name of the EDITION row it registers.
            Assert.True(ZenvaLin.Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, typeDoc, code, False, New ArrayList From {code}, nomEdition, Nothing, pdf))
        End Using
        ' The PDF is read as single-byte text so the asserts can search it for the words the print
        ' should contain.
        Return File.ReadAllText(pdf, Encoding.GetEncoding(28591))
    End Function

    <Fact>
    Public Sub Devis_ImprimeDansUnFichier_AvecEnteteLignesEtTotal()
        Dim code As Integer
        Using uow As New UnitOfWork()
            ' Weight management is on and editionRepx is off, for the built-in devis layout.
            code = CreerPiece(uow, 30, "DV0001", True, False)
        End Using

        Dim texte As String = ImprimerPiece(30, code, "")

        Assert.Contains("DEVIS", texte)
        Assert.Contains("Traiteur Test", texte)
        Assert.Contains("DV0001", texte)
        Assert.Contains("Dupont", texte)
        Assert.Contains("Plateau", texte)
        Assert.Contains("Total HT", texte)
        ' The total 20 is formatted with the current culture's n2 pattern, so the expected text
        ' follows the culture the test runs under, for example 20.00 or 20,00.
        Assert.Contains(String.Format("{0:n2}", 20D), texte)
    End Sub

    <Fact>
    Public Sub CommandeAchat_SansCodeBarreAuDossier_ImprimeLePoidsSansCodeBarre()
        Dim code As Integer
        Using uow As New UnitOfWork()
            ' Weight management is switched on for this dossier, which matches the test's
            ' expectation that the weight is printed.
            code = CreerPiece(uow, 10, "CA0001", True, False)
        End Using

        Dim texte As String = ImprimerPiece(10, code, "")

        Assert.Contains("BON DE COMMANDE FOURNISSEUR", texte)
        Assert.Contains("CA0001", texte)
        ' The line weight 1.5 must appear with three decimals, for example 1.500.
        Assert.Contains(String.Format("{0:n3}", 1.5D), texte)
        ' The test treats the piece number between asterisks as the barcode text and requires it
        ' to be absent.
        Assert.DoesNotContain("*CA0001*", texte)
    End Sub

    <Fact>
    Public Sub Facture_ImprimeDansUnFichier_AvecSonEcheancier()
        Dim code As Integer
        Dim chemin As String = Path.Combine(Dossier, "Facture.repx")
        Using uow As New UnitOfWork()
            ' editionRepx is on and weight management is off, so this piece goes through the saved
            ' layout registered below.
            code = CreerPiece(uow, 100, "FA0001", False, True)
            Dim mode As New MODE_REGLEMENT(uow) With {.mre_libelle = "Virement"}
            Dim condition As New CONDITION_MODELE(uow) With {.cmd_libelle = "A 30 jours"}
            ' The mode and the condition are committed before the client model refers to them.
            uow.CommitChanges()
            ' The client created inside CreerPiece is fetched back by its code in this unit of
            ' work.
            Dim cli As CLIENT = uow.FindObject(Of CLIENT)(New BinaryOperator("cli_code", "C001"))
            ' A single default, balancing 30-day model links client C001 to the condition and the
            ' mode. The print must then show both labels, "A 30 jours" and "Virement".
            Dim modele As New CLIENT_MODELE_REGLEMENT(uow) With {.cli_code = cli, .cmd_code = condition.cmd_code, .mre_code = mode,
                                                                 .ccr_pardefaut = True, .ccr_solde = True, .ccr_nbJour = 30}
            ' Edition enregistrée de la facture : ses lignes, le libellé de condition et le
            ' sous-état XSsReglement que optionControle remplit.
            Dim parametre As New Parameter With {.Name = "ParamLibCondition"}
            Dim etat As New XtraReport()
            etat.Parameters.Add(parametre)
            Dim ligne As New XRLabel With {.Name = "XrLigne", .SizeF = New SizeF(500, 20)}
            ligne.DataBindings.Add(New XRBinding("Text", Nothing, "dol_designation"))
            Dim detail As New DetailBand With {.Name = "Detail", .HeightF = 20}
            detail.Controls.Add(ligne)
            Dim libelle As New XRLabel With {.Name = "XrCondition", .SizeF = New SizeF(500, 20)}
            ' This label is bound to the ParamLibCondition parameter rather than to a data field,
            ' so the condition text shows only if that parameter is filled.
            libelle.DataBindings.Add(New XRBinding(parametre, "Text", ""))
            Dim reglement As New XRSubreport With {.Name = "XSsReglement", .LocationFloat = New DevExpress.Utils.PointFloat(0, 40), .SizeF = New SizeF(650, 40)}
            Dim pied As New ReportFooterBand With {.Name = "ReportFooter", .HeightF = 80}
            pied.Controls.Add(libelle)
            pied.Controls.Add(reglement)
            etat.Bands.Add(detail)
            etat.Bands.Add(pied)
            ' The layout is saved to Facture.repx in the test folder, the same path that is stored
            ' on the EDITION row next.
            etat.SaveLayout(chemin)
            ' The edition type 100 and the name Facture are the same values passed to
            ' ImprimerPiece below.
            Dim edition As New EDITION(uow) With {.edi_typeEdition = 100, .edi_nomEdition = "Facture", .edi_poid = False, .edi_Multi = True, .edi_cheminFichier = chemin}
            uow.CommitChanges()
            Dim facture As DOCENTETE = uow.GetObjectByKey(Of DOCENTETE)(code)
            ' The HT amount is recomputed first, and only then is the schedule calculated on this
            ' piece.
            facture.majMontantHT(uow)
            facture.calculEcheance(uow)
        End Using

        Dim texte As String = ImprimerPiece(100, code, "Facture")

        Assert.Contains("Plateau", texte)
        Assert.Contains("A 30 jours", texte)
        Assert.Contains("Virement", texte)
        Assert.Contains(String.Format("{0:n2}", 20D), texte)
    End Sub

    <Fact>
    Public Sub EtiquettesDeDeuxCommandes_ChaqueCopieASonNumero_SansLigneAjoutee()
        ' codes holds the keys of both orders in creation order and is passed whole as the list to
        ' print.
        Dim codes As New ArrayList
        Dim chemin As String = Path.Combine(Dossier, "Etiquette.repx")
        Using uow As New UnitOfWork()
            codes.Add(CreerPiece(uow, 20, "CV0001", False, True))
            Dim cli As CLIENT = uow.GetObjectByKey(Of CLIENT)("C001")
            Dim art As ARTICLE = uow.GetObjectByKey(Of ARTICLE)("PL00001")
            Dim doc As New DOCENTETE(uow) With {.doe_piece = "CV0002", .doe_tiers = cli, .dot_code = 20, .doe_date = New Date(2026, 3, 2)}
            Dim ligne As New DOCLIGNE(uow) With {.doe_code = doc, .art_code = art, .dol_designation = "Plateau", .dol_quantite = 1, .dol_imprimer = True}
            uow.CommitChanges()
            codes.Add(doc.doe_code)
            ' Every piece in the database is set to two labels. The expected suffixes _1 and _2
            ' come from these two copies per order.
            For Each piece As DOCENTETE In New XPCollection(Of DOCENTETE)(uow)
                piece.doe_nbEtiquette = 2
            Next
            ' Etiquette : une ligne par copie, avec son tagEdition.
            Dim etat As New XtraReport()
            ' Each printed row shows tagEdition. The test expects the piece number, an underscore
            ' and the copy index, for example CV0001_1 and CV0001_2.
            Dim texte As New XRLabel With {.Name = "XrTag", .SizeF = New SizeF(500, 20)}
            texte.DataBindings.Add(New XRBinding("Text", Nothing, "tagEdition"))
            Dim detail As New DetailBand With {.Name = "Detail", .HeightF = 20}
            detail.Controls.Add(texte)
            etat.Bands.Add(detail)
            etat.SaveLayout(chemin)
            ' The edition type 40 and the name Etiquette are the values passed to the print call
            ' below.
            Dim edition As New EDITION(uow) With {.edi_typeEdition = 40, .edi_nomEdition = "Etiquette", .edi_poid = False, .edi_Multi = True, .edi_cheminFichier = chemin}
            uow.CommitChanges()
        End Using

        Dim pdf As String = Path.Combine(Dossier, "etiquettes.pdf")
        Using uow As New UnitOfWork()
            ' The first code is given as the current document, while codes carries both orders so
            ' that both are printed.
            Assert.True(ZenvaLin.Ralnono.Core.Imprimer.ImprimerMultiDocument(uow, 40, CInt(codes(0)), False, codes, "Etiquette", Nothing, pdf))
            ' The printing unit of work is committed, so any line that printing had added would be
            ' saved and counted below.
            uow.CommitChanges()
        End Using
        Dim imprime As String = File.ReadAllText(pdf, Encoding.GetEncoding(28591))

        For Each copie As String In {"CV0001_1", "CV0001_2", "CV0002_1", "CV0002_2"}
            Assert.Contains(copie, imprime)
        Next
        Using uow As New UnitOfWork()
            ' Two lines were created, one per order. Still finding 2 shows that producing four
            ' copies added no DOCLIGNE.
            Assert.Equal(2, New XPCollection(Of DOCLIGNE)(uow).Count)
        End Using
    End Sub

    ''' <summary>Accusé de réception : une ligne de code A expédiée, puis une ligne de code A qui reste à livrer.</summary>
    <Fact>
    Public Sub AccuseReception_LigneResteALivrerApresLigneExpediee_SansMentionExpedie()
        ' The report class is exercised directly on a hand-made data source, with no database
        ' query.
        Dim etat As New XrptAccuseRecpPRO()
        Dim note As New XRLabel With {.Name = "XrLabel18", .SizeF = New SizeF(500, 20)}
        ' XrLabel18 is a non-public instance property, set by reflection so that the report's
        ' member refers to the label placed in the detail band.
        etat.GetType().GetProperty("XrLabel18", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(etat, note)
        Dim detail As New DetailBand With {.Name = "Detail", .HeightF = 20}
        detail.Controls.Add(note)
        etat.Bands.Add(detail)
        ' Two rows with the same code A: the first has nothing left to deliver (3 ordered, 0
        ' left), and the second still has 2 of 5 to deliver.
        etat.DataSource = {New Hashtable From {{"vlt_code", "A"}, {"vtl_quantite", 3D}, {"vtl_quantiteResteAlivrer", 0D}},
                           New Hashtable From {{"vlt_code", "A"}, {"vtl_quantite", 5D}, {"vtl_quantiteResteAlivrer", 2D}}}
        etat.CreateDocument()
        ' The searched text is built from each page's ToString result, one page per line.
        Dim texte = String.Join(Environment.NewLine, etat.Pages.Cast(Of Object)().Select(Function(p) p.ToString()))
        ' Exactly one match of "expédié" is allowed, so the mention on the first row must not
        ' carry over to the second row.
        Assert.Single(Text.RegularExpressions.Regex.Matches(texte, "expédié"))
    End Sub

End Class
