Imports System.IO
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Impression d'une étiquette d'article par l'écran Articles (XRUArticle.DoPrint) : le document b-PAC est créé par
''' CreateObject et, faute d'imprimante, écrit ce qu'il imprimerait dans bpac.Document.PrintFile.
''' </summary>
<Collection("XpoDefault")>
Public Class EtiquetteTests
    Inherits BaseDeTest

    <Fact>
    Public Sub EtiquetteArticle_ImprimeeAvecCodeLibelleEtPrix()
        ' DoPrint reads the template path from the DOSSIER record. The file must exist, but its
        ' content does not matter.
        Dim modele As String = Path.Combine(Dossier, "etiquette.lbx")
        File.WriteAllText(modele, "modèle")
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_cheminEtiquette = modele}
            uow.CommitChanges()
        End Using
        ' The print file can already hold output from earlier tests. Its current length is kept so
        ' that only what this print adds is read.
        Dim avant As Long = If(File.Exists(bpac.Document.PrintFile), New FileInfo(bpac.Document.PrintFile).Length, 0)

        Using boites As New BoitesDeMessage(), ecran As New XRUArticle("")
            ecran.DoPrint("A1", "Plateau saumon", "pièce", 14.5D)
        End Using

        Dim imprime As String
        Using f As New FileStream(bpac.Document.PrintFile, FileMode.Open, FileAccess.Read)
            f.Position = avant
            imprime = New StreamReader(f).ReadToEnd()
        End Using
        Assert.Contains(modele & vbTab & "copies=1", imprime)
        Assert.Contains("objArticle=A1 - Plateau saumon", imprime)
        Assert.Contains("objUnite=pièce", imprime)
        ' The price is formatted with "n2" in the current culture, for example "14.50" or "14,50",
        ' so the expected text is built the same way.
        Assert.Contains("objPrix=" & 14.5D.ToString("n2") & " €", imprime)
    End Sub

End Class
