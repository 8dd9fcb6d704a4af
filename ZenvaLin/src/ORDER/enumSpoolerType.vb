Namespace ORDER
''' <summary>
''' Type des travaux du spooler (SPOOLER.spo_type) : 1 = impression d'une pièce, comme DOCENTETE.AjoutSpooler l'enregistre.
''' </summary>
Public Enum enumSpoolerType
    IMPRESSION = 1
End Enum
End Namespace
