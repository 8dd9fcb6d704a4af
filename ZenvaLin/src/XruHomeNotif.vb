''' <summary>
''' Notification de l'écran d'accueil, ouverte par Xaccueil quand le dossier est en mode démonstration (soc_optDemo).
''' </summary>
Public Class XruHomeNotif

End Class
