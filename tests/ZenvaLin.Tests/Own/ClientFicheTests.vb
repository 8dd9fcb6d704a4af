Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ZenvaLin.ORDER

''' <summary>Fiche client (Clients → Ajouter) sur une base neuve.</summary>
<Collection("XpoDefault")>
Public Class ClientFicheTests
    Inherits BaseDeTest

    <Fact>
    Public Sub NouveauClient_IntituleSaisiPuisValider_EnregistreUneFoisEtFerme()
        Using uow As New UnitOfWork()
            Dim dos As New DOSSIER(uow) With {.dos_code = 1}
            uow.CommitChanges()
        End Using
        Dim messages As New List(Of String)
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
            Champ(Of DevExpress.XtraBars.BarButtonItem)(fiche, "BarBtnValider").PerformClick()

            Assert.Empty(messages)
            Assert.True(fiche.IsDisposed)
        End Using
        Using uow As New UnitOfWork()
            Dim cli As CLIENT = New XPCollection(Of CLIENT)(uow).Single()
            Assert.Equal({"CLI000001", "Durand", "CLIENT"}, {cli.cli_code, cli.cli_facintitule, cli.cli_type})
        End Using
    End Sub

End Class
