Namespace Ralnono.Core
''' <summary>
''' Values are explicit, so moving a member keeps its number and renumbering changes it.
''' </summary>
Public Enum NivLog
    debug = 1
    traitement = 2
    sql = 3
    erreur = 4
End Enum

''' <summary>
''' Codes documents des tiers, passés à Process.numAutoCliFou (60 = client, 80 = fournisseur, comme SuiviProdEnum.TypeDoc).
''' </summary>
Public Class Generic
    Public Enum enumCodeDOC
        CLIENT = 60
        FOURNISSEUR = 80
    End Enum
End Class

''' <summary>
''' Module d'historique passé à XRUHistorique : 10 = achats, 20 = ventes.
''' </summary>
Public Enum ModulesObject
    achat = 10
    vente = 20
End Enum
End Namespace
