' Duplicates an existing article under a new code and label entered in this dialog. The
' constructor stores the source article. Validation requires both text boxes to be filled, then
' calls its dupliquer method with the form's unit of work. The result and the new code are left in
' public fields for the caller to read after the form closes. Typing a code filters the grid's
' view, and the auto-number button builds a code using that same view.
Imports System.Windows.Forms
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSpreadsheet.Model.History

Public Class XArticle_Dupliquer
    Dim m_artDuplique As ORDER.ARTICLE
    ''' <summary>
    ''' Read by the caller after closing; m_res stays False if the dialog is closed without
    ''' validating.
    ''' </summary>
    Public m_newCodeArt As String = ""
    Public m_res As Boolean = False


    Public Sub New(ArtADupliquer As ORDER.ARTICLE)
        InitializeComponent()
        m_artDuplique = ArtADupliquer
    End Sub

    Private Sub XArticle_Dupliquer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.GridView.GridNoFilterReadonly(Me.GrvVisuArt, Me.UnitOfWork1)
    End Sub

    Private Sub SplValider_Click(sender As Object, e As EventArgs) Handles SplValider.Click
        If String.IsNullOrEmpty(TextCodeArt.Text) Then
            XtraMessageBox.Show("Le code du nouvel article est vide.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        If String.IsNullOrEmpty(TextLibArt.Text) Then
            XtraMessageBox.Show("Le libellé du nouvel article est vide.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' With no source article, validation does nothing, the form stays open and the public
        ' fields keep their defaults.
        If Not IsNothing(m_artDuplique) Then
            m_res = m_artDuplique.dupliquer(Me.UnitOfWork1, TextCodeArt.Text, TextLibArt.Text)
            m_newCodeArt = TextCodeArt.Text
            Me.Close()
        End If
    End Sub

    Private Sub SplFermer_Click(sender As Object, e As EventArgs) Handles SplFermer.Click
        Me.Close()
    End Sub

    Private Sub SplNumAuto_Click(sender As Object, e As EventArgs) Handles SplNumAuto.Click
        Try
            ' A typed code is passed to NumAuto along with the view, whose criteria were last set
            ' by the KeyUp handler.
            If Not String.IsNullOrEmpty(Me.TextCodeArt.Text) Then
                Me.TextCodeArt.Text = Ralnono.Core.Process.NumAuto(Me.TextCodeArt.Text, Me.UnitOfWork1, XpVxVisuArt, "Article")
            Else
                ' With an empty box, the view is limited to at most 10 codes matching "ART%"
                ' before NumAuto is seeded with "ART000001".
                Me.XpVxVisuArt.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code", "ART%", DevExpress.Data.Filtering.BinaryOperatorType.Like)
                Me.XpVxVisuArt.TopReturnedRecords = 10
                Me.TextCodeArt.Text = Ralnono.Core.Process.NumAuto("ART000001", Me.UnitOfWork1, XpVxVisuArt, "Article")
            End If

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try


    End Sub

    Private Sub TextCodeArt_KeyUp(sender As Object, e As KeyEventArgs) Handles TextCodeArt.KeyUp
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

            If Not String.IsNullOrEmpty(Me.TextCodeArt.Text) Then
                ' Typing "AB" shows up to 10 articles whose code starts with "AB"; clearing the
                ' box keeps the previous criteria.
                Me.XpVxVisuArt.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code", Me.TextCodeArt.Text & "%", DevExpress.Data.Filtering.BinaryOperatorType.Like)
                Me.XpVxVisuArt.TopReturnedRecords = 10
            End If

            Ralnono.Core.waitForm.CloseWait(Me)
        Catch ex As Exception
            ' The wait form is also closed on error so it is not left showing.
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub


End Class
