' Persistent XPO classes for a site, its mail settings and its numbering settings per document
' type, each mapped to a table that the session loads and saves. SITE is the parent: SITE_MAIL and
' SITE_NUMAUTO each hold a SITE reference whose association name matches a collection on SITE, so
' XPO keeps both ends in step. SITE also has two maintenance calls that work through a UnitOfWork
' the caller supplies. One queues deletion of the site's UTILISATEUR_SITE rows; the other creates
' any missing SITE_NUMAUTO row for every DOCTYPE and commits each one as it goes. Scalar setters
' go through SetPropertyValue, so an object is marked modified only when a value actually changes.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ZenvaLin.Ralnono.Core
Namespace ORDER
''' <summary>
''' A site row keyed by an integer the database generates. It holds contact details, an optional
''' owning CLIENT and read-only lists of the rows that point back at it.
''' </summary>
Public Class SITE
    Inherits XPBaseObject
    ''' <summary>
    ''' XPO needs a constructor that takes the session; the object belongs to that session and is
    ''' loaded and saved through it.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fsit_code As Integer
    Private fsit_libelle As String
    Private fsit_principal As Boolean
    Private fsit_raisonsociale As String
    Private fsit_adresse As String
    Private fsit_cpville As String
    Private fsit_tel As String
    Private fsit_fax As String
    Private fsit_siteinternet As String
    Private fsit_mail As String
    Private fsit_CheminImage As String
    Private fsit_idWeb As Int64
    Private fsit_couleur As Integer
    Private _cli_code As CLIENT

    <Key(True)>
    Public Property sit_code As Integer
        Get
            Return fsit_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("sit_code", fsit_code, value)
        End Set
    End Property

    Public Property sit_libelle As String
        Get
            Return fsit_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_libelle", fsit_libelle, value)
        End Set
    End Property

    Public Property sit_principal As Boolean
        Get
            Return fsit_principal
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sit_principal", fsit_principal, value)
        End Set
    End Property

    Public Property sit_raisonsociale As String
        Get
            Return fsit_raisonsociale
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_raisonsociale", fsit_raisonsociale, value)
        End Set
    End Property

    Public Property sit_adresse As String
        Get
            Return fsit_adresse
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_adresse", fsit_adresse, value)
        End Set
    End Property

    Public Property sit_cpville As String
        Get
            Return fsit_cpville
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_cpville", fsit_cpville, value)
        End Set
    End Property

    Public Property sit_tel As String
        Get
            Return fsit_tel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_tel", fsit_tel, value)
        End Set
    End Property

    Public Property sit_fax As String
        Get
            Return fsit_fax
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_fax", fsit_fax, value)
        End Set
    End Property

    Public Property sit_siteinternet As String
        Get
            Return fsit_siteinternet
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_siteinternet", fsit_siteinternet, value)
        End Set
    End Property

    Public Property sit_mail As String
        Get
            Return fsit_mail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_mail", fsit_mail, value)
        End Set
    End Property

    Public Property sit_CheminImage As String
        Get
            Return fsit_CheminImage
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sit_CheminImage", fsit_CheminImage, value)
        End Set
    End Property

    Public Property sit_idWeb As Int64
        Get
            Return fsit_idWeb
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue("sit_idWeb", fsit_idWeb, value)
        End Set
    End Property

    Public Property sit_couleur As Integer
        Get
            Return fsit_couleur
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("sit_couleur", fsit_couleur, value)
        End Set
    End Property

    ''' <summary>
    ''' This setter is written by hand. It returns early when the same CLIENT instance is passed
    ''' again. Otherwise it raises the change notification with the old and new values before
    ''' storing the new one, which is the order SetPropertyValue would follow. Persistent fixes the
    ''' column name as cli_code, and the SITECLIENT association name must match the collection on
    ''' the CLIENT end.
    ''' </summary>
    <Persistent("cli_code"), Association("SITECLIENT")>
    Public Property cli_code As CLIENT
        Get
            Return _cli_code
        End Get
        Set(ByVal value As CLIENT)
            If _cli_code Is value Then Return
            OnChanged("cli_code", cli_code, value)
            _cli_code = value
        End Set
    End Property

    ''' <summary>
    ''' Each collection loads on first access from the rows whose reference uses the same
    ''' association name. The string passed to GetCollection must equal the property name, or XPO
    ''' cannot resolve the member.
    ''' </summary>
    <Association("DOCENTETEReferencesSITE", GetType(DOCENTETE))>
    Public ReadOnly Property DOCENTETEs As XPCollection(Of DOCENTETE)
        Get
            Return GetCollection(Of DOCENTETE)("DOCENTETEs")
        End Get
    End Property

    ''' <summary>
    ''' This second DOCENTETE list has its own association name, so documents linked through a
    ''' different reference stay separate from those in DOCENTETEs.
    ''' </summary>
    <Association("DOCENTETESITE_demandeur", GetType(DOCENTETE))>
    Public ReadOnly Property DOCENTETE_Demandeurs() As XPCollection(Of DOCENTETE)
        Get
            Return GetCollection(Of DOCENTETE)("DOCENTETE_Demandeurs")
        End Get
    End Property

    <Association("UTILISATEUR_SITESITE", GetType(UTILISATEUR_SITE))>
    Public ReadOnly Property UTILISATEUR_SITEs As XPCollection(Of UTILISATEUR_SITE)
        Get
            Return GetCollection(Of UTILISATEUR_SITE)("UTILISATEUR_SITEs")
        End Get
    End Property
    ''' <summary>
    ''' Paired with SITE_NUMAUTO.sit_code; the rows that genererDocType creates end up here.
    ''' </summary>
    <Association("SITE_NUMAUTOReferencesSITE", GetType(SITE_NUMAUTO))>
    Public ReadOnly Property SITE_NUMAUTOs As XPCollection(Of SITE_NUMAUTO)
        Get
            Return GetCollection(Of SITE_NUMAUTO)("SITE_NUMAUTOs")
        End Get
    End Property
    ''' <summary>
    ''' Paired with SITE_MAIL.sit_code through the shared association name.
    ''' </summary>
    <Association("SITE_MAILReferencesSITE", GetType(SITE_MAIL))>
    Public ReadOnly Property SITE_MAILs() As XPCollection(Of SITE_MAIL)
        Get
            Return GetCollection(Of SITE_MAIL)("SITE_MAILs")
        End Get
    End Property

    <Association("HISTO_COMMANDE_LIGNESITE", GetType(HISTO_COMMANDE_LIGNE))>
    Public ReadOnly Property HISTO_COMMANDE_LIGNEs() As XPCollection(Of HISTO_COMMANDE_LIGNE)
        Get
            Return GetCollection(Of HISTO_COMMANDE_LIGNE)("HISTO_COMMANDE_LIGNEs")
        End Get
    End Property

    <Association("ZTMP_HISTO_COMPARESITE", GetType(ZTMP_HISTO_COMPARE))>
    Public ReadOnly Property ZTMP_HISTO_COMPAREs() As XPCollection(Of ZTMP_HISTO_COMPARE)
        Get
            Return GetCollection(Of ZTMP_HISTO_COMPARE)("ZTMP_HISTO_COMPAREs")
        End Get
    End Property

    <Association("ZTMP_CALCULMARGEReferencesSITE", GetType(ZTMP_CALCULMARGE))>
    Public ReadOnly Property ZTMP_CALCULMARGEs() As XPCollection(Of ZTMP_CALCULMARGE)
        Get
            Return GetCollection(Of ZTMP_CALCULMARGE)("ZTMP_CALCULMARGEs")
        End Get
    End Property
    ''' <summary>
    ''' Builds a collection of every UTILISATEUR_SITE whose sit_code column equals this site's key,
    ''' then hands the whole collection to the unit of work for deletion. Nothing is committed here:
    ''' the rows leave the database only when the caller commits uow. An exception from the delete
    ''' call is logged and swallowed, so the method returns normally either way.
    ''' </summary>
    Public Sub supprimerUserSite(ByVal uow As UnitOfWork)
        Dim userSites As XPCollection(Of UTILISATEUR_SITE) = New XPCollection(Of UTILISATEUR_SITE)(uow, New DevExpress.Data.Filtering.BinaryOperator("sit_code", sit_code))
        Try
            uow.Delete(userSites)
        Catch ex As Exception

            Call Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Ensures this site has a SITE_NUMAUTO row for each DOCTYPE. For each document type it looks
    ''' up a row that matches this site and that type's dot_code. When none exists, it creates one
    ''' with only the two references set and the prefix, date format and character count left empty
    ''' (Nothing and 0). Example: with three document types, one of which already has a row, two
    ''' rows are created and CommitChanges runs twice. Each commit also saves anything else pending
    ''' in uow. A failed commit is logged and the loop moves on to the next type.
    ''' </summary>
    Public Sub genererDocType(ByVal uow As UnitOfWork)


        ' The collection has no criteria, so every DOCTYPE row is visited. Using disposes the
        ' collection once the loop ends.
        Using doctypes As XPCollection(Of DOCTYPE) = New XPCollection(Of DOCTYPE)(uow)
            For Each typeDoc As DOCTYPE In doctypes
                ' The site is matched by object and the document type by its dot_code value.
                ' FindObject returns Nothing when no row matches.
                Dim GetNum As SITE_NUMAUTO = uow.FindObject(Of SITE_NUMAUTO)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("sit_code", Me), New DevExpress.Data.Filtering.BinaryOperator("dot_code", typeDoc.dot_code)))
                If GetNum Is Nothing Then
                    GetNum = New SITE_NUMAUTO(uow)
                    GetNum.sit_code = Me
                    GetNum.dot_code = typeDoc
                    Try
                        ' Committing inside the loop writes each new row before the next document
                        ' type is looked up.
                        uow.CommitChanges()
                    Catch ex As Exception
                        Call Messaging.LogMsg(ex)
                    End Try
                End If
            Next typeDoc


        End Using
    End Sub
End Class

''' <summary>
''' One set of mail settings belonging to a site, stored as one row with a database-generated key.
''' The class only holds values and has no logic of its own.
''' </summary>
Public Class SITE_MAIL
    Inherits XPBaseObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fsitm_code As Integer
    Private fsit_code As SITE
    Private fsitm_mail As String
    Private fsitm_hote As String
    Private fsitm_port As Integer
    Private fsitm_smptUser As String
    Private fsitm_smptMdp As String
    Private fsitm_authentification As Boolean
    Private fsitm_envoiSecurise As Boolean
    Private fsitm_sansOptSecurite As Boolean
    Private fsitm_MailDestinataire As String
    Private fsitm_signature As String
    Private fsitm_MailAvecSignature As Boolean
    Private fsitm_clientId As String
    Private fsitm_cleSecret As String
    Private fsitm_optOauth2 As Boolean
    Private fsitm_imgSignature As String

    <Key(True)>
    Public Property sitm_code As Integer
        Get
            Return fsitm_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("sitm_code", fsitm_code, value)
        End Set
    End Property

    ''' <summary>
    ''' Shares its association name with SITE.SITE_MAILs, so setting this reference places the
    ''' record in that site's list.
    ''' </summary>
    <Association("SITE_MAILReferencesSITE")>
    Public Property sit_code As SITE
        Get
            Return fsit_code
        End Get
        Set(ByVal value As SITE)
            SetPropertyValue("sit_code", fsit_code, value)
        End Set
    End Property

    Public Property sitm_mail As String
        Get
            Return fsitm_mail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_mail", fsitm_mail, value)
        End Set
    End Property

    Public Property sitm_hote As String
        Get
            Return fsitm_hote
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_hote", fsitm_hote, value)
        End Set
    End Property

    Public Property sitm_port As Integer
        Get
            Return fsitm_port
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("sitm_port", fsitm_port, value)
        End Set
    End Property

    Public Property sitm_smptUser As String
        Get
            Return fsitm_smptUser
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_smptUser", fsitm_smptUser, value)
        End Set
    End Property

    Public Property sitm_smptMdp As String
        Get
            Return fsitm_smptMdp
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_smptMdp", fsitm_smptMdp, value)
        End Set
    End Property

    Public Property sitm_authentification As Boolean
        Get
            Return fsitm_authentification
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sitm_authentification", fsitm_authentification, value)
        End Set
    End Property

    Public Property sitm_envoiSecurise As Boolean
        Get
            Return fsitm_envoiSecurise
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sitm_envoiSecurise", fsitm_envoiSecurise, value)
        End Set
    End Property

    Public Property sitm_sansOptSecurite As Boolean
        Get
            Return fsitm_sansOptSecurite
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sitm_sansOptSecurite", fsitm_sansOptSecurite, value)
        End Set
    End Property

    Public Property sitm_MailDestinataire As String
        Get
            Return fsitm_MailDestinataire
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_MailDestinataire", fsitm_MailDestinataire, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(SizeAttribute.Unlimited) maps the column to an unbounded text type. String properties
    ''' without a Size attribute keep XPO's default column length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property sitm_signature As String
        Get
            Return fsitm_signature
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_signature", fsitm_signature, value)
        End Set
    End Property

    Public Property sitm_MailAvecSignature As Boolean
        Get
            Return fsitm_MailAvecSignature
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sitm_MailAvecSignature", fsitm_MailAvecSignature, value)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property sitm_clientId As String
        Get
            Return fsitm_clientId
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_clientId", fsitm_clientId, value)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    Public Property sitm_cleSecret As String
        Get
            Return fsitm_cleSecret
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_cleSecret", fsitm_cleSecret, value)
        End Set
    End Property
    Public Property sitm_optOauth2 As Boolean
        Get
            Return fsitm_optOauth2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sitm_optOauth2", fsitm_optOauth2, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property sitm_imgSignature As String
        Get
            Return fsitm_imgSignature
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitm_imgSignature", fsitm_imgSignature, value)
        End Set
    End Property

