Namespace ORDER
''' <summary>
''' Type de document (dot_code) passé aux éditions et à la saisie de date : mêmes valeurs que SuiviProdEnum.TypeDoc.
''' </summary>
Public Enum TypeDocument
    CommandeAchats = 10
    CommandeVentes = 20
    Devis = 30
    Approvisionnement = 70
    Facture = 100
    Avoir = 110
End Enum
End Namespace
