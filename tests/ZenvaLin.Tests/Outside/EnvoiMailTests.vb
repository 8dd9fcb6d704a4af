Imports System.IO
Imports ZenvaLin.Ralnono.Core.MailKit

''' <summary>Envoi d'un courriel avec pièce jointe par STMailKit (MailKit) à un serveur SMTP local.</summary>
Public Class EnvoiMailTests

    <Fact>
    Public Sub CourrielAvecPieceJointe_RecuParLeServeur()
        ' The aiosmtpd Mailbox handler writes each received message as a Maildir file under
        ' boite/new in the server folder.
        Using serveur As PairLocal = PairLocal.Smtp()
            Dim piece As String = Path.Combine(serveur.Dossier, "facture_FA0001.pdf")
            ' Only the file name is checked on the received side, so the content just has to
            ' exist.
            File.WriteAllText(piece, "%PDF-1.4 facture")
            Dim erreur As String = ""

            Dim ok As Boolean = STMailKit.SendMail("127.0.0.1", serveur.Port, True, False, "compta@traiteur.test", "secret",
                                                   "", "", False, "Votre facture FA0001", "Bonjour, voici votre facture.",
                                                   "compta@traiteur.test", New ArrayList From {"client@exemple.test"}, Nothing, Nothing,
                                                   New ArrayList From {piece}, "<p>Le traiteur</p>", "", True, erreur)

            Assert.True(ok, erreur)
            ' Single fails unless exactly one message reached the server.
            Dim recu As String = File.ReadAllText(Directory.GetFiles(Path.Combine(serveur.Dossier, "boite", "new")).Single())
            Assert.Contains("Subject: Votre facture FA0001", recu)
            Assert.Contains("client@exemple.test", recu)
            ' The attachment keeps its file name in the MIME headers of the received message.
            Assert.Contains("filename=facture_FA0001.pdf", recu)
        End Using
    End Sub

    <Fact>
    Public Sub CorpsHtmlAvecStyleEtImageDeSignature_Envoye()
        Using serveur As PairLocal = PairLocal.Smtp(), boites As New BoitesDeMessage()
            Dim image As String = Path.Combine(serveur.Dossier, "signature.png")
            File.WriteAllBytes(image, {137, 80, 78, 71})
            Dim erreur As String = ""

            Dim ok As Boolean = STMailKit.SendMail("127.0.0.1", serveur.Port, True, False, "compta@traiteur.test", "secret",
                                                   "", "", False, "Votre devis", "<style>p {color: red}</style><p>Bonjour</p>",
                                                   "compta@traiteur.test", New ArrayList From {"client@exemple.test"}, Nothing, Nothing,
                                                   Nothing, "<p>Le traiteur</p>", image, True, erreur)

            Assert.True(ok, erreur)
            ' The style block from the HTML body must reach the received message unchanged.
            Assert.Contains("p {color: red}", File.ReadAllText(Directory.GetFiles(Path.Combine(serveur.Dossier, "boite", "new")).Single()))
        End Using
    End Sub

    <Fact>
    Public Sub AdresseInvalide_RefuseeSansEnvoi()
        Dim erreur As String = ""

        ' Nothing listens on port 1, so the only expected outcome is a failure whose error text
        ' names the malformed recipient address.
        Dim ok As Boolean = STMailKit.SendMail("127.0.0.1", 1, True, False, "", "", "", "", False, "Objet", "Corps",
                                               "compta@traiteur.test", New ArrayList From {"pas-une-adresse"}, Nothing, Nothing,
                                               Nothing, "", "", True, erreur)

        ' The call fails, and the error text quotes the rejected address.
        Assert.False(ok)
        Assert.Contains("pas-une-adresse", erreur)
    End Sub

End Class
