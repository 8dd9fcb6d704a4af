' Persists a document header as a DevExpress XPO object, with lines, footers, payment schedule
' rows and history rows attached through named associations. The document type lives in dot_code
' and is compared with DocumentTypeCST constants, SuiviProdEnum.TypeDoc constants or the literal
' 10. Most operations take a UnitOfWork, change objects in it and commit it themselves, so any
' other changes pending in that unit of work are saved along with them. Totals move from the lines
' into the header in majMontantHT, which then rebuilds the footers per VAT rate; creerEcheancier
' and calculEcheance split doe_montantHT into schedule rows, and verifEcheance checks their sum.
' dupliquer and TransfererDoc copy a header and its children through XPO metadata, and AddBlock
' appends a row to a hash chain for each document event.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core
Imports LumisCore

Namespace ORDER
''' <summary>
''' Inherits XPBaseObject, so there is no built-in Oid and the doe_code property is the key.
''' </summary>
Public Class DOCENTETE
    Inherits XPBaseObject

#Region "Attributs"
    Private fdoe_code As Integer
    ''' <summary>
    ''' Key(True) makes XPO generate doe_code when a new header is first committed. For that reason,
    ''' several methods below commit before they use doe_code or attach children to a new header.
    ''' </summary>
    <Key(True)> Public Property doe_code() As Integer
        Get
            Return fdoe_code
        End Get
        Set(ByVal Value As Integer)
            ' SetPropertyValue stores the new value and raises the change notification, which is
            ' how the unit of work learns that the object must be written on commit.
            SetPropertyValue("doe_code", fdoe_code, Value)
        End Set
    End Property

    Private fdot_code As Integer
    ''' <summary>
    ''' Document type code. Branches throughout this class compare it with DocumentTypeCST or
    ''' SuiviProdEnum.TypeDoc constants, and in majMontantHT and isValideEnvoiFournisseur with the
    ''' literal 10.
    ''' </summary>
    Public Property dot_code() As Integer
        Get
            Return fdot_code
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("dot_code", fdot_code, Value)
        End Set
    End Property

    ''' <summary>
    ''' Document number. dupliquer and TransfererDoc fill it from Process.NumAutoDoc. It also names
    ''' the PDF file in getCheminPDF and appears in the spooler designation in AjoutSpooler.
    ''' </summary>
    Private fdoe_piece As String
    <Size(30)>
    Public Property doe_piece() As String
        Get
            Return fdoe_piece
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_piece", fdoe_piece, Value)
        End Set
    End Property

    ''' <summary>
    ''' Client reference, paired with a collection on CLIENT through the named association. Its
    ''' cli_code is copied into schedule rows and blockchain rows, so GetDataBlockChain and AddBlock
    ''' need it to be set.
    ''' </summary>
    Private fdoe_tiers As CLIENT
    <Size(30)>
    <Association("DOCENTETEReferencesCLIENT")>
    Public Property doe_tiers() As CLIENT
        Get
            Return fdoe_tiers
        End Get
        Set(ByVal Value As CLIENT)
            SetPropertyValue("doe_tiers", fdoe_tiers, Value)
        End Set
    End Property

    Private _clv_code As CLIENT_LIVRAISON
    ''' <summary>
    ''' Stored in column clv_code. The setter handles the change by hand: it returns early when the
    ''' same instance is assigned, and otherwise raises OnChanged with the old value before storing
    ''' the new one.
    ''' </summary>
    <Persistent("clv_code")>
    <Association("DOCENTETE-CLIENT_LIVRAISON")>
    Public Property clv_code As CLIENT_LIVRAISON
        Get
            Return _clv_code
        End Get
        Set(ByVal value As CLIENT_LIVRAISON)
            If _clv_code Is value Then Return
            OnChanged("clv_code", clv_code, value)
            _clv_code = value
        End Set
    End Property

    Private fdoe_date As DateTime
    Public Property doe_date() As DateTime
        Get
            Return fdoe_date
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_date", fdoe_date, Value)
        End Set
    End Property

    Private fdoe_datelivraison As DateTime
    Public Property doe_datelivraison() As DateTime
        Get
            Return fdoe_datelivraison
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_datelivraison", fdoe_datelivraison, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as a full DateTime. dupliquer copies its heureLiv argument here unchanged, while it
    ''' keeps only the date part of dateLiv.
    ''' </summary>
    Private fdoe_heurelivraison As DateTime
    Public Property doe_heurelivraison() As DateTime
        Get
            Return fdoe_heurelivraison
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_heurelivraison", fdoe_heurelivraison, Value)
        End Set
    End Property

    Private fdoe_codeEDI As String
    <Size(50)>
    Public Property doe_codeEDI() As String
        Get
            Return fdoe_codeEDI
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_codeEDI", fdoe_codeEDI, Value)
        End Set
    End Property

    Private fdoe_statutenvoi As Integer
    Public Property doe_statutenvoi() As Integer
        Get
            Return fdoe_statutenvoi
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_statutenvoi", fdoe_statutenvoi, Value)
        End Set
    End Property

    Private fdoe_commentaire As String
    ''' <summary>
    ''' Size(-1) maps the column to unlimited-length text. The other comment and web text fields
    ''' below use the same setting.
    ''' </summary>
    <Size(-1)>
    Public Property doe_commentaire() As String
        Get
            Return fdoe_commentaire
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_commentaire", fdoe_commentaire, Value)
        End Set
    End Property

    Private fdoe_commentairePrepa As String
    ''' <summary>
    ''' When the DOSSIER setting soc_MajCommInterneDetailLabo is on, MajCommInterneLabo overwrites
    ''' this with the lab preparation codes of a sales order's articles.
    ''' </summary>
    <Size(-1)>
    Public Property doe_commentairePrepa() As String
        Get
            Return fdoe_commentairePrepa
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_commentairePrepa", fdoe_commentairePrepa, Value)
        End Set
    End Property

    Private fdoe_infopied As String
    <Size(-1)>
    Public Property doe_infopied() As String
        Get
            Return fdoe_infopied
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_infopied", fdoe_infopied, Value)
        End Set
    End Property

    Private fdoe_cloture As Boolean
    ''' <summary>
    ''' TransfererDoc sets this True on the origin when it produces an invoice. dupliquer copies
    ''' reset it to False, and so do credit notes made by TransfererDoc.
    ''' </summary>
    Public Property doe_cloture() As Boolean
        Get
            Return fdoe_cloture
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_cloture", fdoe_cloture, Value)
        End Set
    End Property

    Private fdoe_cdeVente As Boolean
    ''' <summary>
    ''' TransfererDoc sets this True on the origin when it produces a sales order. RetourEnDevis
    ''' clears it.
    ''' </summary>
    Public Property doe_cdeVente() As Boolean
        Get
            Return fdoe_cdeVente
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_cdeVente", fdoe_cdeVente, Value)
        End Set
    End Property

    Private fdoe_devis As Integer
    ''' <summary>
    ''' Two-way link set by TransfererDoc when it produces a sales order: the new order stores the
    ''' origin's key here, and the origin stores the new order's key here. RetourEnDevis searches on
    ''' this value.
    ''' </summary>
    Public Property doe_devis() As Integer
        Get
            Return fdoe_devis
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_devis", fdoe_devis, Value)
        End Set
    End Property

    Private fdoe_heureEnlevement As DateTime
    Public Property doe_heureEnlevement() As DateTime
        Get
            Return fdoe_heureEnlevement
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_heureEnlevement", fdoe_heureEnlevement, Value)
        End Set
    End Property

    Private fdoe_debutReception As DateTime
    Public Property doe_debutReception() As DateTime
        Get
            Return fdoe_debutReception
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_debutReception", fdoe_debutReception, Value)
        End Set
    End Property

    Private fdoe_depart As DateTime
    Public Property doe_depart() As DateTime
        Get
            Return fdoe_depart
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_depart", fdoe_depart, Value)
        End Set
    End Property

    Private fdoe_livreur As String
    Public Property doe_livreur() As String
        Get
            Return fdoe_livreur
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_livreur", fdoe_livreur, Value)
        End Set
    End Property

    Private fdoe_vehicule As String
    Public Property doe_vehicule() As String
        Get
            Return fdoe_vehicule
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_vehicule", fdoe_vehicule, Value)
        End Set
    End Property

    Private fdoe_PreneurCde As String
    Public Property doe_PreneurCde() As String
        Get
            Return fdoe_PreneurCde
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_PreneurCde", fdoe_PreneurCde, Value)
        End Set
    End Property

    Private fdoe_regle As Boolean
    Public Property doe_regle() As Boolean
        Get
            Return fdoe_regle
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_regle", fdoe_regle, Value)
        End Set
    End Property

    Private fdoe_credit As Boolean
    Public Property doe_credit() As Boolean
        Get
            Return fdoe_credit
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_credit", fdoe_credit, Value)
        End Set
    End Property

    Private fdoe_nbrePersonne As Integer
    Public Property doe_nbrePersonne() As Integer
        Get
            Return fdoe_nbrePersonne
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_nbrePersonne", fdoe_nbrePersonne, Value)
        End Set
    End Property

    Private fdoe_adulte As Integer
    Public Property doe_adulte() As Integer
        Get
            Return fdoe_adulte
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_adulte", fdoe_adulte, Value)
        End Set
    End Property

    Private fdoe_enfant As Integer
    Public Property doe_enfant() As Integer
        Get
            Return fdoe_enfant
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_enfant", fdoe_enfant, Value)
        End Set
    End Property

    Private fdoe_commentaireInterne As String
    <Size(-1)>
    Public Property doe_commentaireInterne() As String
        Get
            Return fdoe_commentaireInterne
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_commentaireInterne", fdoe_commentaireInterne, Value)
        End Set
    End Property

    Private fdoe_WebTransporteur As String
    <Size(-1)>
    Public Property doe_WebTransporteur() As String
        Get
            Return fdoe_WebTransporteur
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_WebTransporteur", fdoe_WebTransporteur, Value)
        End Set
    End Property

    Private fdoe_WebPaiement As String
    <Size(-1)>
    Public Property doe_WebPaiement() As String
        Get
            Return fdoe_WebPaiement
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_WebPaiement", fdoe_WebPaiement, Value)
        End Set
    End Property

    Private fdoe_WebPaiementMessage As String
    <Size(-1)>
    Public Property doe_WebPaiementMessage() As String
        Get
            Return fdoe_WebPaiementMessage
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_WebPaiementMessage", fdoe_WebPaiementMessage, Value)
        End Set
    End Property

    Private fdoe_WebMontantTransportTTC As Decimal
    Public Property doe_WebMontantTransportTTC() As Decimal
        Get
            Return fdoe_WebMontantTransportTTC
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of String)("doe_WebMontantTransportTTC", fdoe_WebMontantTransportTTC, CStr(Value))
        End Set
    End Property

    Private fdoe_WebMontantRemiseTTC As Decimal
    Public Property doe_WebMontantRemiseTTC() As Decimal
        Get
            Return fdoe_WebMontantRemiseTTC
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of String)("doe_WebMontantRemiseTTC", fdoe_WebMontantRemiseTTC, CStr(Value))
        End Set
    End Property

    Private fdoe_statut As DOCSTATUT
    <Association("DOCENTETEReferencesDOCSTATUT")>
    Public Property doe_statut() As DOCSTATUT
        Get
            Return fdoe_statut
        End Get
        Set(ByVal Value As DOCSTATUT)
            SetPropertyValue("doe_statut", fdoe_statut, Value)
        End Set
    End Property

    Private fdoe_dateAction As DateTime
    Public Property doe_dateAction() As DateTime
        Get
            Return fdoe_dateAction
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_dateAction", fdoe_dateAction, Value)
        End Set
    End Property

    Private fdoe_montantHT As Decimal
    ''' <summary>
    ''' majMontantHT fills this from the line totals, then raises it by doe_WebMontantTransportTTC
    ''' and lowers it by doe_WebMontantRemiseTTC. It is the amount that the payment schedule rows
    ''' split up and that verifEcheance checks against.
    ''' </summary>
    Public Property doe_montantHT() As Decimal
        Get
            Return fdoe_montantHT
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("doe_montantHT", fdoe_montantHT, Value)
        End Set
    End Property

    Private fdoe_montantTVA As Decimal
    Public Property doe_montantTVA() As Decimal
        Get
            Return fdoe_montantTVA
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("doe_montantTVA", fdoe_montantTVA, Value)
        End Set
    End Property

    Private fdoe_montantReelHT As Decimal
    Public Property doe_montantReelHT() As Decimal
        Get
            Return fdoe_montantReelHT
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("doe_montantReelHT", fdoe_montantReelHT, Value)
        End Set
    End Property

    Private fdoe_estDocValide As Boolean
    ''' <summary>
    ''' TransfererDoc sets this True on the origin when it produces an invoice. dupliquer copies
    ''' clear it.
    ''' </summary>
    Public Property doe_estDocValide() As Boolean
        Get
            Return fdoe_estDocValide
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_estDocValide", fdoe_estDocValide, Value)
        End Set
    End Property

    Private fdoe_estTransfertComptable As Boolean
    'marque le document comme transferé en compta 
    Public Property doe_estTransfertComptable() As Boolean
        Get
            Return fdoe_estTransfertComptable
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_estTransfertComptable", fdoe_estTransfertComptable, Value)
        End Set
    End Property

    Private fdoe_aFacturer As Boolean
    Public Property doe_aFacturer() As Boolean
        Get
            Return fdoe_aFacturer
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_aFacturer", fdoe_aFacturer, Value)
        End Set
    End Property

    Private fcco_code As CATEGORIE_COMPTABLE
    <Association("DOCENTETEReferencesCATEGORIE_COMPTABLE")>
    Public Property cco_code() As CATEGORIE_COMPTABLE
        Get
            Return fcco_code
        End Get
        Set(ByVal Value As CATEGORIE_COMPTABLE)
            SetPropertyValue("cco_code", fcco_code, Value)
        End Set
    End Property

    Private _nbEtiquette As Integer
    ''' <summary>
    ''' OnLoaded raises this to 1 whenever the stored value is zero or negative.
    ''' </summary>
    Public Property doe_nbEtiquette As Integer
        Get
            Return _nbEtiquette
        End Get
        Set(value As Integer)
            SetPropertyValue("doe_nbEtiquette", _nbEtiquette, value)
        End Set
    End Property

    Private fdoe_site As SITE
    <Association("DOCENTETEReferencesSITE")>
    Public Property doe_site As SITE
        Get
            Return fdoe_site
        End Get
        Set(value As SITE)
            SetPropertyValue("doe_site", fdoe_site, value)
        End Set
    End Property

    'concerne les factures de ventes, définit le site initiateur de la facture
    Private _doe_siteDemandeur As SITE
    ''' <summary>
    ''' Column doe_siteDemandeur, on an association separate from doe_site, so a header can hold two
    ''' different SITE references.
    ''' </summary>
    <Persistent("doe_siteDemandeur"), Association("DOCENTETESITE_demandeur")>
    Public Property doe_siteDemandeur As SITE
        Get
            Return _doe_siteDemandeur
        End Get
        Set(value As SITE)
            SetPropertyValue("doe_siteDemandeur", _doe_siteDemandeur, value)
        End Set
    End Property

    Private fdoe_factureVente As Boolean
    Public Property doe_factureVente() As Boolean
        Get
            Return fdoe_factureVente
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_factureVente", fdoe_factureVente, Value)
        End Set
    End Property

    Private fdoe_cde As Integer
    ''' <summary>
    ''' Key of the order an invoice came from; doe_cdePiece holds that order's number. Within this
    ''' class, only TransfererDoc sets these two, and only when it produces a FactureVente.
    ''' </summary>
    Public Property doe_cde() As Integer
        Get
            Return fdoe_cde
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_cde", fdoe_cde, Value)
        End Set
    End Property

    Private fdoe_cdePiece As String
    Public Property doe_cdePiece() As String
        Get
            Return fdoe_cdePiece
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_cdePiece", fdoe_cdePiece, Value)
        End Set
    End Property

    Private fdoe_facture As Integer
    ''' <summary>
    ''' On a credit note, this holds the key of the invoice it came from. On an order that has been
    ''' invoiced, it holds the new invoice's key. dupliquer resets it to 0.
    ''' </summary>
    Public Property doe_facture() As Integer
        Get
            Return fdoe_facture
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_facture", fdoe_facture, Value)
        End Set
    End Property

    Private fdoe_facturePiece As String
    Public Property doe_facturePiece() As String
        Get
            Return fdoe_facturePiece
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_facturePiece", fdoe_facturePiece, Value)
        End Set
    End Property

    Private fdoe_avoir As Integer
    ''' <summary>
    ''' Set on an invoice to the key of the credit note that TransfererDoc made from it.
    ''' </summary>
    Public Property doe_avoir() As Integer
        Get
            Return fdoe_avoir
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_avoir", fdoe_avoir, Value)
        End Set
    End Property

    Private fdoe_avoirPiece As String
    Public Property doe_avoirPiece() As String
        Get
            Return fdoe_avoirPiece
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_avoirPiece", fdoe_avoirPiece, Value)
        End Set
    End Property

    Private fdoe_prestaExterieur As Boolean
    Public Property doe_prestaExterieur() As Boolean
        Get
            Return fdoe_prestaExterieur
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_prestaExterieur", fdoe_prestaExterieur, Value)
        End Set
    End Property

    Private fdoe_CdeWeb As Boolean
    Public Property doe_CdeWeb() As Boolean
        Get
            Return fdoe_CdeWeb
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_CdeWeb", fdoe_CdeWeb, Value)
        End Set
    End Property

    Private fdoe_idCdeWeb As Long
    Public Property doe_idCdeWeb() As Long
        Get
            Return fdoe_idCdeWeb
        End Get
        Set(ByVal Value As Long)
            SetPropertyValue("doe_idCdeWeb", fdoe_idCdeWeb, Value)
        End Set
    End Property

    Private fdoe_refCdeWeb As String
    Public Property doe_refCdeWeb() As String
        Get
            Return fdoe_refCdeWeb
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_refCdeWeb", fdoe_refCdeWeb, Value)
        End Set
    End Property

    Private fdoe_user As String
    ''' <summary>
    ''' Account name of the running process, taken from Environment.UserName. It is written on
    ''' creation, on every save, and on copies made by dupliquer.
    ''' </summary>
    Public Property doe_user() As String
        Get
            Return fdoe_user
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_user", fdoe_user, Value)
        End Set
    End Property

    Private fdoe_dateCreation As DateTime
    Public Property doe_dateCreation() As DateTime
        Get
            Return fdoe_dateCreation
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_dateCreation", fdoe_dateCreation, Value)
        End Set
    End Property

    Private fdoe_dateModif As DateTime
    Public Property doe_dateModif() As DateTime
        Get
            Return fdoe_dateModif
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("doe_dateModif", fdoe_dateModif, Value)
        End Set
    End Property

    Private fdoe_envoiFournisseur As Boolean
    Public Property doe_envoiFournisseur() As Boolean
        Get
            Return fdoe_envoiFournisseur
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_envoiFournisseur", fdoe_envoiFournisseur, Value)
        End Set
    End Property

    Private fdoe_nbreDenvoi As Integer
    Public Property doe_nbreDenvoi() As Integer
        Get
            Return fdoe_nbreDenvoi
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("doe_nbreDenvoi", fdoe_nbreDenvoi, Value)
        End Set
    End Property

    Private fdoe_prepaComplete As Boolean
    ''' <summary>
    ''' addNumPrepa counts these flags per delivery date to number preparations.
    ''' </summary>
    Public Property doe_prepaComplete() As Boolean
        Get
            Return fdoe_prepaComplete
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("doe_prepaComplete", fdoe_prepaComplete, Value)
        End Set
    End Property

    Private fdoe_numPrepa As String
    Public Property doe_numPrepa() As String
        Get
            Return fdoe_numPrepa
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_numPrepa", fdoe_numPrepa, Value)
        End Set
    End Property

    Private fdoe_actionSMS As String
    Public Property doe_actionSMS() As String
        Get
            Return fdoe_actionSMS
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("doe_actionSMS", fdoe_actionSMS, Value)
        End Set
    End Property
#End Region

#Region "Association"

    ''' <summary>
    ''' GetCollection returns the XPO collection for the named association; the other end is the
    ''' doe_code reference on DOCLIGNE. It is loaded from the session when first read.
    ''' </summary>
    <Association("DOCLIGNEReferencesDOCENTETE", GetType(DOCLIGNE))>
    Public ReadOnly Property DOCLIGNEs() As XPCollection(Of DOCLIGNE)
        Get
            Return GetCollection(Of DOCLIGNE)("DOCLIGNEs")
        End Get
    End Property

    <Association("DOCPIEDReferencesDOCENTETE", GetType(DOCPIED))>
    Public ReadOnly Property DOCPIEDs() As XPCollection(Of DOCPIED)
        Get
            Return GetCollection(Of DOCPIED)("DOCPIEDs")
        End Get
    End Property

    <Association("DOCECHEANCIERReferencesDOCENTETE", GetType(DOCECHEANCIER))>
    Public ReadOnly Property DOCECHEANCIERs() As XPCollection(Of DOCECHEANCIER)
        Get
            Return GetCollection(Of DOCECHEANCIER)("DOCECHEANCIERs")
        End Get
    End Property

    ''' <summary>
    ''' Snapshot rows written by historiser. OnDeleting detaches them from the header instead of
    ''' deleting them.
    ''' </summary>
    <Association("HISTO_COMMANDE_LIGNEDOCENTETE", GetType(HISTO_COMMANDE_LIGNE))> _
    Public ReadOnly Property HISTO_COMMANDE_LIGNEs() As XPCollection(Of HISTO_COMMANDE_LIGNE)
        Get
            Return GetCollection(Of HISTO_COMMANDE_LIGNE)("HISTO_COMMANDE_LIGNEs")
        End Get
    End Property

    ''' <summary>
    ''' Comparison rows written by genererComparatifEnCours. OnDeleting also detaches these.
    ''' </summary>
    <Association("ZTMP_HISTO_COMPAREDOCENTETE", GetType(ZTMP_HISTO_COMPARE))> _
    Public ReadOnly Property ZTMP_HISTO_COMPAREs() As XPCollection(Of ZTMP_HISTO_COMPARE)
        Get
            Return GetCollection(Of ZTMP_HISTO_COMPARE)("ZTMP_HISTO_COMPAREs")
        End Get
    End Property

