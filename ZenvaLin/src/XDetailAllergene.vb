''' <summary>
''' Lists allergen rows in a read-only grid, either for one article or for one allergen code. The
''' constructor stores both codes. The Load handler then uses them to set the title, filter
''' XpCollAllerg and choose the visible columns, all through UnitOfWork1.
''' </summary>
Public Class XDetailAllergene

    ''' <summary>
    ''' When this is null or empty, the form lists rows by allergen code instead.
    ''' </summary>
    Private m_codeArt As String
    Private m_codeAllerg As Integer
    Public Sub New(ByVal artCode As String, ByVal allergcode As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        m_codeArt = artCode
        m_codeAllerg = allergcode
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    Private Sub XDetailAllergene_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.GridView.GridNoFilterReadonly(GrvAllerg, UnitOfWork1)

        Dim ART As ORDER.ARTICLE
        ART = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_code", m_codeArt))
        ' With no matching article, which is the case when only an allergen code was passed, the
        ' title uses the associated-articles wording.
        If IsNothing(ART) Then
            Me.Text = "Détail des articles associés"
        Else
            Me.Text = "Détail des allergènes " + ART.art_libelle
        End If
        If String.IsNullOrEmpty(m_codeArt) Then
            ' The !Key suffix compares the key of the referenced ale_code object with
            ' m_codeAllerg.
            XpCollAllerg.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ale_code!Key", m_codeAllerg)
            colart_composant.Visible = False
            colart_compLibelle.Visible = False
            GridColumn4.Visible = False
            GridColumn1.Visible = False
            colart_libelle.Visible = True
            GridColumn2.Visible = True
            GridColumn2.VisibleIndex = 0
            GridColumn2.Width = 50

        Else
            Dim XPColArticleComposant As New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_COMPOSANT)(UnitOfWork1)
            XPColArticleComposant.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", m_codeArt)
            ' Counting loads the article's components, and any match sets grouping by component
            ' label.
            If XPColArticleComposant.Count > 0 Then
                colart_composant.Visible = False
                colart_compLibelle.Visible = False
                colart_compLibelle.GroupIndex = 1
            Else
                colart_composant.Visible = False
                colart_compLibelle.Visible = False
            End If

            XpCollAllerg.Criteria = New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", m_codeArt)
            ' Groups are expanded after the criteria are set, so grouped rows show at once.
            GrvAllerg.ExpandAllGroups()
            GrvAllerg.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        End If


    End Sub
End Class
