' Holds a persistent XPO article record together with the pricing, costing, duplication and lookup
' routines that work on it. Scalar values and references to unit, family, sub-family, lab,
' attribute group and carrier are stored through SetPropertyValue. The read-only collections
' expose the rows that point back to an article. Component lines (ARTICLE_COMPOSANT) link the
' calculations: MajTarif pushes a component's purchase price into the lines that use it and has
' each owning compound re-total its purchase price. MajTarifTheo re-runs the theoretical cost and
' price chain on those compounds, and getPrixRevient only reads the same totals. The routines take
' the caller's UnitOfWork and several commit it themselves, while getCodeArticle opens its own
' UnitOfWork to pick the next free code.
Imports System.Environment
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Core.Messaging
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

Namespace ORDER
''' <summary>
''' XPO persistent class that inherits XPBaseObject and marks art_code as Key, so it has no
''' automatic OID and its key has to be set by code, for instance through initCodeArticle or
''' dupliquer.
''' </summary>
Public Class ARTICLE
    Inherits XPBaseObject

    Dim fart_code As String
    ''' <summary>
    ''' Primary key of at most 30 characters. Codes built by getCodeArticle are the prefix plus five
    ''' digits, so a prefix longer than 25 characters cannot fit.
    ''' </summary>
    <Key(), Size(30)>
    Public Property art_code() As String
        Get
            Return fart_code
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value in the backing field and lets XPO track the
            ' change. The name passed must match the property name, as in every setter of this
            ' class.
            SetPropertyValue(Of String)("art_code", fart_code, value)
        End Set
    End Property

    Dim fart_libelle As String
    ''' <summary>
    ''' dupliquer gives the clone the label passed by the caller instead of the source's label.
    ''' </summary>
    Public Property art_libelle() As String
        Get
            Return fart_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_libelle", fart_libelle, value)
        End Set
    End Property

    Dim fart_unite As ARTICLE_UNITE
    ''' <summary>
    ''' The Association name pairs this reference with the matching collection on ARTICLE_UNITE, so
    ''' both sides must use the same name.
    ''' </summary>
    <Size(30), Association("ARTICLE_ReferencesARTICLE_UNITE")>
    Public Property art_unite() As ARTICLE_UNITE
        Get
            Return fart_unite
        End Get
        Set(ByVal value As ARTICLE_UNITE)
            SetPropertyValue(Of ARTICLE_UNITE)("art_unite", fart_unite, value)
        End Set
    End Property

    Dim ffam_code As ARTICLE_FAMILLE
    ''' <summary>
    ''' When neither an article-level row nor a sub-family row yields a VAT code, getTvaWeb falls
    ''' back to a FAMILLE-level row for this family.
    ''' </summary>
    <Association("ARTICLE_ReferencesARTICLE_FAMILLE")>
    Public Property fam_code() As ARTICLE_FAMILLE
        Get
            Return ffam_code
        End Get
        Set(ByVal value As ARTICLE_FAMILLE)
            SetPropertyValue(Of ARTICLE_FAMILLE)("fam_code", ffam_code, value)
        End Set
    End Property

    Dim fsfm_code As ARTICLE_FAMILLE_SSFAM
    ''' <summary>
    ''' getTvaWeb checks the sub-family before the family when it looks for a VAT rate.
    ''' </summary>
    <Association("ARTICLE_ReferencesARTICLE_FAMILLE_SSFAM")>
    Public Property sfm_code() As ARTICLE_FAMILLE_SSFAM
        Get
            Return fsfm_code
        End Get
        Set(ByVal value As ARTICLE_FAMILLE_SSFAM)
            SetPropertyValue(Of ARTICLE_FAMILLE_SSFAM)("sfm_code", fsfm_code, value)
        End Set
    End Property

    Dim flab_code As LABO
    ''' <summary>
    ''' dupliquer copies this reference by looking the lab up again, by lab_code, through the target
    ''' unit of work.
    ''' </summary>
    <Association("ARTICLE_ReferencesLABO")>
    Public Property lab_code() As LABO
        Get
            Return flab_code
        End Get
        Set(ByVal value As LABO)
            SetPropertyValue(Of LABO)("lab_code", flab_code, value)
        End Set
    End Property

    Dim fart_equivalentPoidsUnitaire As Decimal
    Public Property art_equivalentPoidsUnitaire() As Decimal
        Get
            Return fart_equivalentPoidsUnitaire
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_equivalentPoidsUnitaire", fart_equivalentPoidsUnitaire, value)
        End Set
    End Property

    ''' <summary>
    ''' Selling price including tax. MajPrixHTetMarge divides it by (1 + art_tauxTVA) to get
    ''' art_prixVenteHT, or rebuilds it from art_prixVenteHT in PrixVente mode.
    ''' </summary>
    Dim fart_prixVente As Decimal
    Public Property art_prixVente() As Decimal
        Get
            Return fart_prixVente
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_prixVente", fart_prixVente, value)
        End Set
    End Property

    Dim fart_prixVentePoidsTTC As Decimal
    Public Property art_prixVentePoidsTTC() As Decimal
        Get
            Return fart_prixVentePoidsTTC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_prixVentePoidsTTC", fart_prixVentePoidsTTC, value)
        End Set
    End Property

    ''' <summary>
    ''' Purchase price. MajTarif copies it into every component line that uses this article.
    ''' MajPrixAchatCompose overwrites it with the sum of this article's component costs.
    ''' MajCalculTHeorique overwrites it from art_prixBrut and art_coeffPerte on compound articles.
    ''' </summary>
    Dim fart_prixAchat As Decimal
    Public Property art_prixAchat() As Decimal
        Get
            Return fart_prixAchat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_prixAchat", fart_prixAchat, value)
        End Set
    End Property

    ''' <summary>
    ''' Margin rate held as a fraction rounded to four decimals, for example 0.2500 for 25 percent.
    ''' It is an input in PrixVente mode and computed otherwise.
    ''' </summary>
    Dim fart_tauxMarge As Decimal
    Public Property art_tauxMarge() As Decimal
        Get
            Return fart_tauxMarge
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_tauxMarge", fart_tauxMarge, value)
        End Set
    End Property

    ''' <summary>
    ''' Margin amount excluding tax, always written as art_prixVenteHT minus art_prixAchat.
    ''' </summary>
    Dim fart_marge As Decimal
    Public Property art_marge() As Decimal
        Get
            Return fart_marge
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_marge", fart_marge, value)
        End Set
    End Property

    ''' <summary>
    ''' Cost per portion. MajCalculTHeorique sets it to the summed component cost divided by
    ''' art_coeffPortion, while the older routine copies art_prixAchat into it.
    ''' </summary>
    Dim fart_prixRevient As Decimal
    Public Property art_prixRevient() As Decimal
        Get
            Return fart_prixRevient
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_prixRevient", fart_prixRevient, value)
        End Set
    End Property

    ''' <summary>
    ''' Loss in percent, so 10 means 10 percent. It is applied to the cost as (100 + value) / 100.
    ''' </summary>
    Dim fart_pertePourc As Decimal
    Public Property art_pertePourc() As Decimal
        Get
            Return fart_pertePourc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_pertePourc", fart_pertePourc, value)
        End Set
    End Property

    ''' <summary>
    ''' Cost after loss, excluding tax. The theoretical selling price is derived from this value.
    ''' </summary>
    Dim fart_totaltheoApresPerteHT As Decimal
    Public Property art_totaltheoApresPerteHT() As Decimal
        Get
            Return fart_totaltheoApresPerteHT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_totaltheoApresPerteHT", fart_totaltheoApresPerteHT, value)
        End Set
    End Property

    ''' <summary>
    ''' Target ratio in percent. The theoretical HT price is the cost after loss divided by this
    ''' value over 100; zero gives a price of 0 instead of a division by zero.
    ''' </summary>
    Dim fart_CMTheoPourc As Decimal
    Public Property art_CMTheoPourc() As Decimal
        Get
            Return fart_CMTheoPourc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_CMTheoPourc", fart_CMTheoPourc, value)
        End Set
    End Property

    Dim fart_PVTheoHT As Decimal
    Public Property art_PVTheoHT() As Decimal
        Get
            Return fart_PVTheoHT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_PVTheoHT", fart_PVTheoHT, value)
        End Set
    End Property

    ''' <summary>
    ''' VAT rate in percent, for example 10, used by the theoretical calculation. It differs from
    ''' art_tauxTVA, which is a fraction.
    ''' </summary>
    Dim fart_TVATheo As Decimal
    Public Property art_TVATheo() As Decimal
        Get
            Return fart_TVATheo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_TVATheo", fart_TVATheo, value)
        End Set
    End Property

    Dim fart_PVTheoTTC As Decimal
    Public Property art_PVTheoTTC() As Decimal
        Get
            Return fart_PVTheoTTC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_PVTheoTTC", fart_PVTheoTTC, value)
        End Set
    End Property

    ''' <summary>
    ''' Actual selling price including tax, read rather than computed. The real ratio
    ''' art_CMReelPourc is derived from it, and a value of 0 makes that ratio 0.
    ''' </summary>
    Dim fart_PVTReelTTC As Decimal
    Public Property art_PVTReelTTC() As Decimal
        Get
            Return fart_PVTReelTTC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_PVTReelTTC", fart_PVTReelTTC, value)
        End Set
    End Property

    Dim fart_CMReelPourc As Decimal
    Public Property art_CMReelPourc() As Decimal
        Get
            Return fart_CMReelPourc
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_CMReelPourc", fart_CMReelPourc, value)
        End Set
    End Property

    Dim fart_quantiteDispo As Decimal
    Public Property art_quantiteDispo() As Decimal
        Get
            Return fart_quantiteDispo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_quantiteDispo", fart_quantiteDispo, value)
        End Set
    End Property

    Dim fart_poidsDispo As Decimal
    Public Property art_poidsDispo() As Decimal
        Get
            Return fart_poidsDispo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_poidsDispo", fart_poidsDispo, value)
        End Set
    End Property

    Dim fart_poidsVente As Decimal
    Public Property art_poidsVente() As Decimal
        Get
            Return fart_poidsVente
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_poidsVente", fart_poidsVente, value)
        End Set
    End Property

    Dim fart_poidsAppro As Decimal
    Public Property art_poidsAppro() As Decimal
        Get
            Return fart_poidsAppro
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_poidsAppro", fart_poidsAppro, value)
        End Set
    End Property

    ''' <summary>
    ''' getStock reads this sales quantity and adds it to the oldSaisie argument.
    ''' </summary>
    Dim fart_quantiteVente As Decimal
    Public Property art_quantiteVente() As Decimal
        Get
            Return fart_quantiteVente
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_quantiteVente", fart_quantiteVente, value)
        End Set
    End Property

    ''' <summary>
    ''' getStock returns a non-zero remainder only when this quantity or art_poidsAppro is positive.
    ''' </summary>
    Dim fart_quantiteAppro As Decimal
    Public Property art_quantiteAppro() As Decimal
        Get
            Return fart_quantiteAppro
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_quantiteAppro", fart_quantiteAppro, value)
        End Set
    End Property

    Dim fart_type As String
    ''' <summary>
    ''' Text of at most 20 characters. MajCalculTHeorique only acts when it equals COMPOSE exactly,
    ''' in that case.
    ''' </summary>
    <Size(20)>
    Public Property art_type() As String
        Get
            Return fart_type
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_type", fart_type, value)
        End Set
    End Property

    Dim fart_commentaire As String
    ''' <summary>
    ''' Unlimited size maps to a large text column instead of a bounded one.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property art_commentaire() As String
        Get
            Return fart_commentaire
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_commentaire", fart_commentaire, value)
        End Set
    End Property

    Dim fart_estAllergene As Boolean
    Public Property art_estAllergene() As Boolean
        Get
            Return fart_estAllergene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("art_estAllergene", fart_estAllergene, value)
        End Set
    End Property

    ''' <summary>
    ''' VAT as a fraction, for example 0.2 for 20 percent, always applied as (1 + rate). It must not
    ''' be mixed up with the percent-based art_TVATheo.
    ''' </summary>
    Dim fart_tauxTVA As Decimal
    Public Property art_tauxTVA() As Decimal
        Get
            Return fart_tauxTVA
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_tauxTVA", fart_tauxTVA, value)
        End Set
    End Property

    Dim fart_prixVenteHT As Decimal
    Public Property art_prixVenteHT() As Decimal
        Get
            Return fart_prixVenteHT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_prixVenteHT", fart_prixVenteHT, value)
        End Set
    End Property

    Dim fart_coeffBarquettage As Decimal
    Public Property art_coeffBarquettage() As Decimal
        Get
            Return fart_coeffBarquettage
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_coeffBarquettage", fart_coeffBarquettage, value)
        End Set
    End Property

    Dim fart_isSupp As Boolean
    Public Property art_isSupp() As Boolean
        Get
            Return fart_isSupp
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("art_isSupp", fart_isSupp, value)
        End Set
    End Property

    Dim fart_venteChoix As Boolean
    Public Property art_venteChoix() As Boolean
        Get
            Return fart_venteChoix
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("art_venteChoix", fart_venteChoix, value)
        End Set
    End Property

    Dim fart_suppDate As DateTime
    Public Property art_suppDate() As DateTime
        Get
            Return fart_suppDate
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("art_suppDate", fart_suppDate, value)
        End Set
    End Property

    Dim fart_photo As String
    <Size(255)>
    Public Property art_photo() As String
        Get
            Return fart_photo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_photo", fart_photo, value)
        End Set
    End Property

    ''' <summary>
    ''' New objects get the current local time here, but dupliquer then overwrites the clone's value
    ''' with the source's creation date.
    ''' </summary>
    Dim fart_dateCreation As DateTime
    Public Property art_dateCreation() As DateTime
        Get
            Return fart_dateCreation
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("art_dateCreation", fart_dateCreation, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving refreshes this value and art_user on every save, so any value a caller sets here is
    ''' replaced at commit.
    ''' </summary>
    Dim fart_dateModif As DateTime
    Public Property art_dateModif() As DateTime
        Get
            Return fart_dateModif
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("art_dateModif", fart_dateModif, value)
        End Set
    End Property

    Dim fart_user As String
    Public Property art_user() As String
        Get
            Return fart_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_user", fart_user, value)
        End Set
    End Property

    Dim fart_publicationWeb As Boolean
    Public Property art_publicationWeb() As Boolean
        Get
            Return fart_publicationWeb
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("art_publicationWeb", fart_publicationWeb, value)
        End Set
    End Property

    Dim fart_idWeb As Long
    Public Property art_idWeb() As Long
        Get
            Return fart_idWeb
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("art_idWeb", fart_idWeb, value)
        End Set
    End Property

    ''' <summary>
    ''' dupliquer does not copy this value, so a clone keeps the default.
    ''' </summary>
    Dim fart_idPhotoWeb As Long
    Public Property art_idPhotoWeb() As Long
        Get
            Return fart_idPhotoWeb
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("art_idPhotoWeb", fart_idPhotoWeb, value)
        End Set
    End Property

    ''' <summary>
    ''' New and duplicated articles get the current time here.
    ''' </summary>
    Dim fart_datePhoto As DateTime
    Public Property art_datePhoto() As DateTime
        Get
            Return fart_datePhoto
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("art_datePhoto", fart_datePhoto, value)
        End Set
    End Property

    Dim fart_descriptionWeb As String
    <Size(SizeAttribute.Unlimited)>
    Public Property art_descriptionWeb() As String
        Get
            Return fart_descriptionWeb
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_descriptionWeb", fart_descriptionWeb, value)
        End Set
    End Property

    Dim fart_afficheCompose As Boolean
    Public Property art_afficheCompose() As Boolean
        Get
            Return fart_afficheCompose
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("art_afficheCompose", fart_afficheCompose, value)
        End Set
    End Property

    ''' <summary>
    ''' The detail values of this attribute group live in ARTICLE_VALEUR_ATTRIBUTs, which dupliquer
    ''' clones row by row.
    ''' </summary>
    Dim fatg_code As ATTRIBUT_GROUPE
    <Association("ARTICLE_ReferencesATTRIBUT_GROUPE")>
    Public Property atg_code() As ATTRIBUT_GROUPE
        Get
            Return fatg_code
        End Get
        Set(ByVal value As ATTRIBUT_GROUPE)
            SetPropertyValue(Of ATTRIBUT_GROUPE)("atg_code", fatg_code, value)
        End Set
    End Property

    ''' <summary>
    ''' Number of portions the summed component cost is split into. Zero or less leaves the
    ''' per-portion cost at 0.
    ''' </summary>
    Dim fart_coeffPortion As Decimal
    Public Property art_coeffPortion() As Decimal
        Get
            Return fart_coeffPortion
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_coeffPortion", fart_coeffPortion, value)
        End Set
    End Property

    ''' <summary>
    ''' On compound articles, MajCalculTHeorique stores the cost after loss here and derives
    ''' art_prixAchat from it.
    ''' </summary>
    Dim fart_prixBrut As Decimal
    Public Property art_prixBrut() As Decimal
        Get
            Return fart_prixBrut
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_prixBrut", fart_prixBrut, value)
        End Set
    End Property

    ''' <summary>
    ''' Loss as a fraction, applied as prixBrut / (1 - value). A value of exactly 1 forces
    ''' art_prixAchat to 0.
    ''' </summary>
    Dim fart_coeffPerte As Decimal
    Public Property art_coeffPerte() As Decimal
        Get
            Return fart_coeffPerte
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_coeffPerte", fart_coeffPerte, value)
        End Set
    End Property

    Dim fart_typeNomenclature As Integer
    Public Property art_typeNomenclature() As Integer
        Get
            Return fart_typeNomenclature
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("art_typeNomenclature", fart_typeNomenclature, value)
        End Set
    End Property

    Dim fart_secondeFamille As Integer
    ''' <summary>
    ''' XPO persists this member under the property name art_secondFamille, not under the backing
    ''' field's spelling, so criteria and SetMemberValue calls must use the property name.
    ''' </summary>
    Public Property art_secondFamille() As Integer
        Get
            Return fart_secondeFamille
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("art_secondFamille", fart_secondeFamille, value)
        End Set
    End Property

    Dim fart_secondeSousFamille As Integer
    Public Property art_secondeSousFamille() As Integer
        Get
            Return fart_secondeSousFamille
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("art_secondeSousFamille", fart_secondeSousFamille, value)
        End Set
    End Property

    Dim fart_gestionEnStock As Boolean
    Public Property art_gestionEnStock() As Boolean
        Get
            Return fart_gestionEnStock
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("art_gestionEnStock", fart_gestionEnStock, value)
        End Set
    End Property

    Dim fart_baliseTitre As String
    ''' <summary>
    ''' Column limited to 70 characters; art_metaDescription below is limited to 160.
    ''' </summary>
    <Size(70)>
    Public Property art_baliseTitre() As String
        Get
            Return fart_baliseTitre
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_baliseTitre", fart_baliseTitre, value)
        End Set
    End Property

    Dim fart_metaDescription As String
    <Size(160)>
    Public Property art_metaDescription() As String
        Get
            Return fart_metaDescription
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_metaDescription", fart_metaDescription, value)
        End Set
    End Property

    Dim fart_recette As String
    <Size(SizeAttribute.Unlimited)>
    Public Property art_recette() As String
        Get
            Return fart_recette
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_recette", fart_recette, value)
        End Set
    End Property

    ''' <summary>
    ''' dupliquer copies the source's carrier object as it is, without looking it up again.
    ''' </summary>
    Dim ftra_code As TRANSPORTEUR
    <Association("ARTICLE_ReferencesTRANSPORTEUR")>
    Public Property tra_code() As TRANSPORTEUR
        Get
            Return ftra_code
        End Get
        Set(ByVal value As TRANSPORTEUR)
            SetPropertyValue(Of TRANSPORTEUR)("tra_code", ftra_code, value)
        End Set
    End Property

    Dim fart_libPeriodeTransporteur As String
    <Size(160)>
    Public Property art_libPeriodeTransporteur() As String
        Get
            Return fart_libPeriodeTransporteur
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("art_libPeriodeTransporteur", fart_libPeriodeTransporteur, value)
        End Set
    End Property

    Dim fart_NbPortion As Decimal
    Public Property art_NbPortion() As Decimal
        Get
            Return fart_NbPortion
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("art_NbPortion", fart_NbPortion, value)
        End Set
    End Property

    ''' <summary>
    ''' Selects the branch in MajPrixHTetMarge. SuiviProdEnum.ModeCalculMargeArt.Marge derives the
    ''' margin from the selling price, and PrixVente derives the selling price from the margin rate;
    ''' any other value changes no price.
    ''' </summary>
    Dim fart_modeCalcul As Integer
    Public Property art_modeCalcul() As Integer
        Get
            Return fart_modeCalcul
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("art_modeCalcul", fart_modeCalcul, value)
        End Set
    End Property

    ''' <summary>
    ''' Each read-only collection is the many side of an association whose rows point back to this
    ''' article. GetCollection loads it from the object's session on first access, and the string
    ''' passed must match the property name.
    ''' </summary>
    <Association("ARTICLE_GAMMEReferencesARTICLE", GetType(ARTICLE_GAMME))>
    Public ReadOnly Property ARTICLE_GAMMEs() As XPCollection(Of ARTICLE_GAMME)
        Get
            Return GetCollection(Of ARTICLE_GAMME)("ARTICLE_GAMMEs")
        End Get
    End Property

    <Association("DOCLIGNEReferencesARTICLE", GetType(DOCLIGNE))>
    Public ReadOnly Property DOCLIGNEs() As XPCollection(Of DOCLIGNE)
        Get
            Return GetCollection(Of DOCLIGNE)("DOCLIGNEs")
        End Get
    End Property

    ''' <summary>
    ''' Component lines owned by this article. MajPrixAchatCompose and getPrixRevient sum their
    ''' costs, and dupliquer clones each one onto the new article.
    ''' </summary>
    <Association("ARTICLE_COMPOSANTReferencesARTICLE", GetType(ARTICLE_COMPOSANT))>
    Public ReadOnly Property ARTICLE_COMPOSANTs() As XPCollection(Of ARTICLE_COMPOSANT)
        Get
            Return GetCollection(Of ARTICLE_COMPOSANT)("ARTICLE_COMPOSANTs")
        End Get
    End Property

    <Association("ARTICLE_ALLERGENEReferencesARTICLE", GetType(ARTICLE_ALLERGENE))>
    Public ReadOnly Property ARTICLE_ALLERGENEs() As XPCollection(Of ARTICLE_ALLERGENE)
        Get
            Return GetCollection(Of ARTICLE_ALLERGENE)("ARTICLE_ALLERGENEs")
        End Get
    End Property

    <Association("ARTICLE_ELEMNUTRITIONNELReferencesARTICLE", GetType(ARTICLE_ELEMNUTRITIONNEL))>
    Public ReadOnly Property ARTICLE_ELEMNUTRITIONNELs() As XPCollection(Of ARTICLE_ELEMNUTRITIONNEL)
        Get
            Return GetCollection(Of ARTICLE_ELEMNUTRITIONNEL)("ARTICLE_ELEMNUTRITIONNELs")
        End Get
    End Property

    <Association("ARTICLE_VALEUR_ATTRIBUTReferencesARTICLE", GetType(ARTICLE_VALEUR_ATTRIBUT))>
    Public ReadOnly Property ARTICLE_VALEUR_ATTRIBUTs() As XPCollection(Of ARTICLE_VALEUR_ATTRIBUT)
        Get
            Return GetCollection(Of ARTICLE_VALEUR_ATTRIBUT)("ARTICLE_VALEUR_ATTRIBUTs")
        End Get
    End Property

    <Association("HISTO_COMMANDE_LIGNEARTICLE", GetType(HISTO_COMMANDE_LIGNE))>
    Public ReadOnly Property HISTO_COMMANDE_LIGNEs() As XPCollection(Of HISTO_COMMANDE_LIGNE)
        Get
            Return GetCollection(Of HISTO_COMMANDE_LIGNE)("HISTO_COMMANDE_LIGNEs")
        End Get
    End Property

    <Association("ZTMP_HISTO_COMPAREARTICLE", GetType(ZTMP_HISTO_COMPARE))>
    Public ReadOnly Property ZTMP_HISTO_COMPAREs() As XPCollection(Of ZTMP_HISTO_COMPARE)
        Get
            Return GetCollection(Of ZTMP_HISTO_COMPARE)("ZTMP_HISTO_COMPAREs")
        End Get
    End Property

    <Association("ARTICLE_FOURNISSEURReferencesARTICLE", GetType(ARTICLE_FOURNISSEUR))>
    Public ReadOnly Property ARTICLE_FOURNISSEURs() As XPCollection(Of ARTICLE_FOURNISSEUR)
        Get
            Return GetCollection(Of ARTICLE_FOURNISSEUR)("ARTICLE_FOURNISSEURs")
        End Get
    End Property

    <Association("ARTICLE_SITEReferencesARTICLE", GetType(ARTICLE_SITE))>
    Public ReadOnly Property ARTICLE_SITEs() As XPCollection(Of ARTICLE_SITE)
        Get
            Return GetCollection(Of ARTICLE_SITE)("ARTICLE_SITEs")
        End Get
    End Property

    <Association("ZTMP_CALCULMARGEReferencesARTICLE", GetType(ZTMP_CALCULMARGE))>
    Public ReadOnly Property ZTMP_CALCULMARGEs() As XPCollection(Of ZTMP_CALCULMARGE)
        Get
            Return GetCollection(Of ZTMP_CALCULMARGE)("ZTMP_CALCULMARGEs")
        End Get
    End Property

    ''' <summary>
    ''' Binds the object to a session. XPO also uses this constructor when it loads stored rows.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(session)
        ' Cette méthode est appelée lorsque l'objet XPO persistant est créé.
    End Sub

    Public Overrides Sub AfterConstruction()
        ' XPO runs AfterConstruction only for newly created objects, not for loaded rows, so these
        ' defaults never overwrite stored values.
        MyBase.AfterConstruction()
        ' Affectez des valeurs par défaut aux propriétés persistantes ici.
        art_isSupp = False
        art_dateCreation = Now
        art_dateModif = Now
        ' Environment.UserName is the operating-system account running the process.
        art_user = Environment.UserName

        If art_datePhoto = Nothing = True Or IsNothing(art_datePhoto) = True Then art_datePhoto = Now
    End Sub

    ''' <summary>
    ''' XPO calls this before each save of the object, so every commit stamps the modification time
    ''' and user again, including saves that only touch computed prices.
    ''' </summary>
    Protected Overrides Sub OnSaving()

        art_dateModif = Now
        art_user = Environment.UserName


    End Sub

    Public Sub initCodeArticle(prefixe As String)
        ' The code comes from a separate query of stored rows, so two articles initialised with
        ' the same prefix before either is committed receive the same code; commit each one before
        ' initialising the next.
        art_code = getCodeArticle(prefixe)
    End Sub

    ''' <summary>
    ''' Returns the prefix followed by the next five-digit number after the highest stored code.
    ''' When there is no stored row, or the query throws, it returns the prefix followed by 00001.
    ''' </summary>
    Private Function getCodeArticle(prefixe As String) As String
        Dim m_SQL As String = ""
        Dim m_params As New QueryParameterCollection()
        If Not String.IsNullOrEmpty(prefixe) Then
            ' The numeric part is the last five characters with dots removed, cast to int. Only
            ' codes starting with the prefix count, since @p0 is bound to the prefix followed by
            ' the LIKE wildcard %.
            m_SQL = "select top(1)  cast(REPLACE(right(art_code, 5), '.', '') as int) as n from ARTICLE " _
        & " where art_code LIKE @p0 " _
        & " order by cast(REPLACE(right(art_code, 5), '.', '') as int) desc "
            m_params.Add(New OperandValue(prefixe & "%"))
        Else
            ' Without a prefix every article code is ranked, and the result is just the five-digit
            ' number.
            m_SQL = "select top(1)  cast(REPLACE(right(art_code, 5), '.', '') as int) as n from ARTICLE " _
        & " order by cast(REPLACE(right(art_code, 5), '.', '') as int) desc "
        End If

        Debug.Print("prefixe:" & prefixe)
        ' A separate UnitOfWork on the default data layer runs the query, so it sees only stored
        ' rows and ignores unsaved changes in this object's session.
        Using uow As New UnitOfWork()
            Try
                Dim results As SelectedData = uow.ExecuteQuery(m_SQL, m_params)
                For Each row As SelectStatementResultRow In results.ResultSet(0).Rows
                    ' Returns on the first row. For example, prefix PA with highest stored code
                    ' PA00042 yields PA00043, and a highest value of 99999 grows the number to six
                    ' digits.
                    Return prefixe & Format(CInt(row.Values(0)) + 1, "00000")
                Next
            Catch ex As Exception
                ' If the query throws, for instance because some code's last five characters are
                ' not numeric, the exception is logged and numbering restarts at 00001 for the
                ' prefix.
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
            Return prefixe & "00001"
        End Using

    End Function


    ''' <summary>
    ''' Propagates this article's purchase price into every component line that uses it. Each line's
    ''' cost becomes price times quantity, and then every compound owning such a line re-totals its
    ''' own purchase price through MajPrixAchatCompose.
    ''' </summary>
    Public Sub MajTarif(uow As UnitOfWork)
        Dim xpcArt As New XPCollection(Of ARTICLE_COMPOSANT)(uow)
        Dim aryArticle As New ArrayList
        Dim m_dernierCode As String = ""
        Dim m_articleCompose As ARTICLE = Nothing
        Try

            ' Selects the lines where this article appears as the component, compared by code.
            xpcArt.Criteria = New BinaryOperator("art_composant", Me.art_code)
            If xpcArt.Count > 0 Then
                For Each art_comp As ARTICLE_COMPOSANT In xpcArt

                    art_comp.art_composantPrixAchat = Me.art_prixAchat
                    ' Line cost is purchase price times quantity; for example, 4.00 at a quantity
                    ' of 2.5 gives 10.00.
                    art_comp.art_composantPrixRevient = Me.art_prixAchat * art_comp.art_composantQte

                    If IsNothing(art_comp.art_code.art_code) = False Then
                        ' Only consecutive repeats are skipped. A compound code that reappears
                        ' after a different code is queued again and re-totalled twice.
                        If m_dernierCode <> art_comp.art_code.art_code Then
                            m_dernierCode = art_comp.art_code.art_code
                            aryArticle.Add(m_dernierCode)
                        End If
                    End If
                    ' Commits after every line, so lines already processed stay saved if a later
                    ' step throws.
                    uow.CommitChanges()
                Next
            End If

            If aryArticle.Count > 0 Then

                For index = 0 To aryArticle.Count - 1
                    ' Each queued compound is reloaded through the same unit of work and
                    ' re-totalled. A code with no matching article is skipped.
                    m_articleCompose = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", aryArticle.Item(index)))
                    If IsNothing(m_articleCompose) = False Then

                        m_articleCompose.MajPrixAchatCompose(uow)
                    End If
                Next

            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Re-runs MajCalculTHeorique on the owning compound of every line where this article is a
    ''' component, once per line. That routine sums art_composantPrixRevient, so when the purchase
    ''' price has changed, MajTarif has to run first or the old line costs are used.
    ''' </summary>
    Public Sub MajTarifTheo(uow As UnitOfWork)
        Dim xpcArt As New XPCollection(Of ARTICLE_COMPOSANT)(uow)

        Try

            xpcArt.Criteria = New BinaryOperator("art_composant", Me.art_code)
            If xpcArt.Count > 0 Then
                For Each art_comp As ARTICLE_COMPOSANT In xpcArt
                    If IsNothing(art_comp.art_code) = False Then
                        art_comp.art_code.MajCalculTHeorique(uow)
                    End If

                Next
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Sets art_prixAchat to the sum of art_composantPrixRevient over this article's own component
    ''' lines and commits; for example, lines costing 10.00 and 2.50 give 12.50. With no lines the
    ''' price is left unchanged and nothing is committed.
    ''' </summary>
    Public Sub MajPrixAchatCompose(uow As UnitOfWork)
        Dim xpcArt As New XPCollection(Of ARTICLE_COMPOSANT)(uow)
        Dim m_totaux As Decimal
        m_totaux = 0
        Try

            xpcArt.Criteria = New BinaryOperator("art_code", Me.art_code)
            If xpcArt.Count > 0 Then
                For Each art_comp As ARTICLE_COMPOSANT In xpcArt

                    m_totaux += art_comp.art_composantPrixRevient
                Next

                Me.art_prixAchat = m_totaux
                uow.CommitChanges()
                m_totaux = 0
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Same sum as MajPrixAchatCompose, but it neither writes nor commits. It returns 0 both when
    ''' there are no lines and when the query throws.
    ''' </summary>
    Public Function getPrixRevient(uow As UnitOfWork) As Decimal
        Dim xpcArt As New XPCollection(Of ARTICLE_COMPOSANT)(uow)
        Dim m_totaux As Decimal
        m_totaux = 0
        Try

            xpcArt.Criteria = New BinaryOperator("art_code", Me.art_code)
            If xpcArt.Count > 0 Then
                For Each art_comp As ARTICLE_COMPOSANT In xpcArt

                    m_totaux += art_comp.art_composantPrixRevient
                Next

            End If

            Return m_totaux

        Catch ex As Exception
            LogMsg(ex)
            Return 0
        End Try


    End Function


    ''' <summary>
    ''' Runs the theoretical chain directly on art_prixAchat, without component totals or portions,
    ''' and does not commit; the results are stored only when the caller commits the unit of work.
    ''' </summary>
    Public Sub MajCalculTHeorique_old(uow As UnitOfWork)

        Dim m_prixAchat = Me.art_prixAchat
        Dim m_pertePourc As Decimal = Me.art_pertePourc
        Dim m_CMTheoPourc, m_prixRevientTotal, m_PVHT, m_TVA, m_PVTTC, m_CMReel, m_PVReel As Decimal
        m_CMTheoPourc = 0
        m_prixRevientTotal = 0
        m_PVHT = 0
        m_TVA = 0
        m_PVTTC = 0
        m_CMReel = 0
        m_PVReel = Me.art_PVTReelTTC

        Try

            'Calcul Prix Revient total 
            Me.art_prixRevient = Me.art_prixAchat
            ' For example, 10.00 with a 5 percent loss gives 10.50.
            m_prixRevientTotal = m_prixAchat * (100 + m_pertePourc) / 100
            Me.art_totaltheoApresPerteHT = m_prixRevientTotal

            m_CMTheoPourc = Me.art_CMTheoPourc
            'PrixVenteHT
            If m_CMTheoPourc / 100 = 0 Then
                ' A zero target ratio gives a theoretical HT price of 0 instead of dividing by
                ' zero.
                m_PVHT = 0
            Else
                ' Divides by the ratio as a fraction: 10.50 at 30 percent gives 35.00.
                m_PVHT = m_prixRevientTotal / (m_CMTheoPourc / 100)
            End If

            Me.art_PVTheoHT = m_PVHT

            'PV TTC 
            m_TVA = Me.art_TVATheo
            ' VAT is applied in percent: 35.00 with 10 gives 38.50.
            m_PVTTC = (m_PVHT * (100 + m_TVA)) / 100
            Me.art_PVTheoTTC = m_PVTTC

            'PV TTC 
            If (m_PVReel / (100 + m_TVA)) / 100 = 0 Then
                ' The test is zero exactly when art_PVTReelTTC is 0, and the real ratio is then
                ' left at 0.
                m_CMReel = 0
            Else

                ' Divides the rounded cost by the real price over (100 + VAT), which gives the
                ' cost as a percentage of the real price excluding tax. For example, 10.50 against
                ' 44.00 with 10 percent VAT gives 10.50 / 0.40 = 26.25.
                m_CMReel = Math.Round(m_prixRevientTotal, 2) / (m_PVReel / (100 + m_TVA))
            End If

            Me.art_CMReelPourc = m_CMReel

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the theoretical cost and price chain of a compound article from its component
    ''' lines and commits; for any art_type other than COMPOSE it changes and commits nothing.
    ''' Worked example: lines of 12.00 and 8.00 give 20.00, 4 portions give 5.00, a 10 percent loss
    ''' gives 5.50, a 25 percent ratio gives 22.00 HT, and 10 percent VAT gives 24.20. A real price
    ''' of 26.40 then gives a real ratio of 5.50 / 0.24, about 22.92.
    ''' </summary>
    Public Sub MajCalculTHeorique(uow As UnitOfWork)

        Dim m_prixAchat, m_prixRevientTotal, m_CMTheoPourc, m_CMReel, m_pertePourc, m_PVHT, m_TVA As Decimal
        Dim m_PVTTC, m_PVReel, m_prixRevient, m_PrixBrut As Decimal
        m_prixAchat = 0
        m_prixBrut = 0
        m_prixRevientTotal = 0
        m_CMTheoPourc = 0
        m_CMReel = 0
        m_pertePourc = 0
        m_PVHT = 0
        m_TVA = 0
        m_PVTTC = 0
        m_PVReel = 0
        m_prixRevient = 0

        Dim xpcComposant As New XPCollection(Of ARTICLE_COMPOSANT)(uow)

        Try
            If Me.art_type = "COMPOSE" Then
                'recup prix revient de l'article  *****
                xpcComposant.Criteria = New BinaryOperator("art_code!Key", Me.art_code)
                ' art_code!Key compares the key of each line's owning article with this article's
                ' code.
                If xpcComposant.Count > 0 Then
                    For Each art_comp As ARTICLE_COMPOSANT In xpcComposant
                        m_prixBrut += art_comp.art_composantPrixRevient
                    Next
                End If

                'Calcul Prix Revient par portion 
                If Me.art_coeffPortion > 0 Then m_prixRevient = m_prixBrut / Me.art_coeffPortion

                ' Cost per portion; it stays 0 when art_coeffPortion is zero or negative.
                Me.art_prixRevient = m_prixRevient
                'Calcul Prix Revient total
                m_pertePourc = Me.art_pertePourc

                ' For example, 5.00 with a 10 percent loss gives 5.50.
                m_prixRevientTotal = (m_prixRevient * (100 + m_pertePourc)) / 100
                Me.art_totaltheoApresPerteHT = m_prixRevientTotal


                m_CMTheoPourc = Me.art_CMTheoPourc
                'PrixVenteHT
                If m_CMTheoPourc / 100 = 0 Then
                    ' A zero target ratio yields a theoretical HT price of 0.
                    m_PVHT = 0
                Else
                    m_PVHT = m_prixRevientTotal / (m_CMTheoPourc / 100)
                End If

                Me.art_PVTheoHT = m_PVHT

                'PV TTC 
                m_TVA = Me.art_TVATheo
                m_PVTTC = (m_PVHT * (100 + m_TVA)) / 100
                Me.art_PVTheoTTC = m_PVTTC

                m_PVReel = Me.art_PVTReelTTC
                'PV TTC 
                If (m_PVReel / (100 + m_TVA)) / 100 = 0 Then
                    ' A real price of 0 leaves the real ratio at 0.
                    m_CMReel = 0
                Else

                    m_CMReel = Math.Round(m_prixRevientTotal, 2) / (m_PVReel / (100 + m_TVA))
                End If

                Me.art_CMReelPourc = m_CMReel

                'calcul prix brut totaux - prix achat  + mise à jour prix revient
                Me.art_prixBrut = m_prixRevientTotal

                ' The cost after loss has just been stored as the gross price. The purchase price
                ' is grossed up from it by the loss fraction: 5.50 with art_coeffPerte 0.5 gives
                ' 11.00, rounded to two decimals.
                If Me.art_prixBrut > 0 Then

                    ' A coefficient of exactly 1 would divide by zero, so the purchase price is
                    ' set to 0 instead.
                    If 1 - Me.art_coeffPerte = 0 Then
                        Me.art_prixAchat = 0
                    Else
                        Me.art_prixAchat = Math.Round(Me.art_prixBrut / (1 - Me.art_coeffPerte), 2)

                    End If


                Else
                    ' A zero or negative gross price also sets the purchase price to 0.
                    Me.art_prixAchat = 0

                End If
                ' CommitChanges saves every pending change in the unit of work, not only this
                ' article.
                uow.CommitChanges()

            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a copy of this article under newCodeArt and newLibelle, then copies its component
    ''' lines, nutritional elements, allergens and attribute values onto it. Returns True when every
    ''' step finishes and False after logging any exception. art_code is the key, so newCodeArt must
    ''' not match an existing article.
    ''' </summary>
    Function dupliquer(uow As UnitOfWork, newCodeArt As String, newLibelle As String) As Boolean

        Dim m_classMetadata As XPClassInfo = Nothing
        Dim m_newLigne As ARTICLE_COMPOSANT
        Dim m_newElemNutritionnel As ARTICLE_ELEMNUTRITIONNEL
        Dim m_newAllergene As ARTICLE_ALLERGENE
        Dim m_newValeurAttribut As ARTICLE_VALEUR_ATTRIBUT
        Dim m_labo As LABO = Nothing
        Dim m_unite As ARTICLE_UNITE
        Dim m_art_famille As ARTICLE_FAMILLE
        Dim m_art_ssfam As ARTICLE_FAMILLE_SSFAM
        Dim m_elem As ELEMENTNUTRITIONNEL
        Dim m_allerge As ALLERGENE
        Dim m_attrGrp As ATTRIBUT_GROUPE = Nothing
        Dim m_attrGrpDet As ATTRIBUT_GROUPE_DETAIL = Nothing
        Dim newARTICLE As ARTICLE

        Try
            ' Copies by walking the persistent members from XPO metadata, so members added to the
            ' class later are cloned as well unless the Select Case handles them.
            m_classMetadata = uow.GetClassInfo(GetType(ARTICLE))

            ' The clone is created in the target unit of work. Most of the defaults set by
            ' AfterConstruction are then overwritten by copied values.
            newARTICLE = New ARTICLE(uow)
            For Each item As XPMemberInfo In m_classMetadata.PersistentProperties

                Select Case item.Name

                    Case "art_code"
                        newARTICLE.SetMemberValue(item.Name, newCodeArt)

                    Case "art_libelle"
                        newARTICLE.SetMemberValue(item.Name, newLibelle)

                    ' References are looked up again through uow by their code, so the clone
                    ' points at objects of the target unit of work. A Nothing reference on the
                    ' source leaves the clone's reference empty.
                    Case "art_unite"
                        If IsNothing(Me.art_unite) = False Then
                            m_unite = uow.FindObject(Of ARTICLE_UNITE)(New BinaryOperator("aru_code", Me.art_unite.aru_code))
                            newARTICLE.SetMemberValue(item.Name, m_unite)

                        End If

                    Case "fam_code"
                        If IsNothing(Me.fam_code) = False Then
                            m_art_famille = uow.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_code", Me.fam_code.fam_code))
                            newARTICLE.SetMemberValue(item.Name, m_art_famille)

                        End If

                    Case "lab_code"
                        If IsNothing(Me.lab_code) = False Then
                            m_labo = uow.FindObject(Of LABO)(New BinaryOperator("lab_code", Me.lab_code.lab_code))
                            newARTICLE.SetMemberValue(item.Name, m_labo)

                        End If

                    Case "sfm_code"
                        If IsNothing(Me.sfm_code) = False Then
                            m_art_ssfam = uow.FindObject(Of ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", Me.sfm_code.sfm_code))
                            newARTICLE.SetMemberValue(item.Name, m_art_ssfam)

                        End If

                    Case "atg_code"
                        If IsNothing(Me.atg_code) = False Then
                            m_attrGrp = uow.FindObject(Of ATTRIBUT_GROUPE)(New BinaryOperator("atg_code", Me.atg_code.atg_code))
                            newARTICLE.SetMemberValue(item.Name, m_attrGrp)

                        End If


                    ' The web photo id is left at its default on the clone.
                    Case "art_idPhotoWeb", CStr(newARTICLE.art_idPhotoWeb)
                        Continue For

                    ' The photo date gets the current time instead of the source's date.
                    Case "art_datePhoto"
                        newARTICLE.art_datePhoto = Date.Now

                    ' Every other member is copied as stored, including art_dateCreation and
                    ' tra_code; art_user and art_dateModif are copied too but stamped again by
                    ' OnSaving at commit.
                    Case Else
                        newARTICLE.SetMemberValue(item.Name, Me.GetMemberValue(item.Name))

                End Select

            Next

            ' The article is committed before its child rows. If a later step throws, the clone
            ' stays saved with only some children and the function returns False.
            uow.CommitChanges()

            If IsNothing(newARTICLE) = False Then

                ' Child rows are read from this article's own collections, and each new row is
                ' committed as soon as it is filled.
                If Me.ARTICLE_COMPOSANTs.Count > 0 Then
                    m_classMetadata = uow.GetClassInfo(GetType(ARTICLE_COMPOSANT))
                    For Each linComp As ARTICLE_COMPOSANT In Me.ARTICLE_COMPOSANTs

                        m_newLigne = New ARTICLE_COMPOSANT(uow)
                        For Each item As XPMemberInfo In m_classMetadata.PersistentProperties

                            If item.Name = "art_code" Then
                                ' The owner reference is redirected and the step is fetched again
                                ' through uow. All other line values, including art_composant, are
                                ' copied as stored.
                                m_newLigne.SetMemberValue(item.Name, newARTICLE)
                            ElseIf item.Name = "artc_etape" Then
                                ' A source line without a step leaves the new line's step empty.
                                If IsNothing(linComp.artc_etape) = False Then
                                    m_newLigne.SetMemberValue(item.Name, uow.FindObject(Of ARTICLE_ETAPE)(New BinaryOperator("arte_code", linComp.artc_etape.arte_code)))
                                End If
                            Else
                                m_newLigne.SetMemberValue(item.Name, linComp.GetMemberValue(item.Name))
                            End If
                        Next
                        uow.CommitChanges()
                    Next
                End If

                If Me.ARTICLE_ELEMNUTRITIONNELs.Count > 0 Then
                    m_classMetadata = uow.GetClassInfo(GetType(ARTICLE_ELEMNUTRITIONNEL))

                    For Each elem As ARTICLE_ELEMNUTRITIONNEL In Me.ARTICLE_ELEMNUTRITIONNELs

                        m_newElemNutritionnel = New ARTICLE_ELEMNUTRITIONNEL(uow)
                        For Each item As XPMemberInfo In m_classMetadata.PersistentProperties
                            If item.Name = "art_code" Then
                                m_newElemNutritionnel.SetMemberValue(item.Name, newARTICLE)
                            ElseIf item.Name = "elem_code" Then
                                ' Nutritional elements are looked up again by elem_code. Every
                                ' other member, values included, is copied as stored.
                                If IsNothing(elem.elem_code) = False Then
                                    m_elem = uow.FindObject(Of ELEMENTNUTRITIONNEL)(New BinaryOperator("elem_code", elem.elem_code.elem_code))
                                    m_newElemNutritionnel.SetMemberValue(item.Name, m_elem)
                                End If
                            Else
                                m_newElemNutritionnel.SetMemberValue(item.Name, elem.GetMemberValue(item.Name))
                            End If
                        Next
                        uow.CommitChanges()
                    Next
                End If

                If Me.ARTICLE_ALLERGENEs.Count > 0 Then
                    m_classMetadata = uow.GetClassInfo(GetType(ARTICLE_ALLERGENE))

                    For Each linAller As ARTICLE_ALLERGENE In Me.ARTICLE_ALLERGENEs

                        m_newAllergene = New ARTICLE_ALLERGENE(uow)
                        For Each item As XPMemberInfo In m_classMetadata.PersistentProperties
                            If item.Name = "art_code" Then
                                m_newAllergene.SetMemberValue(item.Name, newARTICLE)
                            Else
                                If item.Name = "ale_code" Then
                                    ' An allergen that cannot be found again through uow is left
                                    ' unset instead of being copied from the source.
                                    If IsNothing(linAller.ale_code) = False Then
                                        m_allerge = uow.FindObject(Of ALLERGENE)(New BinaryOperator("ale_code", linAller.ale_code.ale_code))
                                        If IsNothing(m_allerge) = False Then
                                            m_newAllergene.SetMemberValue(item.Name, m_allerge)
                                        End If
                                    End If
                                Else
                                    m_newAllergene.SetMemberValue(item.Name, linAller.GetMemberValue(item.Name))
                                End If
                            End If
                        Next
                        uow.CommitChanges()
                    Next
                End If

                If Me.ARTICLE_VALEUR_ATTRIBUTs.Count > 0 Then
                    m_classMetadata = uow.GetClassInfo(GetType(ARTICLE_VALEUR_ATTRIBUT))

                    For Each linAttr As ARTICLE_VALEUR_ATTRIBUT In Me.ARTICLE_VALEUR_ATTRIBUTs

                        m_newValeurAttribut = New ARTICLE_VALEUR_ATTRIBUT(uow)
                        For Each item As XPMemberInfo In m_classMetadata.PersistentProperties
                            If item.Name = "art_code" Then
                                m_newValeurAttribut.SetMemberValue(item.Name, newARTICLE)
                            Else
                                If item.Name = "atd_code" Then
                                    ' Attribute details follow the same rule: they are looked up
                                    ' again by atd_code and left unset when not found.
                                    If IsNothing(linAttr.atd_code) = False Then
                                        m_attrGrpDet = uow.FindObject(Of ATTRIBUT_GROUPE_DETAIL)(New BinaryOperator("atd_code", linAttr.atd_code.atd_code))
                                        If IsNothing(m_attrGrpDet) = False Then
                                            m_newValeurAttribut.SetMemberValue(item.Name, m_attrGrpDet)
                                        End If
                                    End If
                                Else
                                    m_newValeurAttribut.SetMemberValue(item.Name, linAttr.GetMemberValue(item.Name))
                                End If
                            End If
                        Next
                        uow.CommitChanges()
                    Next
                End If


            End If

            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Computes the HT price and margin without the dossier switch or art_modeCalcul, and always
    ''' measures the margin rate against the HT selling price. Example: 12.00 including tax at
    ''' art_tauxTVA 0.2 gives 10.00 HT; with a purchase price of 7.00 the margin is 3.00 and the
    ''' rate 0.3000.
    ''' </summary>
    Function MajPrixHTetMarge1(uow As UnitOfWork) As Boolean

        Dim m_prixNET As Decimal = 0

        Try

            ' An article without a code is left untouched, and the function still returns True.
            If Not String.IsNullOrEmpty(art_code) Then

                'Calcul Prix HT 
                If art_tauxTVA = 0 Then
                    art_prixVenteHT = art_prixVente
                Else
                    art_prixVenteHT = Math.Round(art_prixVente / (1 + art_tauxTVA), 2)
                End If
                art_marge = art_prixVenteHT - art_prixAchat

                'Calcul marge HT 
                If art_prixVenteHT <> 0 Then
                    ' Rate against the HT selling price, rounded to four decimals; a zero HT price
                    ' gives a rate of 0.
                    art_tauxMarge = Math.Round(art_marge / art_prixVenteHT, 4)
                Else
                    art_tauxMarge = 0
                End If
                uow.CommitChanges()
            End If
            Return True

        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Computes the HT price, margin and rate according to the dossier settings and art_modeCalcul,
    ''' then commits. Returns True whenever nothing throws, including when the calculation is
    ''' switched off or no dossier exists. Returns False after logging any exception.
    ''' </summary>
    Function MajPrixHTetMarge(uow As UnitOfWork) As Boolean

        Dim m_prixNET As Decimal = 0

        Try

            'Get infos Dossier
            Dim m_dossier As DOSSIER
            ' Takes the first DOSSIER found with a dos_code of at least 1 as the settings source.
            ' If none exists, nothing is computed.
            m_dossier = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))

            If IsNothing(m_dossier) = False Then
                ' The calculation runs only when the dossier enables it through
                ' soc_activeCalculMarge.
                If m_dossier.soc_activeCalculMarge Then

                    'Calcule activé
                    If Not String.IsNullOrEmpty(art_code) Then


                        'Calcul selon la méthode mis en place dans le dossier (par prix ht ou taux marge)
                        Select Case art_modeCalcul

                            ' Here the selling price including tax is the input, converted to HT
                            ' the same way as in MajPrixHTetMarge1.
                            Case SuiviProdEnum.ModeCalculMargeArt.Marge 'Méthode prix HT
                                'Calcul Prix HT 
                                If art_tauxTVA = 0 Then
                                    art_prixVenteHT = art_prixVente
                                Else
                                    art_prixVenteHT = Math.Round(art_prixVente / (1 + art_tauxTVA), 2)
                                End If
                                art_marge = art_prixVenteHT - art_prixAchat

                                'Calcul marge HT   
                                Select Case ModMain.globMethodeTauxMarge
                                    ' TauxDeMarge measures the margin against the purchase price:
                                    ' 10.00 HT on a purchase price of 8.00 gives 0.2500.
                                    Case MethodeCalculMargeArt.TauxDeMarge 'Taux de marge sur prix achat
                                        If art_prixAchat <> 0 Then
                                            art_tauxMarge = Math.Round(((art_prixVenteHT - art_prixAchat) / art_prixAchat), 4)
                                        Else
                                            art_tauxMarge = 0
                                        End If
                                    ' Any other method measures it against the HT selling price,
                                    ' so the same figures give 0.2000.
                                    Case Else
                                        If art_prixVenteHT <> 0 Then
                                            art_tauxMarge = Math.Round(((art_prixVenteHT - art_prixAchat) / art_prixVenteHT), 4)
                                        Else
                                            art_tauxMarge = 0
                                        End If
                                End Select


                            ' Here the margin rate is the input: 8.00 at 0.25 gives 10.00 HT and a
                            ' 2.00 margin; with art_tauxTVA 0.2 it gives 12.00 including tax.
                            Case SuiviProdEnum.ModeCalculMargeArt.PrixVente 'Méthode % marge

                                'Calcul Prix HT 
                                art_prixVenteHT = Math.Round(art_prixAchat * (1 + art_tauxMarge), 2)
                                art_marge = art_prixVenteHT - art_prixAchat

                                'Calcul prix TTC
                                art_prixVente = Math.Round(art_prixVenteHT * (1 + art_tauxTVA), 2)

                        End Select


                        ' Reached for every art_modeCalcul value, so the unit of work is committed
                        ' even when no branch matched.
                        uow.CommitChanges()
                    End If

                End If
            End If
            Return True

        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns a remaining quantity for this article when stock alerts are enabled in the given
    ''' dossier, after running MajArticleDispo over delivery dates inside the dossier's stock
    ''' window. oldSaisie is added and qteSaisie subtracted: supply 50, sales 20, oldSaisie 3 and
    ''' qteSaisie 5 give (50 + 20 + 3) - 5 = 68. The result is 0 when alerts are off, when neither
    ''' supply quantity nor weight is positive, or when anything throws, including for a Nothing
    ''' dossier.
    ''' </summary>
    Function getStock(uow As UnitOfWork, m_dossier As DOSSIER, oldSaisie As Decimal, qteSaisie As Decimal) As Decimal

        Dim m_dateDebStock, m_dateFinStock As Date
        m_dateDebStock = Nothing
        m_dateFinStock = Nothing

        Dim m_critereDate, m_critereDateDeb, m_critereDateFin, m_critereArticle As CriteriaOperator
        m_critereDate = Nothing
        m_critereDateDeb = Nothing
        m_critereDateFin = Nothing
        m_critereArticle = Nothing

        Dim qteTotApro As Decimal = 0

        Try
            'Gestion des alertes stock
            If m_dossier.soc_optionAlerteStock Then

                ' A continuous stock uses a fixed multi-decade window instead of the dossier
                ' dates.
                If m_dossier.soc_stockContinue Then
                    m_dateDebStock = DateSerial(2000, 1, 1)
                    m_dateFinStock = DateSerial(2050, 12, 31)
                Else
                    'Test date debut stock dossier, s'il est vide, prend le 1er du mois courant
                    If IsNothing(m_dossier.soc_dateDebStock) = False And Nothing <> m_dossier.soc_dateDebStock Then
                        ' When the dossier start date is unset (the default Date value), the first
                        ' day of the current month is used instead.
                        m_dateDebStock = m_dossier.soc_dateDebStock
                    Else
                        m_dateDebStock = FonctionsDate.GetFirstDateOfMonth(Now.Date)
                    End If

                    'Test date fin stock dossier, s'il est vide, prend le dernier jour du mois courant
                    If IsNothing(m_dossier.soc_dateFinStock) = False And Nothing <> m_dossier.soc_dateFinStock Then
                        ' When the dossier end date is unset, the last day of the current month is
                        ' used instead.
                        m_dateFinStock = m_dossier.soc_dateFinStock
                    Else
                        m_dateFinStock = FonctionsDate.GetLastDateOfMonth(Now.Date)
                    End If

                End If

                ' Both bounds are inclusive and apply to the delivery date of the document header
                ' reached through doe_code.
                m_critereDateDeb = New BinaryOperator("doe_code.doe_datelivraison", m_dateDebStock, BinaryOperatorType.GreaterOrEqual)
                m_critereDateFin = New BinaryOperator("doe_code.doe_datelivraison", m_dateFinStock, BinaryOperatorType.LessOrEqual)
                m_critereArticle = New BinaryOperator("art_code", Me.art_code)

                m_critereDate = CriteriaOperator.And(m_critereDateDeb, m_critereDateFin, m_critereArticle)

                ' MajArticleDispo receives the combined date and article criteria and this code
                ' before the quantities below are read.
                MajArticleDispo(uow, m_critereDate, Me.art_code)
                qteTotApro = Me.art_quantiteVente + oldSaisie
                ' A positive supply weight alone enables the result, yet only quantities enter the
                ' formula.
                If Me.art_quantiteAppro > 0 Or Me.art_poidsAppro > 0 Then
                    Return (Me.art_quantiteAppro + qteTotApro) - qteSaisie
                End If
            End If

            Return 0

        Catch ex As Exception
            LogMsg(ex)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Finds the VAT rate for web publication in the accounting category flagged as web default,
    ''' most specific level first. The levels are a row for this article's code, then its
    ''' sub-family, then its family, and then the category's own VAT code. The first row found that
    ''' has a VAT code wins, and a row without one falls through to the next level. Returns 0 when
    ''' no default category exists, when nothing matches, or when a lookup throws.
    ''' </summary>
    Function getTvaWeb(uow As UnitOfWork) As Decimal

        Dim m_cpt_visu As CATEGORIE_COMPTABLE_VISU
        Dim m_critere, m_critereCateg, m_critereDefaut, m_critereType, m_critereCodeStr, m_critereCodeNum As BinaryOperator
        Dim m_visuDefaut As Boolean = True

        Dim m_categorie As CATEGORIE_COMPTABLE = Nothing

        Try
            m_categorie = uow.FindObject(Of CATEGORIE_COMPTABLE)(New BinaryOperator("cco_webDefaut", True))
            If IsNothing(m_categorie) = False Then
                ' All lookups share this category filter; only the type and code filters change
                ' between levels.
                m_critereCateg = New BinaryOperator("cco_code!Key", m_categorie.cco_code)
                m_critereType = New BinaryOperator("ccv_type", "ARTICLE")

                ' Article-level rows are matched on the code as text in ccv_codeStr, while the
                ' family levels filter on ccv_codeNum.
                m_critereCodeStr = New BinaryOperator("ccv_codeStr", Me.art_code)
                m_cpt_visu = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(m_critereType, m_critereCodeStr, m_critereCateg))
                If IsNothing(m_cpt_visu) = False Then
                    If IsNothing(m_cpt_visu.tva_code) = False Then
                        Return m_cpt_visu.tva_code.tva_taux
                    End If
                End If

                ' Reached only when no article-level row supplied a VAT code.
                If IsNothing(Me.sfm_code) = False Then
                    m_critereType = New BinaryOperator("ccv_type", "SOUS-FAMILLE")
                    m_critereCodeNum = New BinaryOperator("ccv_codeNum", Me.sfm_code)
                    m_cpt_visu = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(m_critereType, m_critereCodeNum, m_critereCateg))
                    If IsNothing(m_cpt_visu) = False Then
                        If IsNothing(m_cpt_visu.tva_code) = False Then

                            Return m_cpt_visu.tva_code.tva_taux

                        End If
                    End If
                End If


                If IsNothing(Me.fam_code) = False Then
                    m_critereType = New BinaryOperator("ccv_type", "FAMILLE")
                    m_critereCodeNum = New BinaryOperator("ccv_codeNum", Me.fam_code)
                    m_cpt_visu = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(CriteriaOperator.And(m_critereType, m_critereCodeNum, m_critereCateg))
                    If IsNothing(m_cpt_visu) = False Then
                        If IsNothing(m_cpt_visu.tva_code) = False Then
                            Return m_cpt_visu.tva_code.tva_taux
                        End If
                    End If
                End If


                ' Last level: the VAT code of the default category itself.
                If IsNothing(m_categorie.tva_code) = False Then
                    Return m_categorie.tva_code.tva_taux
                End If
            End If
            ' A returned 0 also stands for no rate found, which cannot be told apart from a real
            ' zero rate.
            Return 0

        Catch ex As Exception

            LogMsg(ex)
            Return 0
        End Try


    End Function

    ''' <summary>
    ''' Builds a header line followed by this article's allergen names, sorted by ale_nom, each
    ''' followed by ' - '. For example, Gluten and Lait give the header, a line break and 'Gluten -
    ''' Lait - '. With no allergen rows the result is an empty string, not the header alone. A row
    ''' without an allergen adds nothing, and errors are logged and return an empty string.
    ''' </summary>
    Function getAllergeneWeb(uow As UnitOfWork) As String

        Dim XpcAllergene As New XPCollection(Of ARTICLE_ALLERGENE)(uow)
        Dim liste As String = "Liste des allergènes :  " & vbCrLf

        Try
            ' art_code!Key matches rows whose owning article has this code.
            XpcAllergene.Criteria = New BinaryOperator("art_code!Key", Me.art_code)
            XpcAllergene.Sorting.Add(New SortProperty("ale_code.ale_nom", DevExpress.Xpo.DB.SortingDirection.Ascending))

            If XpcAllergene.Count > 0 Then
                For Each link In XpcAllergene
                    If IsNothing(link.ale_code) = False Then
                        liste &= link.ale_code.ale_nom & " - "
                    End If
                Next
            Else
                ' No rows gives an empty string, so callers can test for emptiness instead of
                ' comparing against the header.
                Return ""
            End If

            Return liste

        Catch ex As Exception

            LogMsg(ex)
            Return ""
        End Try


    End Function


End Class
End Namespace
