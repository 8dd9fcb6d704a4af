''' <summary>
''' Module members are promoted to the namespace, so these types are reachable as ZenvaLin.Profil
''' without naming the module.
''' </summary>
Module SuiviProdEnum
    ''' <summary>
    ''' No member is 0, so an unset Profil matches no profile.
    ''' </summary>
    Public Enum Profil
        Administrateur = 1
        Utilisateur = 2
        AdminRALNONO = 99
    End Enum
    '-------------------------------------
    Public Enum ModeCalculHt
        ParPrix = 1
        ParMontantLigne = 2
    End Enum
    'Modes de paiement
    Public Enum ModeDePaiement
        ''' <summary>
        ''' The number in each name equals its value; keep them in step when adding a mode.
        ''' </summary>
        ModeDePaiement_1_Cheque = 1
        ModeDePaiement_2_Virement = 2
        ModeDePaiement_3_Espece = 3
        ModeDePaiement_4_CarteBancaire = 4
        ModeDePaiement_5_LCR_Directe = 5
        ModeDePaiement_6_Traite_Acceptee = 6
        ModeDePaiement_7_BilletAOrdre = 7
        ModeDePaiement_8_CRemboursement = 8
        ModeDePaiement_9_Cheque_AvantLivraison = 9
        ModeDePaiement_10_Virement_AvantLivraison = 10
        ModeDePaiement_11_Cheque_Escompte = 11
    End Enum

    Public Enum AttributType
        Attribut_1_Standard = 1
        Attribut_2_Tarif = 2
    End Enum
    'Prise en compte dans le calcul des marges
    Public Enum ModeCalculMargeArt
        Marge = 1
        PrixVente = 2
    End Enum
    'Methode de calcul des marges sur article
    Public Enum MethodeCalculMargeArt
        TauxDeMarque = 1
        TauxDeMarge = 2
    End Enum

    ''' <summary>
    ''' Types de document (dot_code) que DOCENTETE utilise pour la numérotation, les montants et les transferts.
    ''' Mêmes valeurs que TypeDoc.
    ''' </summary>
    Public Enum DocumentTypeCST
        CommandeAchat = 10
        CommandeVente = 20
        Devis = 30
        FactureVente = 100
        AvoirVente = 110
    End Enum

    ''' <summary>
    ''' Étapes du circuit des pièces dans la fiche commande (comparées à m_typedoc, un dot_code).
    ''' Commande est la commande fournisseur (envoi EDI), CommandeActe la commande client.
    ''' </summary>
    Public Enum DOCWKF
        Commande = 10
        CommandeActe = 20
        Facture = 100
        FactureAcompte = 103
        Avoir = 110
    End Enum

    ''' <summary>
    ''' Codes are out of declaration order, and VB accepts a duplicate value silently, so check a
    ''' new code is unused.
    ''' </summary>
    Public Enum TypeDoc
        CommandeAchat = 10
        CommandeVente = 20
        DevisClient = 30
        Etiquette = 40
        Ticket = 50
        Client = 60
        ApproNavette = 70
        Fournisseur = 80
        Article = 90
        Facture = 100
        DocPied = 101
        DocReglement = 102
        Avoir = 110
        ''' <summary>Bon de livraison : seul l'ancien Xdossier le lit, et le traite comme les autres types que la facture.</summary>
        LIVRAISON = 130
        PreparationArticle = 105
        PreparationCde = 106
        PreparationClient = 107
        PreparationLabo = 108
        PreparationBarquette = 109
        PreparationRecette = 120
        Grille = 2
        Logo = 3
    End Enum
    Public Enum articleTypeNomenclature
        ''' <summary>
        ''' Standard is 0, the default of any unset variable of this type.
        ''' </summary>
        Standard = 0
        ComposantModifiePV = 1
    End Enum
    Public Enum SpoolerType
        SpoolType_1_ImpressionDocument = 1
        SpoolType_2_SMSCommandePrete = 2
    End Enum
    Public Enum statutDoc
        Preparer = 10
        mailClient = 20
    End Enum
    '-------------------------------------
    Public Structure NomEdition
        Public Const commandeWEB As String = "Format Commande WEB"
    End Structure
    ''' <summary>
    ''' Constants are compiled into calling assemblies, so a changed string needs those rebuilt.
    ''' </summary>
    Public Structure TypeCategCompta
        Public Const ModeArticle As String = "ARTICLE"
        Public Const ModeFamilleArt As String = "FAMILLE"
        Public Const ModeSSFamilleArt As String = "SOUS-FAMILLE"
        Public Const ModeClient As String = "CLIENT"
    End Structure
    '-------------------------------------
    Public Structure ModeHistorique
        Public Const ModeArticle As String = "ARTICLE"
        Public Const ModeClient As String = "CLIENT"
    End Structure
End Module
