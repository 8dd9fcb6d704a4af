''' <summary>
''' Accessory sub-report over ZTMP_ACCESSOIRE; optionControle filters XpCollAccessoire on the
''' current Windows user's rows.
''' </summary>
Public Class XrptSsEtatAccessoire

End Class
