Namespace Global.ZenvaLin

    ''' <summary>
    ''' Paramètres de l'application renvoyés par My.Settings (aucun paramètre nommé : la configuration passe par app.config).
    ''' </summary>
    Partial Friend NotInheritable Class Settings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings()), Settings)

        Public Shared ReadOnly Property [Default]() As Settings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace
