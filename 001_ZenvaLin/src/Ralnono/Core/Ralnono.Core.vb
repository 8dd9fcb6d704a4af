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
End Namespace
