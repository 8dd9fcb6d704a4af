''' <summary>
''' One label per order line (type 50). Imprimer sets the DOCLIGNE collection of the piece as
''' DataSource and the header parameters.
''' </summary>
Public Class XrptCommandeEtiquette

End Class
