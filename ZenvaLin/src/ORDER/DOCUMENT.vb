Namespace ORDER
''' <summary>
''' Types de document lus par l'ancienne analyse des commandes (doe_type) : 20 = commande client, comme la nouvelle analyse le filtre.
''' </summary>
Public Class DOCUMENT
    Public Enum DocumentType
        DocCommandeRec = 20
    End Enum
End Class
End Namespace
