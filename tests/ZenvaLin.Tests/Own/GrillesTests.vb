Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports ZenvaLin.ORDER

''' <summary>
''' Articles associés d'un allergène (XDetailAllergene) : l'écran masque des colonnes à son chargement, pendant que la
''' grille lit ses lignes.
''' </summary>
<Collection("XpoDefault")>
Public Class GrillesTests
    Inherits BaseDeTest

    Private Shared Function Preparer() As Integer
        Using uow As New UnitOfWork()
            Dim gluten As New ALLERGENE(uow) With {.ale_nom = "Gluten"}
            For Each code In {"PAIN", "TARTE"}
                Dim art As New ARTICLE(uow) With {.art_code = code, .art_libelle = "Article " & code}
                Dim lien As New ARTICLE_ALLERGENE(uow) With {.art_code = art, .ale_code = gluten}
            Next
            uow.CommitChanges()
            Return gluten.ale_code
        End Using
    End Function

    <Fact>
    Public Sub ArticlesAssociesDunAllergene_SontListes()
        Dim allergene = Preparer()

        Using detail As New XDetailAllergene("", allergene)
            detail.Show()
            Application.DoEvents()
            Assert.Equal(2, Champ(Of GridView)(detail, "GrvAllerg").RowCount)
            ' Le chargement va jusqu'au bout : la dernière colonne affichée prend sa largeur.
            Assert.Equal(50, Champ(Of DevExpress.XtraGrid.Columns.GridColumn)(detail, "GridColumn2").Width)
        End Using
    End Sub

End Class
