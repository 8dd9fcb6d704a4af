''' <summary>
''' Totals by VAT rate of a piece (DOCPIED); optionControle filters XpCollDocPied on the piece.
''' </summary>
Public Class XSsDocPied

End Class
