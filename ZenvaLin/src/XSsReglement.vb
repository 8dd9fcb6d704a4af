''' <summary>
''' Payment schedule of a piece (DOCECHEANCIER); optionControle filters XpCollEcheancier on the
''' piece and reads the condition of its first row.
''' </summary>
Public Class XSsReglement

End Class
