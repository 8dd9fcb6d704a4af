Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ZenvaLin.ORDER

''' <summary>La fiche d'un article existant, ouverte comme la liste des articles l'ouvre.</summary>
<Collection("XpoDefault")>
Public Class ArticleFicheTests
    Inherits BaseDeTest

    <Fact>
    Public Sub ArticleExistant_MontreSaSousFamille()
        ' MajAdmin(False) on the hidden main window runs before any data is written.
        Principale.MajAdmin(False)
        Dim uow As New UnitOfWork()
        Dim dos As New DOSSIER(uow) With {.dos_code = 1}
        Dim fam As New ARTICLE_FAMILLE(uow) With {.fam_libelle = "Pains"}
        ' fam_code is not set by the test, so it is read only after this first commit.
        uow.CommitChanges()
        Dim sfm As New ARTICLE_FAMILLE_SSFAM(uow) With {.sfm_designation = "Baguettes", .fam_code = fam.fam_code}
        ' The sub-family is committed before the article refers to it.
        uow.CommitChanges()
        Dim art As New ARTICLE(uow) With {.art_code = "A1", .art_libelle = "Tradition", .fam_code = fam, .sfm_code = sfm}
        uow.CommitChanges()
        Using fiche As New XRUArticleFiche("A1")
            fiche.Show()
            ' The look-up must display the sub-family's designation, not its key.
            Assert.Equal("Baguettes", Champ(Of LookUpEdit)(fiche, "sfm_codeSpinEdit").Text)
        End Using
    End Sub

End Class