#End Region

    ''' <summary>
    ''' XPO needs this session constructor both to create new instances and to materialise stored
    ''' ones.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO runs this only for objects created in code, not for objects loaded from the database, so
    ''' the creation stamps are set once.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        doe_dateCreation = Now
        doe_dateModif = Now
        doe_user = System.Environment.UserName
    End Sub


    ''' <summary>
    ''' Runs after a stored header is loaded. A label count of 0 or less becomes 1, so readers of
    ''' doe_nbEtiquette always see at least 1.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        If Not Me.doe_nbEtiquette > 0 Then Me.doe_nbEtiquette = 1
    End Sub

    ''' <summary>
    ''' Restamps the modification date and user each time the object is saved, including when the
    ''' methods below commit.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        doe_dateModif = Now
        doe_user = System.Environment.UserName
    End Sub

    Protected Overrides Sub OnDeleting()

        ' The rows are first copied into a separate list. Clearing doe_code on a history row
        ' removes it from HISTO_COMMANDE_LIGNEs, which would change that collection while it is
        ' being enumerated.
        Dim levHistos As New ArrayList
        For Each histo In HISTO_COMMANDE_LIGNEs
            levHistos.Add(histo)
        Next

        'supprimer les bases index histo 
        For Each histo As HISTO_COMMANDE_LIGNE In levHistos
            ' The history row is detached rather than deleted, so it stays in the database without
            ' a header.
            histo.doe_code = Nothing
        Next

        ' Same two-pass pattern for the comparison rows.
        Dim lstZTMP As New ArrayList
        For Each ztmp In ZTMP_HISTO_COMPAREs
            lstZTMP.Add(ztmp)
        Next
        For Each ztmp As ZTMP_HISTO_COMPARE In lstZTMP
            ztmp.doe_code = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Copies this header into a new one for client codeClient and delivery address codeLiv, then
    ''' copies its lines, footers and schedule rows through their own dupliquer methods. Returns the
    ''' new doe_code. Returns -1 when the client is not found or when any later step throws; the
    ''' exception is logged. The commit before the children are copied gives the new header its
    ''' generated key.
    ''' </summary>
    Public Function dupliquer(ByVal uow As UnitOfWork, ByVal m_dossier As DOSSIER, ByVal codeClient As String, ByVal codeLiv As Integer, ByVal dateLiv As Date, ByVal heureLiv As Date) As Integer

        Dim memberClasseinfos As DevExpress.Xpo.Metadata.XPClassInfo = uow.GetClassInfo(GetType(DOCENTETE))
        Dim memberInfo As DevExpress.Xpo.Metadata.XPMemberInfo
        Dim monNum As String = ""
        ' The client is looked up by its cli_code string before anything is created, so an unknown
        ' client returns -1 without adding objects to the unit of work.
        Dim LeCLient As CLIENT = uow.FindObject(Of CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_code", codeClient))
        If IsNothing(LeCLient) Then Return -1
        Dim m_liv_code As CLIENT_LIVRAISON
        Dim newDoc As New DOCENTETE(uow)
        ' Cloning
        For Each memberInfo In memberClasseinfos.PersistentProperties
            If memberInfo.Name = "doe_piece" Then
                ' Draws a fresh number from Process.NumAutoDoc, using the source document's type
                ' and site.
                monNum = Process.NumAutoDoc(uow, m_dossier, Me.dot_code, Me.doe_site)
                newDoc.SetMemberValue(memberInfo.Name, monNum)
            ElseIf memberInfo.Name = "doe_tiers" Then
                newDoc.SetMemberValue(memberInfo.Name, LeCLient)
            ElseIf memberInfo.Name = "clv_code" Then
                ' If no delivery address has that clv_code, the member is not set and keeps the
                ' new object's default.
                m_liv_code = uow.FindObject(Of CLIENT_LIVRAISON)(New DevExpress.Data.Filtering.BinaryOperator("clv_code", codeLiv))
                If Not IsNothing(m_liv_code) Then newDoc.SetMemberValue(memberInfo.Name, m_liv_code)
            ElseIf memberInfo.IsKey Then
                ' The copy keeps its own generated key.
            Else
                ' Reference members are copied as references, so the copy points at the same
                ' status, site and accounting category objects as the source.
                newDoc.SetMemberValue(memberInfo.Name, Me.GetMemberValue(memberInfo.Name))
            End If
        Next
        'on met a jour les champ date livraison et heureLiv 
        With newDoc
            ' Applied after the generic copy. The document date becomes today and the delivery
            ' slot comes from the arguments. The stamps are renewed, the closed, valid,
            ' accounting-transfer and invoiced flags are cleared, and the invoice link is reset.
            .doe_date = Now.Date
            .doe_datelivraison = dateLiv.Date
            .doe_heurelivraison = heureLiv
            .doe_dateCreation = Now
            .doe_dateModif = Now
            .doe_user = System.Environment.UserName
            .doe_cloture = False
            .doe_estDocValide = False
            .doe_estTransfertComptable = False
            .doe_factureVente = False
            .doe_facture = 0
            .doe_facturePiece = Nothing
        End With

        Try
            ' This commit assigns newDoc.doe_code, which the child copies below attach to.
            uow.CommitChanges()
            If Not IsNothing(newDoc) Then
                Dim Olig As XPCollection(Of DOCLIGNE)
                Dim Opied As XPCollection(Of DOCPIED)
                Dim EcheancierO As XPCollection(Of DOCECHEANCIER)
                'duplicationLigne
                If DOCLIGNEs.Count > 0 Then
                    Olig = New XPCollection(Of DOCLIGNE)(uow)
                    ' Children are queried by the source key through a fresh collection.
                    ' DOCLIGNEs.Count above serves only as a guard. Sorting by dol_code copies the
                    ' lines in key order.
                    Olig.Criteria = New BinaryOperator("doe_code!Key", Me.doe_code)
                    Olig.Sorting.Add(New SortProperty("dol_code", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    If Olig.Count > 0 Then
                        For Each ligne As DOCLIGNE In Olig
                            ligne.dupliquer(uow, newDoc)
                        Next
                    End If
                    Olig.Dispose()
                End If
                'duplicationPied
                If DOCPIEDs.Count > 0 Then
                    Opied = New XPCollection(Of DOCPIED)(uow)
                    Opied.Criteria = New BinaryOperator("doe_code!Key", Me.doe_code)
                    If Opied.Count > 0 Then
                        For Each pied As DOCPIED In Opied
                            pied.dupliquer(uow, newDoc)
                        Next
                    End If
                    Opied.Dispose()
                End If
                'duplicationEcheancier 
                If DOCECHEANCIERs.Count > 0 Then
                    EcheancierO = New XPCollection(Of DOCECHEANCIER)(uow)
                    EcheancierO.Criteria = New BinaryOperator("doe_code!Key", Me.doe_code)
                    If EcheancierO.Count > 0 Then
                        For Each echeance As DOCECHEANCIER In EcheancierO
                            echeance.dupliquer(uow, newDoc)
                        Next
                    End If
                    EcheancierO.Dispose()
                End If
                Return newDoc.doe_code
            Else
                Return -1
            End If
        Catch ex As Exception
            LogMsg(ex)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the header totals from the lines, then deletes the footer rows and regenerates
    ''' them grouped by VAT rate. It commits the unit of work three times. Any exception is logged
    ''' and swallowed, so the caller cannot tell whether totals or footers were updated.
    ''' ForceMajLibEtPrix makes each line refresh its label and price before its amount is read.
    ''' </summary>
    Public Sub majMontantHT(ByVal uow As UnitOfWork, Optional ByVal ForceMajLibEtPrix As Boolean = False)
        Dim m_MontantHT As Decimal = 0
        Dim m_MontantTVA As Decimal = 0
        Dim m_montantReelHT As Decimal = 0
        ' Takes the first DOSSIER with dos_code >= 0. Other methods here look up dos_code = 1 or
        ' dos_code >= 1 instead.
        Dim m_dossier As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
        Try
            If DOCLIGNEs.Count > 0 Then
                For Each oL In DOCLIGNEs
                    ' The header HT accumulates only for type 10 and the five listed types. For
                    ' any other type, doe_montantHT stays 0 while TVA and real HT are still
                    ' summed.
                    Select Case Me.dot_code
                        Case 10
                            m_MontantHT += oL.dol_montantHT
                        Case DocumentTypeCST.Devis, DocumentTypeCST.CommandeVente, DocumentTypeCST.CommandeAchat, DocumentTypeCST.FactureVente, DocumentTypeCST.AvoirVente
                            If ForceMajLibEtPrix = True Then
                                oL.MajLibArticleEtPrix(m_dossier.dos_poidsCalculeMontant)
                            End If
                            ' The HT amount is read before MajTvaetHT runs on the line, whereas
                            ' the TVA and real HT amounts are read after it.
                            m_MontantHT += oL.dol_montantHT
                    End Select

                    oL.MajTvaetHT(uow, m_dossier)
                    oL.MajBarquettage(uow)
                    m_MontantTVA += oL.dol_montantTVA
                    m_montantReelHT += oL.dol_montantReelHT
                Next
            End If
            Me.doe_montantReelHT = m_montantReelHT
            Me.doe_montantTVA = m_MontantTVA
            Me.doe_montantHT = m_MontantHT
            'si frais de port TTC 
            If Me.doe_WebMontantTransportTTC > 0 Then
                ' Example: lines totalling 100, with transport 8 and discount 5, give
                ' doe_montantHT 103, and doe_montantReelHT gets the same adjustment.
                ' doe_montantTVA is not adjusted.
                Me.doe_montantHT += Me.doe_WebMontantTransportTTC
                Me.doe_montantReelHT += Me.doe_WebMontantTransportTTC
            End If
            'si remise globale TTC 
            If Me.doe_WebMontantRemiseTTC > 0 Then
                Me.doe_montantHT -= Me.doe_WebMontantRemiseTTC
                Me.doe_montantReelHT -= Me.doe_WebMontantRemiseTTC
            End If
            'recup des infos 
            Me.MajCommInterneLabo(uow, m_dossier)
            ' Commits the header and line updates before the footers are rebuilt, so the grouped
            ' XPView query below works on the saved line amounts.
            uow.CommitChanges()
            ' Removes every existing footer of this document. PurgeDeletedObjects removes them
            ' physically rather than leaving them marked as deleted.
            Using LstF As New XPCollection(Of DOCPIED)(uow, New BinaryOperator("doe_code", Me), New SortProperty() {})
                uow.Delete(LstF)
                uow.PurgeDeletedObjects()
                uow.CommitChanges()
            End Using
            'creer le pied --> regroupement par tva 
            Using oView As New XPView(uow, GetType(DOCLIGNE))
                ' Groups lines by rate and VAT code; the criteria leave out lines without a
                ' tva_code. Example: two lines at rate 20, with TVA 2 and 4 and real HT 10 and 20,
                ' give one footer with TVA 6, real HT 30 and TTC 36.
                oView.AddProperty("dol_tauxtva", "dol_tauxtva", True, True, DevExpress.Xpo.SortDirection.Ascending)
                oView.AddProperty("tva_code", "tva_code", True, True, DevExpress.Xpo.SortDirection.None)
                oView.AddProperty("totalTVA", "Sum(dol_montantTVA)", False, True)
                oView.AddProperty("totalReelHT", "Sum(dol_montantReelHT)", False, True)
                oView.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_code", Me.doe_code), New DevExpress.Data.Filtering.NotOperator(New DevExpress.Data.Filtering.NullOperator("tva_code")))
                Dim OpiedNew As DOCPIED = Nothing
                Dim i As Integer
                ' Creates one footer per group. The footers are written only by the final commit.
                For i = 0 To oView.Count - 1
                    OpiedNew = New DOCPIED(uow)
                    OpiedNew.doe_code = Me
                    OpiedNew.tauxTva = oView(i)("dol_tauxtva")
                    OpiedNew.dop_montantTVA = oView(i)("totalTVA")
                    OpiedNew.dop_montantReelHT = oView(i)("totalReelHT")
                    OpiedNew.dop_montantTTC = OpiedNew.dop_montantTVA + OpiedNew.dop_montantReelHT
                Next
            End Using
            uow.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds doe_commentairePrepa for sales orders from the distinct lab preparation codes of
    ''' the order's lines (art_code.lab_code.lab_codePrepa). Codes are in ascending order, each
    ''' prefixed with a plus sign; for example, codes B, A and A give +A+B. It does not commit, and
    ''' majMontantHT commits right after calling it. Errors are logged.
    ''' </summary>
    Public Function MajCommInterneLabo(uow1 As UnitOfWork, odoss As DOSSIER)
        'RECUP DES PREPAS POUR LES COMMANDES 
        Try
            'si prise en compte des infos labos pour remplissage du commentaire de prepa 
            If odoss.soc_MajCommInterneDetailLabo Then
                If Me.dot_code = DocumentTypeCST.CommandeVente Then
                    Using ovPrepaLabo As New XPView(uow1, GetType(DOCLIGNE))
                        ovPrepaLabo.Criteria = New BinaryOperator("doe_code", Me)
                        ovPrepaLabo.AddProperty("labo", "art_code.lab_code.lab_codePrepa", True, True, DevExpress.Xpo.SortDirection.Ascending)
                        If ovPrepaLabo.Count > 0 Then
                            ' The comment is cleared only when the view has rows. An order with no
                            ' lines keeps its previous comment, and one whose codes are all null
                            ' ends up empty.
                            Me.doe_commentairePrepa = String.Empty
                            For i As Integer = 0 To ovPrepaLabo.Count - 1
                                If Not IsNothing(ovPrepaLabo(i)("labo")) Then
                                    Me.doe_commentairePrepa = Me.doe_commentairePrepa + "+" & ovPrepaLabo(i)("labo")
                                End If
                            Next
                        End If
                    End Using
                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes one HISTO_COMMANDE_LIGNE snapshot under oHisto for each line flagged dol_imprimer,
    ''' copying header fields and line fields side by side. It then commits once; a commit failure
    ''' is logged and not rethrown.
    ''' </summary>
    Friend Sub historiser(uow As UnitOfWork, oHisto As HISTO_COMMANDE_ENTETE)
        For Each oL In DOCLIGNEs
            If oL.dol_imprimer Then
                Dim oHistoL As New HISTO_COMMANDE_LIGNE(uow)
                With oHistoL
                    .art_code = oL.art_code
                    .doe_adulte = Me.doe_adulte
                    .doe_code = Me
                    .cli_code = Me.doe_tiers
                    .sit_code = Me.doe_site
                    .doe_commentaire = Me.doe_commentaire
                    .doe_commentaireInterne = Me.doe_commentaireInterne
                    .doe_date = Me.doe_date
                    .doe_dateCreation = Me.doe_dateCreation
                    .doe_datelivraison = Me.doe_datelivraison
                    .doe_dateModif = Me.doe_dateModif
                    .doe_enfant = Me.doe_enfant
                    .doe_heurelivraison = Me.doe_heurelivraison
                    .doe_nbrePersonne = Me.doe_nbrePersonne
                    .doe_piece = Me.doe_piece
                    .doe_user = Me.doe_user
                    .dol_code = oL
                    .dol_codeligne_compose = oL.dol_codeligne_compose
                    .dol_commentaire = oL.dol_commentaire
                    .dol_designation = oL.dol_designation
                    .dol_montantHT = oL.dol_montantHT
                    .dol_niveaucomposant = oL.dol_niveaucomposant
                    .dol_ordre = oL.dol_ordre
                    .dol_prixHT = oL.dol_prixHT
                    .dol_quantite = oL.dol_quantite
                    .dol_quantiteArticle = oL.dol_quantiteArticle
                    .dol_poids = oL.dol_qtepoids
                    .dot_code = Me.dot_code
                    .hie_code = oHisto
                    ' Inside a UnitOfWork, Save only schedules the object. The commit after the
                    ' loop writes all snapshots together.
                    oHistoL.Save()
                End With
            End If
        Next
        Try
            uow.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints this document through Imprimer.ImprimerMultiDocument using the DOSSIER with dos_code
    ''' 1, with the target path taken from getCheminPDF. Only sales orders are printed; quotes and
    ''' every other type return without output.
    ''' </summary>
    Public Sub imprimerPDF(uow As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm)
        Dim nomEdition As String
        Dim m_dossier As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
        If Not IsNothing(m_dossier) Then
            Select Case Me.dot_code
                Case DocumentTypeCST.CommandeVente
                    nomEdition = "Bon de commande "
                Case DocumentTypeCST.Devis
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
            'ICI CALL DE LA MULTI EDITION 
            Dim oldoc As New ArrayList
            oldoc.Add(Me.doe_code)
            ' When dos_editionRepx is set, the print type comes from the EDITION row named
            ' nomEdition, and nothing is printed if that row is missing. Otherwise dot_code is
            ' passed as the print type.
            If m_dossier.dos_editionRepx Then
                Dim m_EdiRepx As EDITION = uow.FindObject(Of EDITION)(New DevExpress.Data.Filtering.BinaryOperator("edi_nomEdition", nomEdition))
                If Not IsNothing(m_EdiRepx) Then
                    Imprimer.ImprimerMultiDocument(uow, m_EdiRepx.edi_typeEdition, Me.doe_code, False, oldoc, nomEdition, fen, Me.getCheminPDF(m_dossier.soc_repertoireSauvEdition), False)
                End If
            Else
                Imprimer.ImprimerMultiDocument(uow, Me.dot_code, Me.doe_code, False, oldoc, nomEdition, fen, Me.getCheminPDF(m_dossier.soc_repertoireSauvEdition), False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as imprimerPDF, but the last argument is True and the edition name for sales
    ''' orders is "Format Commande WEB". For other types the name stays empty, yet printing is still
    ''' attempted. Returns True unless an exception is thrown, including when no DOSSIER is found;
    ''' the exception is not logged.
    ''' </summary>
    Public Function imprimerWeb(ByVal uow As UnitOfWork, fen As DevExpress.XtraEditors.XtraForm) As Boolean
        Dim onom As String
        Try
            onom = String.Empty
            Dim m_dossier As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
            If Not IsNothing(m_dossier) Then
                Select Case Me.dot_code
                    Case DocumentTypeCST.CommandeVente
                        onom = "Format Commande WEB"
                End Select
                Dim oldoc As New ArrayList
                oldoc.Add(Me.doe_code)
                If m_dossier.dos_editionRepx Then
                    Dim m_EdiRepx As EDITION = uow.FindObject(Of EDITION)(New DevExpress.Data.Filtering.BinaryOperator("edi_nomEdition", onom))
                    If Not IsNothing(m_EdiRepx) Then
                        Imprimer.ImprimerMultiDocument(uow, m_EdiRepx.edi_typeEdition, Me.doe_code, False, oldoc, onom, fen, Me.getCheminPDF(m_dossier.soc_repertoireSauvEdition), True)
                    End If
                Else
                    Imprimer.ImprimerMultiDocument(uow, dot_code, Me.doe_code, False, oldoc, onom, fen, Me.getCheminPDF(m_dossier.soc_repertoireSauvEdition), True)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Keeps at most one pending print job per document: an existing IMPRESSION spooler row for
    ''' this doe_code with spo_estRealise False is left as it is. Returns True whether a row was
    ''' created or found, and False after logging an error.
    ''' </summary>
    Public Function AjoutSpooler(uow As UnitOfWork) As Boolean
        Try
            Dim oSpooler As SPOOLER = uow.FindObject(Of SPOOLER)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("spo_type", enumSpoolerType.IMPRESSION),
                                                                                    New DevExpress.Data.Filtering.BinaryOperator("spo_codeElement", Me.doe_code),
                                                                                    New DevExpress.Data.Filtering.BinaryOperator("spo_estRealise", False)))
            If IsNothing(oSpooler) Then
                oSpooler = New SPOOLER(uow)
                oSpooler.spo_type = enumSpoolerType.IMPRESSION
                oSpooler.spo_codeElement = Me.doe_code
                oSpooler.spo_codeChaineElement = Me.doe_piece
                oSpooler.spo_designation = "Impression " + Me.doe_piece
                oSpooler.spo_estRealise = False
                uow.CommitChanges()
            End If
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the PDF file path and creates the folders on disk as needed. An empty racine falls
    ''' back to a PDF folder beside the application. Quotes go into a Devis subfolder and purchase
    ''' orders into Appros. The file name is the DOCTYPE title, then " n° ", then doe_piece.
    ''' Example: root R, a quote whose type title is Devis, piece D12 gives R\Devis\Devis n°
    ''' D12.pdf. Without a DOCTYPE row the name is just "n° D12.pdf".
    ''' </summary>
    Public Function getCheminPDF(racine As String) As String
        Dim monChemin As String
        If String.IsNullOrEmpty(racine) Then
            racine = My.Application.Info.DirectoryPath + "\PDF\"
        End If

        monChemin = racine + "\"
        Dim nomEdition As String = ""
        If Not System.IO.Directory.Exists(monChemin) Then
            System.IO.Directory.CreateDirectory(monChemin)
        End If
        ' Looks the type up in the object's own Session, since this method takes no unit of work.
        Dim odoctype As DOCTYPE = Me.Session.FindObject(Of DOCTYPE)(New DevExpress.Data.Filtering.BinaryOperator("dot_code", Me.dot_code))
        Dim nom As String = "n° "
        If Not IsNothing(odoctype) Then
            nom = odoctype.dot_titre + " n° "
        End If

        Select Case Me.dot_code
            Case DocumentTypeCST.Devis
                monChemin += "Devis\"
                If Not System.IO.Directory.Exists(monChemin) Then
                    System.IO.Directory.CreateDirectory(monChemin)
                End If
            Case DocumentTypeCST.CommandeVente
                monChemin = monChemin + "\"
                If Not System.IO.Directory.Exists(monChemin) Then
                    System.IO.Directory.CreateDirectory(monChemin)
                End If
            Case DocumentTypeCST.CommandeAchat
                monChemin += "Appros\"
                If Not System.IO.Directory.Exists(monChemin) Then
                    System.IO.Directory.CreateDirectory(monChemin)
                End If
        End Select
        Return monChemin + nom + Me.doe_piece + ".pdf"
    End Function

    ''' <summary>
    ''' Checks that newDate is not earlier than the latest existing invoice or credit note,
    ''' restricted to this document's site when the DOSSIER setting soc_facturationUnSiteUneSouche
    ''' is on. Example: if the latest is dated the 10th, a newDate of the 9th returns False and the
    ''' 10th or later returns True. With no such documents it returns True. An exception is logged
    ''' and returns False.
    ''' </summary>
    Public Function verifDateFactureAvoir(uow As UnitOfWork, newDate As Date) As Boolean
        Dim oFa As New XPCollection(Of DOCENTETE)(uow)
        Dim oldFa As DateTime = Nothing
        Dim olstDoc As New ArrayList
        Try
            olstDoc.Add(SuiviProdEnum.TypeDoc.Facture)
            olstDoc.Add(SuiviProdEnum.TypeDoc.Avoir)
            oFa.Criteria = New InOperator("dot_code", olstDoc)
            Dim m_dossier As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If m_dossier.soc_facturationUnSiteUneSouche Then
                If Not IsNothing(doe_site) Then
                    oFa.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(oFa.Criteria, New BinaryOperator("doe_site!Key", Me.doe_site.sit_code))
                End If
            End If
            ' Sorted newest first, so element 0 holds the latest date.
            oFa.Sorting.Add(New SortProperty("doe_date", DevExpress.Xpo.DB.SortingDirection.Descending))
            If oFa.Count > 0 Then
                oldFa = oFa(0).doe_date
            End If
            If Date.MinValue <> oldFa Then
                If oldFa > newDate Then
                    Return False 'verif pas bon 
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Refreshes each line's VAT account and VAT/HT amounts, then reruns majMontantHT for the
    ''' header totals and footers. Does nothing when there is no DOSSIER with dos_code &gt;= 1 or
    ''' the document has no lines.
    ''' </summary>
    Public Sub recalculLigne(uow As UnitOfWork)
        Try
            Dim odos As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(odos) Then
                If DOCLIGNEs.Count > 0 Then
                    For Each l In DOCLIGNEs
                        l.getCompteTVA(uow)
                        l.MajTvaetHT(uow, odos)
                    Next
                    Me.majMontantHT(uow, False)
                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a document of type typeDocPassage from the document whose key is codeDocOrigine,
    ''' which need not be this instance. It copies the header, the lines and, in billing mode, the
    ''' schedule rows and footers, updates the origin, opens the new document in an MDI form and
    ''' closes oForm. Returns True also when no DOSSIER or origin is found, in which case nothing is
    ''' done. On error it closes the wait form, logs and returns False.
    ''' </summary>
    Public Function TransfererDoc(ByVal uow As UnitOfWork, ByVal oForm As DevExpress.XtraEditors.XtraForm, ByVal codeDocOrigine As Integer, typeDocPassage As Integer, DateFacture As Date) As Boolean
        Try
            Dim m_dossier As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(m_dossier) Then
                Dim DocEntOri As DOCENTETE = uow.FindObject(Of DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", codeDocOrigine))
                If Not IsNothing(DocEntOri) Then
                    waitForm.ShowWait(oForm, "Tranfert document")
                    Dim nouvDoc As DOCENTETE = Nothing
                    Dim newPiece As String
                    Dim memberClasseinfos As DevExpress.Xpo.Metadata.XPClassInfo = Nothing
                    Dim memberInfo As DevExpress.Xpo.Metadata.XPMemberInfo
                    Dim codeDetail As Integer = 0
                    Dim m_site As SITE
                    ' Cloning de l'entete 
                    newPiece = String.Empty
                    If Not IsNothing(m_dossier) Then
                        ' The number series follows the origin's site, or the site returned by
                        ' Process.initSite when the origin has none.
                        If Not IsNothing(DocEntOri.doe_site) Then
                            m_site = DocEntOri.doe_site
                        Else
                            m_site = Process.initSite(uow, m_dossier)
                        End If

                        newPiece = Process.NumAutoDoc(uow, m_dossier, typeDocPassage, m_site)
                    End If

                    nouvDoc = New DOCENTETE(uow)
                    memberClasseinfos = uow.GetClassInfo(GetType(DOCENTETE))
                    ' Generic metadata copy in which the Case branches override or suppress single
                    ' members. Link members such as doe_cde or doe_facture are written only for
                    ' their matching target type; for other targets they keep the new object's
                    ' defaults instead of the origin's values.
                    For Each memberInfo In memberClasseinfos.PersistentProperties
                        Select Case memberInfo.Name
                            Case "dot_code"
                                nouvDoc.SetMemberValue(memberInfo.Name, typeDocPassage)
                            Case "doe_piece"
                                nouvDoc.SetMemberValue(memberInfo.Name, newPiece)
                            Case "doe_cde"
                                If typeDocPassage = DocumentTypeCST.FactureVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, codeDocOrigine)
                                End If

                            Case "doe_cdePiece"
                                If typeDocPassage = DocumentTypeCST.FactureVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, DocEntOri.doe_piece)
                                End If

                            Case "doe_facture"
                                If typeDocPassage = DocumentTypeCST.AvoirVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, codeDocOrigine)
                                End If
                            Case "doe_facturePiece"
                                If typeDocPassage = DocumentTypeCST.AvoirVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, DocEntOri.doe_piece)
                                End If
                            Case "doe_devis"
                                If typeDocPassage = DocumentTypeCST.CommandeVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, codeDocOrigine)
                                End If
                            Case "doe_devisPiece"
                                If typeDocPassage = DocumentTypeCST.CommandeVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, DocEntOri.doe_piece)
                                End If
                            Case "doe_date"
                                ' Date.MinValue means no date was chosen. If dateFa still holds it
                                ' after the lookups, today's date without time is used.
                                Dim dateFa As Date = Date.MinValue
                                If Not IsNothing(DateFacture) Then
                                    dateFa = DateFacture
                                Else
                                    If typeDocPassage = DocumentTypeCST.FactureVente Or typeDocPassage = DocumentTypeCST.AvoirVente Then
                                        Dim oFa As New XPCollection(Of DOCENTETE)(uow)
                                        ' Newest document of the target type first, so element 0
                                        ' gives its date.
                                        oFa.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New BinaryOperator("dot_code", typeDocPassage))
                                        oFa.Sorting.Add(New SortProperty("doe_date", DevExpress.Xpo.DB.SortingDirection.Descending))
                                        If oFa.Count > 0 Then
                                            dateFa = oFa(0).doe_date
                                        End If
                                    End If
                                End If
                                If Date.MinValue <> dateFa Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, dateFa)
                                Else
                                    nouvDoc.SetMemberValue(memberInfo.Name, DateSerial(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day))
                                End If

                            Case "doe_datelivraison"
                                nouvDoc.SetMemberValue(memberInfo.Name, DocEntOri.doe_datelivraison)
                            ' Records where the document came from for the three known
                            ' transitions. Other targets leave this member unset.
                            Case "doe_commentaireInterne"
                                If typeDocPassage = DocumentTypeCST.FactureVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, "Provient de la commande N° " + DocEntOri.doe_piece)
                                End If
                                If typeDocPassage = DocumentTypeCST.AvoirVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, "Provient de la facture N° " + DocEntOri.doe_piece)
                                End If
                                If typeDocPassage = DocumentTypeCST.CommandeVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, "Provient du devis N° " + DocEntOri.doe_piece)
                                End If
                            Case "doe_estDocValide"
                                If typeDocPassage = DocumentTypeCST.AvoirVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, False)
                                End If
                            Case "doe_cloture"
                                If typeDocPassage = DocumentTypeCST.AvoirVente Then
                                    nouvDoc.SetMemberValue(memberInfo.Name, False)
                                End If
                            Case Else
                                ' Everything else, references and amounts included, is copied as
                                ' is from the origin.
                                nouvDoc.SetMemberValue(memberInfo.Name, DocEntOri.GetMemberValue(memberInfo.Name))
                        End Select
                    Next
                    'commit changes
                    uow.CommitChanges()

                    'clonnage des detail
                    If Not IsNothing(nouvDoc) Then
                        Dim oLigClass As DevExpress.Xpo.Metadata.XPClassInfo
                        Dim oL As DOCLIGNE
                        'DEtails
                        oLigClass = uow.GetClassInfo(GetType(DOCLIGNE))
                        Dim OLigDoc As New XPCollection(Of DOCLIGNE)(uow)
                        ' Lines are read in dol_code order, so each top-level line is copied
                        ' before its components.
                        OLigDoc.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New BinaryOperator("doe_code", DocEntOri.doe_code))
                        OLigDoc.Sorting.Add(New SortProperty("dol_code", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        If OLigDoc.Count > 0 Then
                            For Each dol As DOCLIGNE In OLigDoc
                                oL = New DOCLIGNE(uow)
                                For Each member As DevExpress.Xpo.Metadata.XPMemberInfo In oLigClass.PersistentProperties
                                    Select Case member.Name
                                        Case "doe_code"
                                            oL.SetMemberValue(member.Name, nouvDoc) ' SetMemberValue
                                        Case "doe_type"
                                            oL.SetMemberValue(member.Name, typeDocPassage) ' SetMemberValue
                                        Case "doe_piece"
                                            oL.SetMemberValue(member.Name, nouvDoc.doe_piece) ' SetMemberValue
                                        Case "dol_codeligne_compose"
                                            If dol.dol_niveaucomposant = 0 Then
                                                oL.SetMemberValue(member.Name, 0) ' SetMemberValue
                                            Else
                                                oL.SetMemberValue(member.Name, codeDetail) ' SetMemberValue
                                            End If

                                        Case "dol_quantite"
                                            oL.SetMemberValue(member.Name, dol.GetMemberValue(member.Name)) ' SetMemberValue
                                        Case Else
                                            oL.SetMemberValue(member.Name, dol.GetMemberValue(member.Name)) ' SetMemberValue
                                    End Select
                                Next
                                'Commit
                                uow.CommitChanges()
                                ' oL.dol_code is read after the commit for this line, so the next
                                ' component lines can point at it.
                                If dol.dol_niveaucomposant = 0 Then
                                    codeDetail = oL.dol_code
                                End If
                            Next
                        End If
                        OLigDoc.Dispose()
                        ' Schedule rows and footers are copied only when
                        ' ModMain.globModeFacturation is set; otherwise the new document gets its
                        ' lines only.
                        If ModMain.globModeFacturation Then
                            'Echeancier
                            oLigClass = uow.GetClassInfo(GetType(DOCECHEANCIER))
                            Dim OLigDocEchea As New XPCollection(Of DOCECHEANCIER)(uow)
                            OLigDocEchea.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New BinaryOperator("doe_code", DocEntOri.doe_code))
                            If OLigDocEchea.Count > 0 Then
                                Dim oEcheance As DOCECHEANCIER
                                For Each dol As DOCECHEANCIER In OLigDocEchea
                                    oEcheance = New DOCECHEANCIER(uow)
                                    For Each member As DevExpress.Xpo.Metadata.XPMemberInfo In oLigClass.PersistentProperties
                                        Select Case member.Name
                                            Case "doe_code"
                                                oEcheance.SetMemberValue(member.Name, nouvDoc) ' SetMemberValue
                                            Case "dot_code"
                                                ' Schedule rows take the new document's type and
                                                ' number, while copied footers change only their
                                                ' parent.
                                                oEcheance.SetMemberValue(member.Name, nouvDoc.dot_code) ' SetMemberValue
                                            Case "doe_piece"
                                                oEcheance.SetMemberValue(member.Name, nouvDoc.doe_piece) ' SetMemberValue
                                            Case Else
                                                oEcheance.SetMemberValue(member.Name, dol.GetMemberValue(member.Name)) ' SetMemberValue
                                        End Select
                                    Next
                                    'Commit
                                    uow.CommitChanges()
                                Next
                            End If
                            OLigDocEchea.Dispose()
                            'PIEDS
                            oLigClass = uow.GetClassInfo(GetType(DOCPIED))
                            Dim OLigDocPied As New XPCollection(Of DOCPIED)(uow)
                            OLigDocPied.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New BinaryOperator("doe_code", DocEntOri.doe_code))
                            If OLigDocPied.Count > 0 Then
                                Dim oPied As DOCPIED
                                For Each dol As DOCPIED In OLigDocPied
                                    oPied = New DOCPIED(uow)
                                    For Each member As DevExpress.Xpo.Metadata.XPMemberInfo In oLigClass.PersistentProperties
                                        Select Case member.Name
                                            Case "doe_code"
                                                oPied.SetMemberValue(member.Name, nouvDoc) ' SetMemberValue
                                            Case Else
                                                oPied.SetMemberValue(member.Name, dol.GetMemberValue(member.Name)) ' SetMemberValue
                                        End Select
                                    Next
                                    'Commit
                                    uow.CommitChanges()
                                Next
                            End If
                            OLigDocPied.Dispose()
                        End If

                        ' Updates the origin. An invoiced order records the invoice key and is
                        ' flagged invoiced, valid and closed. An invoice records its credit note's
                        ' key. A quote records its order's key and gets doe_cdeVente.
                        If typeDocPassage = DocumentTypeCST.FactureVente Then
                            DocEntOri.doe_facture = nouvDoc.doe_code
                            DocEntOri.doe_factureVente = True
                            DocEntOri.doe_estDocValide = True
                            DocEntOri.doe_cloture = True
                        End If

                        If typeDocPassage = DocumentTypeCST.AvoirVente Then
                            DocEntOri.doe_factureVente = True
                            DocEntOri.doe_avoir = nouvDoc.doe_code
                        End If
                        If typeDocPassage = DocumentTypeCST.CommandeVente Then
                            DocEntOri.doe_cdeVente = True
                            DocEntOri.doe_devis = nouvDoc.doe_code
                        End If

                        'commit changes 
                        uow.CommitChanges()
                    End If
                    waitForm.CloseWait(oForm)
                    ' Invoices and credit notes always open in XRUCommandeFiche. Other targets
                    ' open in the touch form when m_dossier.ecranTactil(uow, "Vente") is true.
                    If typeDocPassage = DocumentTypeCST.FactureVente Or typeDocPassage = DocumentTypeCST.AvoirVente Then
                        'Ouvrir fiche et modifier la fiche 
                        waitForm.ShowWait(oForm, String.Empty)
                        Dim lafiche As New XRUCommandeFiche(nouvDoc.doe_code, nouvDoc.dot_code)
                        lafiche.MdiParent = oForm.MdiParent
                        lafiche.Show()
                        waitForm.CloseWait(oForm)
                    Else
                        If m_dossier.ecranTactil(uow, "Vente") Then
                            waitForm.ShowWait(oForm, String.Empty)
                            Dim lafiche As New XRUCommandeFicheTactileV3(nouvDoc.doe_code, nouvDoc.dot_code)
                            lafiche.MdiParent = oForm.MdiParent
                            lafiche.Show()
                            waitForm.CloseWait(oForm)
                        Else
                            'Ouvrir fiche et modifier la fiche 
                            waitForm.ShowWait(oForm, String.Empty)
                            Dim lafiche As New XRUCommandeFiche(nouvDoc.doe_code, nouvDoc.dot_code)
                            lafiche.MdiParent = oForm.MdiParent
                            lafiche.Show()
                            waitForm.CloseWait(oForm)
                        End If
                    End If

                    ' The calling form is closed once the new document's form is shown.
                    oForm.Close()
                End If
            End If
            Return True
        Catch ex As Exception
            waitForm.CloseWait(oForm)
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clears doe_cdeVente on this document, then deletes the document whose doe_devis points back
    ''' at it, together with that document's lines; after TransfererDoc, that is the sales order
    ''' produced from it. Returns True even when no such document exists. Errors are logged and
    ''' return False.
    ''' </summary>
    Public Function RetourEnDevis(ByVal uow As UnitOfWork) As Boolean
        Dim DOCLIGNECol As New XPCollection(Of DOCLIGNE)(uow)
        Try
            'Modif du document 
            Me.doe_cdeVente = False
            ' Committed first, so the flag stays cleared even if the deletion below fails.
            uow.CommitChanges()
            'recuperer le docant Devis 
            Dim devisO As DOCENTETE = uow.FindObject(Of DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_devis", Me.doe_code))
            If Not IsNothing(devisO) Then
                'Suppression Lignes 
                DOCLIGNECol.Criteria = New BinaryOperator("doe_code!Key", devisO.doe_code)
                If DOCLIGNECol.Count > 0 Then
                    uow.Delete(DOCLIGNECol)
                    uow.PurgeDeletedObjects()
                    uow.CommitChanges()
                End If
                'Supp du Devis 
                If Not IsNothing(devisO) Then
                    uow.Delete(devisO)
                    uow.PurgeDeletedObjects()
                    uow.CommitChanges()
                End If
            End If
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when every line of the document has dol_estPrepa set. A document with no lines
    ''' also returns True, because 0 is not less than 0. Lines are queried by key through a new
    ''' collection rather than through DOCLIGNEs.
    ''' </summary>
    Public Function commandeComplete(ByVal uow As UnitOfWork) As Boolean
        'retourne si commande complete 
        Dim nb As Integer = 0
        Dim nbTot As Integer = 0
        Try
            Dim ol As New XPCollection(Of DOCLIGNE)(uow)
            ol.Criteria = New BinaryOperator("doe_code", Me.doe_code)
            nbTot = ol.Count
            If ol.Count > 0 Then
                For Each l As DOCLIGNE In ol
                    If l.dol_estPrepa Then
                        nb += 1
                    End If
                Next
            End If
            ol.Dispose()
            If nb < nbTot Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets doe_numPrepa to the delivery date as dd/MM, a dash, and the number of documents with
    ''' the same delivery date whose preparation is complete. Example: three such documents on day
    ''' 05 of month 03 give 05/03-3. When none match, the number is left unchanged. The unit of work
    ''' is committed in both cases.
    ''' </summary>
    Public Sub addNumPrepa(uow As UnitOfWork)
        Try
            Dim oP As New XPCollection(Of DOCENTETE)(uow)
            oP.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New BinaryOperator("doe_datelivraison", Me.doe_datelivraison), New BinaryOperator("doe_prepaComplete", True))
            If oP.Count > 0 Then
                Me.doe_numPrepa = Me.doe_datelivraison.ToString("dd/MM") + "-" + CStr(oP.Count)
            End If
            oP.Dispose()
            uow.CommitChanges()
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the error messages for sending a type 10 document, one per line. An empty string
    ''' means the document passes or is of another type. The client's EDI fields, delivery-day check
    ''' and sending check are tested only when a client is set; the two date checks always run for
    ''' type 10.
    ''' </summary>
    Public Function isValideEnvoiFournisseur(uow As UnitOfWork) As String
        Dim msg As String = "", monjour As String = "", msgenvoi As String = ""
        Select Case Me.dot_code
            Case 10
                If IsNothing(Me.doe_tiers) Then
                    msg += "Le champ Client est obligatoire." + vbCrLf
                Else
                    If String.IsNullOrEmpty(Me.doe_tiers.EDI_GLNClient) Then
                        msg += "Le champ GLN client est obligatoire." + vbCrLf
                    End If
                    If String.IsNullOrEmpty(Me.doe_tiers.EDI_GLNFournisseur) Then
                        msg += "Le champ GLN fournisseur est obligatoire." + vbCrLf
                    End If
                    If String.IsNullOrEmpty(Me.doe_tiers.EDI_CommandePar) Then
                        msg += "Le champ GLN Commandé par est obligatoire." + vbCrLf
                    End If
                    If String.IsNullOrEmpty(Me.doe_tiers.EDI_LivrePar) Then
                        msg += "Le champ GLN livré par est obligatoire." + vbCrLf
                    End If
                    ' monjour and msgenvoi receive text from the client's checks, and that text is
                    ' used in the messages that follow.
                    If Not Me.doe_tiers.verifDateLivFournisseur(uow, Me.doe_datelivraison, monjour) Then
                        msg += "La date de livraison est érronnée. Vos jours de livraison sont le(s) " + monjour + vbCrLf
                    End If
                    If Not Me.doe_tiers.verifDateEnvoiFournisseur(uow, Me.doe_datelivraison, msgenvoi) Then
                        msg += msgenvoi
                    End If
                End If


                If IsNothing(Me.doe_datelivraison) Or Date.MinValue = Me.doe_datelivraison Then
                    msg += "La date de livraison est obligatoire." + vbCrLf
                End If
                ' Example: a delivery date earlier than the document date adds this message.
                If Me.doe_datelivraison < Me.doe_date Then
                    msg += "La date de livraison doit être superieur à la date de commande est obligatoire." + vbCrLf
                End If
            Case Else
                msg = ""
        End Select

        Return msg
    End Function

    ''' <summary>
    ''' Deletes this document's schedule rows and rebuilds them from the client's default payment
    ''' models. When the client has no default model, one is first created from the DOSSIER default
    ''' condition. Each model gives one row: a non-balance row takes repartition percent of
    ''' doe_montantHT rounded to 2 decimals, and a balance row takes what is left. Example: HT 1000
    ''' with a 30% model and a balance model gives 300 then 700.
    ''' </summary>
    Public Sub creerEcheancier(oUow As UnitOfWork)

        Dim oBino As New DevExpress.Data.Filtering.BinaryOperator("doe_code", Me.doe_code)

        Dim TotalMontantEcheance As Decimal = 0.0
        Dim oEcheancier As XPCollection(Of DOCECHEANCIER) = New XPCollection(Of DOCECHEANCIER)(oUow, oBino, New SortProperty() {})
        Dim oEcheance As DOCECHEANCIER = Nothing
        Try
            ' With DeleteObjectOnRemove set, Delete followed by PurgeDeletedObjects and a commit
            ' removes the old rows from the database before the new ones are added.
            oEcheancier.DeleteObjectOnRemove = True
            oUow.Delete(oEcheancier)
            oUow.PurgeDeletedObjects()
            oUow.CommitChanges()

            Dim oC As CLIENT_MODELE_REGLEMENT
            Dim oModelesReglement As XPCollection(Of CLIENT_MODELE_REGLEMENT) = New XPCollection(Of CLIENT_MODELE_REGLEMENT)(oUow)
            oModelesReglement.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New BinaryOperator("cli_code!Key", Me.doe_tiers),
                                                                         New BinaryOperator("ccr_pardefaut", True))
            ' Sorting on ccr_solde ascending puts non-balance models first, so
            ' TotalMontantEcheance already holds their sum when a balance row is computed.
            oModelesReglement.Sorting.Add(New SortProperty("ccr_solde", SortingDirection.Ascending))
            ' Fallback: copies the payment condition of the DOSSIER default model
            ' (soc_echeanceParDefaut) into a new default model for this client. It is committed so
            ' that the Reload below returns it.
            If oModelesReglement.Count = 0 Then
                Dim m_dossier As DOSSIER = oUow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
                If Not IsNothing(m_dossier) Then
                    If m_dossier.soc_echeanceParDefaut <> 0 Then
                        Dim oCondModele As CONDITION_MODELE = oUow.FindObject(Of CONDITION_MODELE)(New DevExpress.Data.Filtering.BinaryOperator("cmd_code", m_dossier.soc_echeanceParDefaut))
                        If Not IsNothing(oCondModele) Then
                            Dim oCondModeleRegl As CONDITION_MODELE_REGLEMENT = oUow.FindObject(Of CONDITION_MODELE_REGLEMENT)(New DevExpress.Data.Filtering.BinaryOperator("cmd_code", oCondModele.cmd_code))
                            If Not IsNothing(oCondModeleRegl) Then
                                Dim oCFNew As New CLIENT_MODELE_REGLEMENT(oUow)
                                With oCFNew
                                    .cli_code = Me.doe_tiers
                                    .ccr_pardefaut = True
                                    .mre_code = oCondModeleRegl.mre_code
                                    .cte_code = oCondModeleRegl.cte_code
                                    .ccr_nbJour = oCondModeleRegl.cre_nbJour
                                    .ccr_leJour = oCondModeleRegl.cre_leJour
                                    .ccr_repartition = oCondModeleRegl.cre_repartition
                                    .ccr_solde = oCondModeleRegl.cre_solde
                                    .cmd_code = oCondModeleRegl.cmd_code.cmd_code
                                End With
                                oUow.CommitChanges()
                            End If
                        End If
                    End If
                End If
            End If
            oModelesReglement.Reload()

            Dim odossier As DOSSIER = oUow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If oModelesReglement.Count > 0 Then
                For Each oC In oModelesReglement
                    oEcheance = New DOCECHEANCIER(oUow)
                    If Not IsNothing(Me.doe_tiers) Then
                        oEcheance.doe_tiers = Me.doe_tiers.cli_code
                    End If

                    ' A model without a condition code takes the DOSSIER default code instead.
                    If oC.cmd_code = 0 Or IsNothing(oC.cmd_code) Then
                        If Not IsNothing(odossier) Then
                            oEcheance.cmd_code = odossier.soc_echeanceParDefaut
                        End If
                    Else
                        oEcheance.cmd_code = oC.cmd_code
                    End If

                    oEcheance.doe_code = Me
                    oEcheance.doe_piece = Me.doe_piece
                    oEcheance.doe_date = Me.doe_date
                    oEcheance.dot_code = Me.dot_code
                    ' The row's doe_montantTTC is filled from the header's doe_montantHT.
                    oEcheance.doe_montantTTC = Me.doe_montantHT
                    oEcheance.mre_code = oC.mre_code
                    oEcheance.deh_solde = oC.ccr_solde
                    oEcheance.deh_NbJour = oC.ccr_nbJour
                    oEcheance.deh_leJour = oC.ccr_leJour
                    oEcheance.deh_repartition = oC.ccr_repartition
                    'calc montant 
                    If oEcheance.deh_solde Then
                        oEcheance.deh_montantEcheance = Me.doe_montantHT - TotalMontantEcheance
                    Else
                        oEcheance.deh_montantEcheance = System.Math.Round((Me.doe_montantHT * oEcheance.deh_repartition) / 100, 2)
                        TotalMontantEcheance += oEcheance.deh_montantEcheance
                    End If
                    If Not IsNothing(oC.cte_code) Then
                        oEcheance.deh_type = oC.cte_code.cte_code
                    End If

                    ' The due date comes from FonctionsDate.CalculEcheance, using the document
                    ' date, the schedule type and the model's day settings.
                    oEcheance.deh_dateEcheance = FonctionsDate.CalculEcheance(oUow, Me.doe_date, oEcheance.deh_type, oEcheance.deh_NbJour, oEcheance.deh_leJour)
                    oEcheance.Save()
                    ' Each row is committed on its own. A failing commit is logged and the loop
                    ' moves on to the next model.
                    Try
                        oUow.CommitChanges()
                    Catch ex As Exception
                        LogMsg(ex)
                    End Try
                Next
            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps existing schedule rows that belong to the current client and only refreshes their
    ''' dates and amounts. It rebuilds them as creerEcheancier does when any row's doe_tiers differs
    ''' from the client's cli_code, or when there are none. Unlike creerEcheancier, the rebuild
    ''' copies cmd_code from the model without the DOSSIER fallback.
    ''' </summary>
    Public Sub calculEcheance(uow As UnitOfWork)

        'cas ou les echeance  SONT DEJa BASE SUR LE DOC 
        Dim oBino As New DevExpress.Data.Filtering.BinaryOperator("doe_code!Key", Me.doe_code)

        Dim TotalMontantEcheance As Decimal = 0.0
        Dim oEcheance As DOCECHEANCIER = Nothing
        Dim oC As CLIENT_MODELE_REGLEMENT
        Dim ReinitEcheancier As Boolean = False
        Try
            'supprimer tous les echeanciers si 
            Dim oEcheancier As XPCollection(Of DOCECHEANCIER) = New XPCollection(Of DOCECHEANCIER)(uow, oBino, New SortProperty() {})
            oEcheancier.DeleteObjectOnRemove = True
            If oEcheancier.Count > 0 Then
                For Each dhe As DOCECHEANCIER In oEcheancier
                    If Not IsNothing(Me.doe_tiers) Then
                        ' One mismatching row is enough to discard the whole schedule.
                        If dhe.doe_tiers <> Me.doe_tiers.cli_code Then
                            ReinitEcheancier = True
                            Exit For
                        End If
                    End If
                Next
            End If
            If ReinitEcheancier = True Then
                uow.Delete(oEcheancier)
                uow.PurgeDeletedObjects()
                uow.CommitChanges()
            End If

            ' With no rows the schedule is built from the payment models; otherwise the existing
            ' rows are updated in place.
            If oEcheancier.Count = 0 Then
                Dim oModelesReglement As XPCollection(Of CLIENT_MODELE_REGLEMENT) = New XPCollection(Of CLIENT_MODELE_REGLEMENT)(uow)
                oModelesReglement.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(New BinaryOperator("cli_code!Key", Me.doe_tiers),
                                                                             New BinaryOperator("ccr_pardefaut", True))
                oModelesReglement.Sorting.Add(New SortProperty("ccr_solde", DevExpress.Xpo.DB.SortingDirection.Ascending))
                If oModelesReglement.Count = 0 Then
                    Dim m_dossier As DOSSIER = uow.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
                    If Not IsNothing(m_dossier) Then
                        If m_dossier.soc_echeanceParDefaut <> 0 Then
                            Dim oCondModele As CONDITION_MODELE = uow.FindObject(Of CONDITION_MODELE)(New DevExpress.Data.Filtering.BinaryOperator("cmd_code", m_dossier.soc_echeanceParDefaut))
                            If Not IsNothing(oCondModele) Then
                                Dim oCondModeleRegl As CONDITION_MODELE_REGLEMENT = uow.FindObject(Of CONDITION_MODELE_REGLEMENT)(New DevExpress.Data.Filtering.BinaryOperator("cmd_code", oCondModele.cmd_code))
                                If Not IsNothing(oCondModeleRegl) Then
                                    Dim oCFNew As New CLIENT_MODELE_REGLEMENT(uow)
                                    With oCFNew
                                        .cli_code = Me.doe_tiers
                                        .ccr_pardefaut = True
                                        .mre_code = oCondModeleRegl.mre_code
                                        .cte_code = oCondModeleRegl.cte_code
                                        .ccr_nbJour = oCondModeleRegl.cre_nbJour
                                        .ccr_leJour = oCondModeleRegl.cre_leJour
                                        .ccr_repartition = oCondModeleRegl.cre_repartition
                                        .ccr_solde = oCondModeleRegl.cre_solde
                                        .cmd_code = oCondModeleRegl.cmd_code.cmd_code
                                    End With
                                    uow.CommitChanges()
                                End If
                            End If
                        End If
                    End If
                End If
                oModelesReglement.Reload()
                If oModelesReglement.Count > 0 Then
                    For Each oC In oModelesReglement
                        oEcheance = New DOCECHEANCIER(uow)
                        If Not IsNothing(Me.doe_tiers) Then
                            oEcheance.doe_tiers = Me.doe_tiers.cli_code
                        End If

                        oEcheance.doe_code = Me
                        oEcheance.doe_piece = Me.doe_piece
                        oEcheance.doe_date = Me.doe_date
                        oEcheance.dot_code = Me.dot_code
                        oEcheance.doe_montantTTC = Me.doe_montantHT
                        oEcheance.cmd_code = oC.cmd_code
                        oEcheance.mre_code = oC.mre_code
                        oEcheance.deh_solde = oC.ccr_solde
                        oEcheance.deh_NbJour = oC.ccr_nbJour
                        oEcheance.deh_leJour = oC.ccr_leJour
                        oEcheance.deh_repartition = oC.ccr_repartition
                        'calc montant 
                        If oEcheance.deh_solde Then
                            oEcheance.deh_montantEcheance = Me.doe_montantHT - TotalMontantEcheance
                        Else
                            oEcheance.deh_montantEcheance = System.Math.Round((Me.doe_montantHT * oEcheance.deh_repartition) / 100, 2)
                            TotalMontantEcheance += oEcheance.deh_montantEcheance
                        End If
                        If Not IsNothing(oC.cte_code) Then
                            oEcheance.deh_type = oC.cte_code.cte_code
                        End If

                        oEcheance.deh_dateEcheance = FonctionsDate.CalculEcheance(uow, Me.doe_date, oEcheance.deh_type, oEcheance.deh_NbJour, oEcheance.deh_leJour)
                        oEcheance.Save()
                        Try
                            uow.CommitChanges()
                        Catch ex As Exception
                            LogMsg(ex)
                        End Try
                    Next
                End If
            Else
                'MAJ 
                For Each oEcheance In oEcheancier
                    ' Update pass: each row follows the header's date and amount and gets a
                    ' recomputed due date. All rows are committed before re-sorting.
                    oEcheance.doe_date = Me.doe_date
                    oEcheance.doe_montantTTC = Me.doe_montantHT
                    oEcheance.deh_dateEcheance = FonctionsDate.CalculEcheance(uow, Me.doe_date, oEcheance.deh_type, oEcheance.deh_NbJour, oEcheance.deh_leJour)
                    oEcheance.Save()
                Next
                uow.CommitChanges()
                ' Sorting by due date makes the last row the balance row: it gets repartition 0
                ' and the remainder, while earlier rows keep their percentage. Example: HT 100
                ' with rows at 33% and 33% gives 33, 33 and a final 34.
                oEcheancier.Sorting.Add(New SortProperty("deh_dateEcheance", DevExpress.Xpo.DB.SortingDirection.Ascending))
                Dim cpt As Integer = 0
                For Each oEcheance In oEcheancier
                    cpt += 1
                    If cpt = oEcheancier.Count Then
                        oEcheance.deh_solde = True
                        oEcheance.deh_repartition = 0
                        oEcheance.deh_montantEcheance = Me.doe_montantHT - TotalMontantEcheance
                    Else
                        oEcheance.deh_solde = False
                        oEcheance.deh_montantEcheance = System.Math.Round((Me.doe_montantHT * oEcheance.deh_repartition) / 100, 2)
                        TotalMontantEcheance += oEcheance.deh_montantEcheance
                    End If
                    oEcheance.Save()
                    uow.CommitChanges()
                Next
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks that the schedule row amounts add up exactly to doe_montantHT. With no rows it
    ''' creates them through creerEcheancier and returns True without checking. A zero row amount on
    ''' a positive total stops the sum early, and the check then fails. Example: HT 100 with rows 30
    ''' and 70 passes; 30 and 69.99 shows a message box and returns False.
    ''' </summary>
    Public Function verifEcheance(uow As UnitOfWork) As Boolean
        Try
            Dim controleOK As Boolean = True
            Dim totEch As Decimal = 0
            Dim msgC As String = ""
            ' Reload refreshes the association from the data store, so rows committed by
            ' creerEcheancier or calculEcheance are seen.
            DOCECHEANCIERs.Reload()
            If DOCECHEANCIERs.Count <= 0 Then
                'Recup l'echeance 
                Me.creerEcheancier(uow)
            Else
                For Each oE In DOCECHEANCIERs
                    If oE.deh_montantEcheance = 0 And Me.doe_montantHT > 0 Then
                        controleOK = False
                        msgC = "-> Incohérence entre le montant échéance et le montant TTC." + vbCrLf
                        Exit For
                    End If
                    totEch += oE.deh_montantEcheance
                Next
                If totEch = Me.doe_montantHT Then
                    Return True
                End If

                controleOK = False
                msgC = "-> Incohérence entre le montant échéance et le montant TTC." + vbCrLf
            End If

            If Not controleOK Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur sur l'échéancier : " + vbCrLf + msgC, "Vérification Echéancier", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Text hashed into a block: the piece, a dash, the type, a spaced dash, the date as dd/MM/yyy,
    ''' a dash, then the client code. Example: piece F7, type 3 and client C1 give F7-3 - followed
    ''' by the date, a dash and C1.
    ''' </summary>
    Public Function GetDataBlockChain() As String
        Return Me.doe_piece + "-" + CStr(Me.dot_code) + " - " + doe_date.ToString("dd/MM/yyy") + "-" + Me.doe_tiers.cli_code
    End Function

    ''' <summary>
    ''' Appends a BLOCKCHAIN_HISTO row whose hash chains to the previous block. The newest row with
    ''' bkc_code &gt; 0 supplies the previous hash, restricted to this document's site when it has
    ''' one; an empty hash is used when there is no such row. The timestamp is truncated to the
    ''' minute. typeBlock feeds only the stored message, not the hash. Needs doe_tiers to be set;
    ''' errors are logged and return False.
    ''' </summary>
    Public Function AddBlock(ByVal uow1 As UnitOfWork, ByVal typeBlock As String) As Boolean
        Try
            ' TopReturnedObjects 1 with descending bkc_code fetches only the newest block.
            Using oHistoBC As New XPCollection(Of BLOCKCHAIN_HISTO)(uow1, New BinaryOperator("bkc_code", 0, BinaryOperatorType.Greater), New SortProperty() {})
                oHistoBC.TopReturnedObjects = 1
                oHistoBC.Sorting.Add(New SortProperty("bkc_code", SortingDirection.Descending))
                ' The site filter is added before the collection is first read, which is when XPO
                ' loads it, so the filter still applies.
                If Not IsNothing(doe_site) Then
                    oHistoBC.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(oHistoBC.Criteria, New BinaryOperator("sit_code", Me.doe_site.sit_code))
                End If
                Dim msg As String = GetDataBlockChain()
                Dim blockChain As Block
                Dim nextNumBloc As Integer
                Dim timeNow As New DateTime(Date.Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, Date.Now.Minute, 0)

                If oHistoBC.Count = 0 Then
                    'generer le premier hash 
                    Debug.Print("Block Entete:" + timeNow.ToString + "::" + msg)
                    Dim hash As String = String.Empty
                    blockChain = New LumisCore.Block(timeNow, hash, msg)
                    hash = blockChain.Hash
                    ' Block numbers come from BLOCKCHAIN_HISTO.GetNextNumBloc in both branches,
                    ' independently of the row that supplied the hash.
                    nextNumBloc = BLOCKCHAIN_HISTO.GetNextNumBloc(uow1)
                Else
                    Dim hash As String = oHistoBC(0).bkc_hash
                    blockChain = New LumisCore.Block(timeNow, hash, msg)
                    nextNumBloc = BLOCKCHAIN_HISTO.GetNextNumBloc(uow1)
                End If

                Dim oBKHisto As New BLOCKCHAIN_HISTO(uow1)
                oBKHisto.bkc_code = nextNumBloc
                oBKHisto.bkc_datecreation = timeNow
                oBKHisto.bkc_usercreation = ModMain.GlobCodeUtilisateur
                oBKHisto.bkc_hash = blockChain.Hash
                oBKHisto.bkc_message = typeBlock + " PIECE " + Me.doe_piece + " (Type " + CStr(Me.dot_code) + ")"
                oBKHisto.doe_date = Me.doe_date
                oBKHisto.doe_piece = Me.doe_piece
                oBKHisto.dot_code = Me.dot_code
                oBKHisto.doe_tiers = Me.doe_tiers.cli_code
                If Not IsNothing(doe_site) Then
                    oBKHisto.sit_code = Me.doe_site.sit_code
                End If

                uow1.CommitChanges()
            End Using
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Records each line flagged dol_imprimer that is missing from snapshot oHisto as a
    ''' ZTMP_HISTO_COMPARE row marked as an added line. Lines already in the snapshot are skipped,
    ''' so this method records additions only. Rows are saved into the unit of work but not
    ''' committed, so the caller has to commit.
    ''' </summary>
    Public Sub genererComparatifEnCours(uow As UnitOfWork, oHisto As HISTO_COMMANDE_ENTETE)
        Dim ozhisto As ZTMP_HISTO_COMPARE

        For Each oL In DOCLIGNEs
            If oL.dol_imprimer Then
                ' Matches on the same line object and snapshot header, as historiser writes them.
                Dim oldoHisto As HISTO_COMMANDE_LIGNE = uow.FindObject(Of HISTO_COMMANDE_LIGNE)(DevExpress.Data.Filtering.CriteriaOperator.And(
                                     New BinaryOperator("dol_code", oL),
                                     New BinaryOperator("hie_code", oHisto)
                                     ))
                If IsNothing(oldoHisto) Then
                    ozhisto = New ZTMP_HISTO_COMPARE(uow)

                    With ozhisto
                        .hie_code = oHisto
                        .doe_code = Me
                        .sit_code = Me.doe_site
                        .cli_code = Me.doe_tiers
                        .doe_adulte = Me.doe_adulte
                        .doe_commentaire = Me.doe_commentaire
                        .doe_commentaireInterne = Me.doe_commentaireInterne
                        .doe_date = Me.doe_date
                        .doe_dateModif = Me.doe_dateModif
                        .doe_enfant = Me.doe_enfant
                        .doe_datelivraison = Me.doe_datelivraison
                        .doe_heurelivraison = Me.doe_heurelivraison
                        .doe_nbrePersonne = Me.doe_nbrePersonne
                        .doe_piece = Me.doe_piece
                        .doe_user = Me.doe_user
                        .dol_code = oL
                        .art_code = oL.art_code
                        .dol_designation = oL.dol_designation
                        .dol_montantHT = oL.dol_montantHT
                        .dol_quantite = oL.dol_quantite
                        .dol_quantiteArticle = oL.dol_quantiteArticle
                        .dol_poids = oL.dol_qtepoids
                        .dol_ordre = oL.dol_ordre
                        .dol_niveaucomposant = oL.dol_niveaucomposant
                        .dol_codeligne_compose = oL.dol_codeligne_compose
                        .ztmp_statut = "Ligne ajoutée"
                        ozhisto.Save()
                    End With
                End If
            End If
        Next
    End Sub


End Class
End Namespace
