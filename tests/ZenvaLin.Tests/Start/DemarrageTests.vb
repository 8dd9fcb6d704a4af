Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports Mono.Data.Sqlite

''' <summary>
''' Le démarrage tel que ModMain l'enchaîne sur une base neuve qui a reçu seed.sql : fenêtre principale, identification,
''' droits, accueil. Les fenêtres modales (identification, messages) reçoivent leurs réponses d'un minuteur, dans leur
''' propre boucle de messages.
''' </summary>
<Collection("XpoDefault")>
Public Class DemarrageTests
    Implements IDisposable

    Private ReadOnly _base As String = Path.Combine(Path.GetTempPath(), "zenvalin_demarrage_" & Guid.NewGuid().ToString("N") & ".db")
    Private ReadOnly _couche As IDataLayer
    Private ReadOnly _minuteur As New Timer With {.Interval = 200}
    Private _login As String
    Private _motDePasse As String
    Private ReadOnly _messages As New List(Of String)

    Public Sub New()
        Using cnx As New SqliteConnection("Data Source=" & _base)
            cnx.Open()
            Using cmd = cnx.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(DemarrageTests).Assembly.Location), "seed.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        _couche = XpoDefault.GetDataLayer("XpoProvider=SQLite;Data Source=" & _base, AutoCreateOption.SchemaOnly)
        XpoDefault.DataLayer = _couche
        XpoDefault.Session = Nothing
        AddHandler _minuteur.Tick, AddressOf Repondre
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _minuteur.Dispose()
        XpoDefault.DataLayer = Nothing
        DirectCast(_couche, IDisposable).Dispose()
        File.Delete(_base)
    End Sub

    ''' <summary>Ferme les boîtes de message en répondant Non ; remplit et valide la fenêtre d'identification, puis l'annule.</summary>
    Private Sub Repondre(sender As Object, e As EventArgs)
        Dim fenetres = Application.OpenForms.Cast(Of Form)().ToList()
        Dim boite = fenetres.FirstOrDefault(Function(f) f.Modal AndAlso f.GetType().Name.Contains("MessageBox"))
        If boite IsNot Nothing Then
            _messages.Add(boite.Text)
            boite.DialogResult = DialogResult.No
            Exit Sub
        End If
        Dim identification = fenetres.OfType(Of LumisCore.XIdentificationLumis)().FirstOrDefault()
        If identification Is Nothing Then Exit Sub
        Dim bouton As Button
        If _login Is Nothing Then
            bouton = CType(identification.Controls("BtnAnnuler"), Button)
        Else
            identification.Controls("TxtLogin").Text = _login
            identification.Controls("TxtMotDePasse").Text = _motDePasse
            _login = Nothing
            bouton = CType(identification.Controls("BtnValider"), Button)
        End If
        ' Le clic part après ce Tick : une boîte de message qu'il ouvre reste ainsi sous le contrôle du minuteur.
        identification.BeginInvoke(New MethodInvoker(AddressOf bouton.PerformClick))
    End Sub

    ''' <summary>Ouvre la fenêtre principale ; le minuteur s'identifie en AdminRALNONO sans mot de passe.</summary>
    Private Function OuvrirEnAdministrateur() As XMdi
        _login = "AdminRALNONO"
        _motDePasse = ""
        _minuteur.Start()
        Dim mdi As New XMdi()
        mdi.Show()
        Application.DoEvents()
        Return mdi
    End Function

    <Fact>
    Public Sub Identification_OuvreLaFenetrePrincipaleEtLAccueil()
        Dim mdi As XMdi = OuvrirEnAdministrateur()

        Assert.Equal("AdminRalnono", ModMain.GlobCodeUtilisateur)
        Assert.Contains(mdi.MdiChildren, Function(f) TypeOf f Is Xaccueil)
        mdi.Close()
    End Sub

    <Fact>
    Public Sub LogoPartageSansCheminDImage_OuvreQuandMemeLAccueil()
        ' Le logo partagé (FICHIER LOGO) est resté alors que le dossier n'a pas de chemin d'image.
        Using uow As New UnitOfWork()
            Dim logo As New ZenvaLin.ORDER.FICHIER(uow) With {.fic_nom = "LOGO", .fic_type = ZenvaLin.ORDER.FICHIER.TypeFichier.TypeLogo, .fic_fichier = New Byte() {1, 2, 3}}
            uow.CommitChanges()
        End Using
        Dim mdi As XMdi = OuvrirEnAdministrateur()

        Assert.Contains(mdi.MdiChildren, Function(f) TypeOf f Is Xaccueil)
        mdi.Close()
    End Sub

    <Fact>
    Public Sub MauvaisMotDePasse_EstRefuse()
        Using uow As New UnitOfWork()
            Dim user As New ZenvaLin.ORDER.UTILISATEUR(uow) With {.CodeUtilisateur = "U1", .login = "marie", .motDePasse = "juste"}
            uow.CommitChanges()
        End Using
        _login = "marie"
        _motDePasse = "faux"
        _minuteur.Start()
        Dim frm As New LumisCore.XIdentificationLumis(False, Nothing)
        frm.ShowDialog()

        Assert.False(frm.m_res)
        Assert.Equal({"Identification"}, _messages)
    End Sub

End Class