End Class

''' <summary>
''' Numbering settings for one document type on one site: a prefix, a date format and a character
''' count, keyed by a database-generated integer. SITE.genererDocType creates one of these per
''' DOCTYPE and fills in only sit_code and dot_code.
''' </summary>
Public Class SITE_NUMAUTO
    Inherits XPBaseObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fsitnum_code As Integer
    Private fsit_code As SITE
    Private fdot_code As DOCTYPE
    Private fsitnum_prefixe As String
    Private fsitnum_formatDate As String
    Private fsitnum_NbreCaract As Integer

    <Key(True)>
    Public Property sitnum_code As Integer
        Get
            Return fsitnum_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("sitnum_code", fsitnum_code, value)
        End Set
    End Property

    ''' <summary>
    ''' Paired with SITE.SITE_NUMAUTOs. genererDocType adds a row only when its lookup on this field
    ''' and dot_code finds none.
    ''' </summary>
    <Association("SITE_NUMAUTOReferencesSITE")>
    Public Property sit_code As SITE
        Get
            Return fsit_code
        End Get
        Set(ByVal value As SITE)
            SetPropertyValue("sit_code", fsit_code, value)
        End Set
    End Property

    ''' <summary>
    ''' This association name must match a collection on DOCTYPE for XPO to pair the two ends.
    ''' </summary>
    <Association("SITE_NUMAUTOReferencesDOCTYPE")>
    Public Property dot_code As DOCTYPE
        Get
            Return fdot_code
        End Get
        Set(ByVal value As DOCTYPE)
            SetPropertyValue("dot_code", fdot_code, value)
        End Set
    End Property

    Public Property sitnum_prefixe As String
        Get
            Return fsitnum_prefixe
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitnum_prefixe", fsitnum_prefixe, value)
        End Set
    End Property

    Public Property sitnum_formatDate As String
        Get
            Return fsitnum_formatDate
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitnum_formatDate", fsitnum_formatDate, value)
        End Set
    End Property

    Public Property sitnum_NbreCaract As Integer
        Get
            Return fsitnum_NbreCaract
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("sitnum_NbreCaract", fsitnum_NbreCaract, value)
        End Set
    End Property

End Class
End Namespace
