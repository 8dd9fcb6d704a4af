' Duplicates an existing article under a new code and label entered in this dialog. The caller
' passes the source article to the constructor. The code field's button proposes a number, and
' typing narrows a grid to at most 10 existing codes with the typed prefix. Validate then calls
' dupliquer on the source with the form's unit of work. After the form closes, the caller reads
' m_res and m_newCodeArt.
Imports DevExpress.XtraEditors
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Public Class XRUArticle_Dupliquer
    Private m_artDuplique As ORDER.ARTICLE
    Public m_newCodeArt As String = ""
    ''' <summary>
    ''' Stays False when the form is closed with Fermer or when validation stops on an empty code or
    ''' label.
    ''' </summary>
    Public m_res As Boolean = False

    Sub New(ByVal ArtADupliquer As ORDER.ARTICLE)
        InitializeComponent()
        'récupération de l'objet article
        m_artDuplique = ArtADupliquer
    End Sub

    Private Sub XRUArticle_Dupliquer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilterReadonly(Me.GrvVisuArt, UnitOfWork1)
    End Sub

    Private Sub TextCodeArt_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextCodeArt.ButtonClick
        Try
            ' A typed prefix is passed to NumAuto with whatever criteria the last KeyUp left on
            ' the view.
            If Not String.IsNullOrEmpty(TextCodeArt.Text) Then
                'calcul du numéro
                TextCodeArt.Text = Ralnono.Core.Process.NumAuto(TextCodeArt.Text, UnitOfWork1, XpVxVisuArt, "Article")
            Else
                ' With no input, the view is first limited to up to 10 codes starting with ART,
                ' and ART becomes the prefix.
                XpVxVisuArt.Criteria = New BinaryOperator("art_code", "ART%", BinaryOperatorType.Like)
                XpVxVisuArt.TopReturnedRecords = 10
                TextCodeArt.Text = Ralnono.Core.Process.NumAuto("ART", UnitOfWork1, XpVxVisuArt, "Article")
            End If
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub TextCodeArt_KeyUp(sender As Object, e As KeyEventArgs) Handles TextCodeArt.KeyUp
        Try
            'gestion de l'attente en période de recherche   
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

            ' An emptied field leaves the previous filter in place.
            If Not String.IsNullOrEmpty(TextCodeArt.Text) Then
                XpVxVisuArt.Criteria = New BinaryOperator("art_code", TextCodeArt.Text & "%", BinaryOperatorType.Like)
                XpVxVisuArt.TopReturnedRecords = 10
            End If
            'gestion de l'attente en période de recherche
            Ralnono.Core.waitForm.CloseWait(Me)

        Catch ex As Exception
            ' Closes the wait form here too, so a failing filter doesn't leave it open.
            Ralnono.Core.waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        If String.IsNullOrEmpty(Me.TextCodeArt.Text) Then
            XtraMessageBox.Show("Le code du nouvel article est vide.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf String.IsNullOrEmpty(Me.TextLibArt.Text) Then
            XtraMessageBox.Show("Le libellé du nouvel article est vide.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            'Dupliquer l'article
            If Not IsNothing(m_artDuplique) Then
                ' The form closes whatever dupliquer returns, so the caller must check m_res.
                m_res = m_artDuplique.dupliquer(Me.UnitOfWork1, TextCodeArt.Text, TextLibArt.Text)
                m_newCodeArt = TextCodeArt.Text
                Me.Close()
            End If
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

End Class
