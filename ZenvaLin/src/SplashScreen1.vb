''' <summary>
''' Écran d'attente affiché pendant le démarrage : indique l'étape en cours.
''' </summary>
Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Affiche le message de l'étape en cours et redessine l'écran tout de suite (le démarrage bloque la boucle de messages).
    ''' </summary>
    Public Sub LogTraitement(msg As String)
        LblTraitement.Text = msg
        LblTraitement.Refresh()
        Application.DoEvents()
    End Sub

End Class
