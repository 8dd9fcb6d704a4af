Imports System.IO
Imports System.Reflection
Imports com.esendex.sdk.messaging
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ZenvaLin.ORDER

''' <summary>
''' Envoi d'un lot de SMS par le code de l'écran de communication (XRUCommunication.send) à la passerelle SMS, dont la
''' boîte d'envoi locale garde chaque message. Le bouton Envoyer vérifie d'abord l'accès à un site extérieur, ce que les
''' tests ne font pas : ils appellent l'envoi qu'il déclenche, sur les clients choisis.
''' </summary>
<Collection("XpoDefault")>
Public Class EnvoiSmsTests
    Inherits BaseDeTest

    Private Shared Function Envoyer(texte As String) As Boolean
        Using ecran As New XRUCommunication(), boites As New BoitesDeMessage()
            Dim choisis As XPCollection = Champ(Of XPCollection)(ecran, "XpCollClientSelec")
            choisis.Criteria = New InOperator("cli_code", New ArrayList From {"C1", "C2"})
            Dim envoi As MethodInfo = GetType(XRUCommunication).GetMethod("send", BindingFlags.Instance Or BindingFlags.NonPublic)
            Return CBool(envoi.Invoke(ecran, {"compte", "motdepasse", texte}))
        End Using
    End Function

    Private Shared Sub Preparer()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1, .soc_nomSMS = "Traiteur", .soc_identifiantSMS = "EX0001", .soc_loginSMS = "compte", .soc_mdpSMS = "motdepasse"}
            Dim c1 As New CLIENT(uow) With {.cli_code = "C1", .cli_facintitule = "Dupont", .cli_type = "CLIENT", .cli_portable = "06 12 34 56 78"}
            Dim c2 As New CLIENT(uow) With {.cli_code = "C2", .cli_facintitule = "Martin", .cli_type = "CLIENT", .cli_portable = "07.98.76.54.32"}
            uow.CommitChanges()
        End Using
    End Sub

    <Fact>
    Public Sub LotDeDeuxSms_EnregistreAvecLeursNumerosDeLot()
        Preparer()

        Assert.True(Envoyer("Vos plateaux sont prêts"))

        Using uow As New UnitOfWork()
            Dim lot As SMSENTETE = New XPCollection(Of SMSENTETE)(uow).Single()
            Assert.Equal(2, lot.smse_totalSMSenvoyes)
            Dim boite As String() = File.ReadAllLines(Outbox.Path)
            For Each ligne As SMSLIGNE In New XPCollection(Of SMSLIGNE)(uow)
                Dim envoye As String() = boite.Single(Function(l) l.EndsWith(vbTab & ligne.smsl_idSms)).Split(CChar(vbTab))
                Assert.Equal({"EX0001", "Traiteur", ligne.smsl_portable, "Vos plateaux sont prêts"}, envoye.Skip(1).Take(4).ToArray())
            Next
            Assert.Equal({"0612345678", "0798765432"}, New XPCollection(Of SMSLIGNE)(uow).Select(Function(l) l.smsl_portable).OrderBy(Function(p) p).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub MessageVide_RefuseSansLigneEnregistree()
        Preparer()

        Assert.False(Envoyer(""))

        Using uow As New UnitOfWork()
            Assert.Empty(New XPCollection(Of SMSLIGNE)(uow))
        End Using
    End Sub

    ''' <summary>L'identifiant Basic de la demande de crédit SMS, fait par les objets MSXML et ADODB de CreateObject.</summary>
    <Fact>
    Public Sub IdentifiantDeConsultationDuCredit_EnBase64()
        Preparer()
        Using ecran As New XRUCommunication()
            Assert.Equal("YWI6Y2Q=", ecran.Base64Encode("ab:cd"))
        End Using
    End Sub

    ''' <summary>Un mot de passe accentué garde ses lettres (utf-8) dans l'identifiant Basic de la liste des commandes.</summary>
    <Fact>
    Public Sub IdentifiantAccentue_EnBase64DeSonUtf8()
        Preparer()
        Using liste As New XRUCommande(20)
            Assert.Equal("YWI6Y8Op", liste.Base64Encode("ab:cé"))
        End Using
    End Sub

End Class
