''' <summary>
''' Company information sub-report, read from dossier 1.
''' </summary>
Public Class XrptSsEtatPageInfo

End Class
