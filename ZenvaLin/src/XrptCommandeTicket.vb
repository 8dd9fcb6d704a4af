''' <summary>
''' Order ticket over XpCollCommande, whose criteria the caller sets to the printable lines of the
''' piece; the caller also writes the company name into XrLabelNomEntreprise.
''' </summary>
Public Class XrptCommandeTicket

End Class
