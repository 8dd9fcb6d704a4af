''' <summary>
''' Lists the records of the collection whose ofl_code equals the number given to the constructor,
''' and saves the unit of work's pending changes before closing when the validate button is clicked.
''' </summary>
Public Class XofabLigneCharge
    Private m_ofligne As Integer

    Public Sub New(ofligne As Integer)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        m_ofligne = ofligne

    End Sub

    Private Sub XofabLigneCharge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ZenvaLin.Ralnono.skin.GridView.GridNoFilterReadonly(GrvOFLigneCharge, UnitOfWork1)

        ' Filters the collection by equality on ofl_code, using the number saved in the
        ' constructor.
        XpCollOFLigneCharge.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ofl_code", m_ofligne)

    End Sub

    Private Sub SplValider_Click(sender As Object, e As EventArgs) Handles SplValider.Click
        ' Commit comes before Close so pending changes are saved while the form is still open.
        UnitOfWork1.CommitChanges()
        Me.Close()
    End Sub
End Class
