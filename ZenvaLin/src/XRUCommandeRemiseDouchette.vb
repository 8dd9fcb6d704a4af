' Marks an order as handed over from a typed or scanned number. Pressing Enter looks the order up
' by its piece number, sets its closure flag and commits, or reports that it was not found.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ZenvaLin.ORDER
Imports System.Windows.Forms

Public Class XRUCommandeRemiseDouchette

    Private Sub XRUCommandeRemiseDouchette_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

    End Sub

    Private Sub TxtNumCommande_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtNumCommande.KeyUp
        If e.KeyCode = Keys.Enter Then

            Dim currentObject = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_piece", TxtNumCommande.Text))
            ' A missing order leaves the text selected so the next entry overwrites it, while a
            ' found order clears the field.
            If IsNothing(currentObject) Then
                LblMessage.Text = "Commande " & TxtNumCommande.Text & " introuvable."
                TxtNumCommande.SelectAll()
            Else
                currentObject.doe_cloture = True
                UnitOfWork1.CommitChanges()
                LblMessage.Text = "Commande " & TxtNumCommande.Text & " remise."
                TxtNumCommande.Text = ""
            End If

        End If

    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

End Class
