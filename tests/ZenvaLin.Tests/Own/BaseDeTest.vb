Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

''' <summary>
''' Base SQLite neuve dans un dossier temporaire, branchée sur XpoDefault comme le fait ModMain, et
''' fenêtre principale (non affichée) enregistrée dans GlobMdi comme le fait XMdi_Load : le
''' programme y écrit ses messages d'attente. Le dossier est supprimé à la fin du test.
''' </summary>
Public MustInherit Class BaseDeTest
    Implements IDisposable

    Protected ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), "zenvalin_own_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _couche As IDataLayer
    Protected ReadOnly Principale As XMdi

    Protected Sub New()
        Directory.CreateDirectory(Dossier)
        _couche = XpoDefault.GetDataLayer("XpoProvider=SQLite;Data Source=" & Path.Combine(Dossier, "base.db"), AutoCreateOption.SchemaOnly)
        XpoDefault.DataLayer = _couche
        XpoDefault.Session = Nothing
        Principale = New XMdi()
        GetType(XMdi).Assembly.GetType("ZenvaLin.ModMain").GetField("GlobMdi").SetValue(Nothing, Principale)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GetType(XMdi).Assembly.GetType("ZenvaLin.ModMain").GetField("GlobMdi").SetValue(Nothing, Nothing)
        Principale.Dispose()
        XpoDefault.DataLayer = Nothing
        DirectCast(_couche, IDisposable).Dispose()
        Try
            Directory.Delete(Dossier, True)
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>Valeur d'un champ d'écran (Friend dans le programme) lue par réflexion.</summary>
    Protected Shared Function Champ(Of T)(fenetre As Object, nom As String) As T
        Dim p = fenetre.GetType().GetProperty(nom, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
        Return CType(p.GetValue(fenetre, Nothing), T)
    End Function

End Class
