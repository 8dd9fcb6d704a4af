' Stores one line of a document (a DOCENTETE header) as an XPO object, and holds the routines that
' price the line, choose its tax rate and account, and expand composite articles into child lines.
' Component lines point to their parent through dol_codeligne_compose and record their depth in
' dol_niveaucomposant. GenereCompose builds that tree recursively, GetLigneCompose walks it, and
' SetPrixModifComposant and SupprimeLigneEtComposant price or delete a whole tree through it.
' MajLibArticleEtPrix sets price and amount and MajTvaetHT splits out the tax; since MajTvaetHT
' reads dol_tauxtva, the rate from getCompteTVA must be set first. Most routines commit the
' UnitOfWork they receive, and every Try block except the one in dupliquer logs the exception and
' swallows it.
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core.Messaging

Namespace ORDER
Public Class DOCLIGNE
    Inherits DevExpress.Xpo.XPBaseObject
    Private fdol_code As Integer
    <Key(True)>
    Public Property dol_code() As Integer
        Get
            Return fdol_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dol_code", fdol_code, value)
        End Set
    End Property
    Private fdoe_code As DOCENTETE
    ''' <summary>
    ''' Owning header. doe_type and doe_piece below are separate copies of header values, which
    ''' GenereCompose and dupliquer fill in from the parent line or the header.
    ''' </summary>
    <Association("DOCLIGNEReferencesDOCENTETE")>
    Public Property doe_code() As DOCENTETE
        Get
            Return fdoe_code
        End Get
        Set(ByVal value As DOCENTETE)
            SetPropertyValue("doe_code", fdoe_code, value)
        End Set
    End Property


    Private fdoe_type As Integer
    ''' <summary>
    ''' Document type. GenereCompose signs component quantities from it: 10 gives +1, and 20 or any
    ''' other value gives -1.
    ''' </summary>
    Public Property doe_type() As Integer
        Get
            Return fdoe_type
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("doe_type", fdoe_type, value)
        End Set
    End Property
    Private fdoe_piece As String
    <Size(30)>
    Public Property doe_piece() As String
        Get
            Return fdoe_piece
        End Get
        Set(ByVal value As String)
            SetPropertyValue("doe_piece", fdoe_piece, value)
        End Set
    End Property


    Private fart_code As ARTICLE
    <Size(30)>
    <Association("DOCLIGNEReferencesARTICLE")>
    Public Property art_code() As ARTICLE
        Get
            Return fart_code
        End Get
        Set(ByVal value As ARTICLE)
            SetPropertyValue("art_code", fart_code, value)
        End Set
    End Property


    Private fdol_quantite As Decimal
    ''' <summary>
    ''' Unit count. For a POIDS component created by GenereCompose this is forced to 1 and the real
    ''' amount goes into dol_qtepoids.
    ''' </summary>
    Public Property dol_quantite() As Decimal
        Get
            Return fdol_quantite
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_quantite", fdol_quantite, value)
        End Set
    End Property

    Private fdol_qtepoids As Decimal
    ''' <summary>
    ''' Weight quantity. The pricing routines use it in place of dol_quantite when the article or
    ''' its unit has type "POIDS".
    ''' </summary>
    Public Property dol_qtepoids() As Decimal
        Get
            Return fdol_qtepoids
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_qtepoids", fdol_qtepoids, value)
        End Set
    End Property

    Private fdol_quantitesigne As Decimal
    ''' <summary>
    ''' Signed copy of dol_quantite (multSigne × quantity). GenereCompose writes it only when the
    ''' dossier's soc_affichageQteComposantDispo is set.
    ''' </summary>
    Public Property dol_quantitesigne() As Decimal
        Get
            Return fdol_quantitesigne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_quantitesigne", fdol_quantitesigne, value)
        End Set
    End Property

    Private fdol_poidssigne As Decimal
    ''' <summary>
    ''' Signed copy of dol_qtepoids for POIDS components, under the same
    ''' soc_affichageQteComposantDispo condition.
    ''' </summary>
    Public Property dol_poidssigne() As Decimal
        Get
            Return fdol_poidssigne
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_poidssigne", fdol_poidssigne, value)
        End Set
    End Property


    Private fdol_designation As String
    <Size(100)>
    Public Property dol_designation() As String
        Get
            Return fdol_designation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dol_designation", fdol_designation, value)
        End Set
    End Property

    ''' <summary>
    ''' Production step of a component line, copied from ARTICLE_COMPOSANT.artc_etape;
    ''' dol_etapeOrdre takes that step's arte_ordre.
    ''' </summary>
    Private fdol_etapeComposant As ARTICLE_ETAPE
    <Association("DOCLIGNEReferencesARTICLE_ETAPE")>
    Public Property dol_etapeComposant() As ARTICLE_ETAPE
        Get
            Return fdol_etapeComposant
        End Get
        Set(ByVal value As ARTICLE_ETAPE)
            SetPropertyValue("dol_etapeComposant", fdol_etapeComposant, value)
        End Set
    End Property

    Private fatd_code As ATTRIBUT_GROUPE_DETAIL
    <Association("DOCLIGNEReferencesATTRIBUT_GROUPE_DETAIL")>
    Public Property atd_code() As ATTRIBUT_GROUPE_DETAIL
        Get
            Return fatd_code
        End Get
        Set(ByVal value As ATTRIBUT_GROUPE_DETAIL)
            SetPropertyValue("atd_code", fatd_code, value)
        End Set
    End Property

    Private fdol_etapeOrdre As Integer
    Public Property dol_etapeOrdre() As Integer
        Get
            Return fdol_etapeOrdre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dol_etapeOrdre", fdol_etapeOrdre, value)
        End Set
    End Property


    Private fdol_commentaire As String
    <Size(30)>
    Public Property dol_commentaire() As String
        Get
            Return fdol_commentaire
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dol_commentaire", fdol_commentaire, value)
        End Set
    End Property

    Private fdol_codebarre As String
    ''' <summary>
    ''' Limited to 13 characters in storage.
    ''' </summary>
    <Size(13)>
    Public Property dol_codebarre() As String
        Get
            Return fdol_codebarre
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dol_codebarre", fdol_codebarre, value)
        End Set
    End Property

    Private fdol_prixHT As Decimal
    ''' <summary>
    ''' Unit price. MajLibArticleEtPrix copies it from art_prixVente, and GenereCompose sets it to 0
    ''' on component lines.
    ''' </summary>
    Public Property dol_prixHT() As Decimal
        Get
            Return fdol_prixHT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_prixHT", fdol_prixHT, value)
        End Set
    End Property

    Private fdol_montantHT As Decimal
    ''' <summary>
    ''' Line amount. In ParMontantLigne mode MajTvaetHT treats it as tax-inclusive and derives
    ''' dol_montantReelHT and dol_montantTVA from it.
    ''' </summary>
    Public Property dol_montantHT() As Decimal
        Get
            Return fdol_montantHT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_montantHT", fdol_montantHT, value)
        End Set
    End Property
    Private fdol_montantReelHT As Decimal
    ''' <summary>
    ''' Amount with tax removed; dol_montantTVA is dol_montantHT minus this value in both modes of
    ''' MajTvaetHT.
    ''' </summary>
    Public Property dol_montantReelHT() As Decimal
        Get
            Return fdol_montantReelHT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_montantReelHT", fdol_montantReelHT, value)
        End Set
    End Property

    Private fdol_montantTVA As Decimal
    Public Property dol_montantTVA() As Decimal
        Get
            Return fdol_montantTVA
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_montantTVA", fdol_montantTVA, value)
        End Set
    End Property


    Private ftva_code As TVA
    <Association("DOCLIGNEReferencesTVA")>
    Public Property tva_code() As TVA
        Get
            Return ftva_code
        End Get
        Set(ByVal value As TVA)
            SetPropertyValue("tva_code", ftva_code, value)
        End Set
    End Property

    Private fdol_tauxtva As Decimal
    ''' <summary>
    ''' Percentage rate. MajTvaetHT divides by (100 + rate)/100, so 20 means dividing by 1.20.
    ''' </summary>
    Public Property dol_tauxtva() As Decimal
        Get
            Return fdol_tauxtva
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_tauxtva", fdol_tauxtva, value)
        End Set
    End Property

    Private fdol_ordre As Integer
    Public Property dol_ordre() As Integer
        Get
            Return fdol_ordre
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dol_ordre", fdol_ordre, value)
        End Set
    End Property


    Private fdol_ordreComposant As Integer
    ''' <summary>
    ''' Position among sibling components, copied from ARTICLE_COMPOSANT.OrdreComposant.
    ''' </summary>
    Public Property dol_ordreComposant() As Integer
        Get
            Return fdol_ordreComposant
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dol_ordreComposant", fdol_ordreComposant, value)
        End Set
    End Property
    Private fdol_quantiteArticle As Decimal

    Public Property dol_quantiteArticle() As Decimal
        Get
            Return fdol_quantiteArticle
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_quantiteArticle", fdol_quantiteArticle, value)
        End Set
    End Property
    Private fdol_niveaucomposant As Integer

    ''' <summary>
    ''' Depth in the component tree: 0 for a top line, parent + 1 for each component. GenereCompose
    ''' refuses to expand beyond 10.
    ''' </summary>
    Public Property dol_niveaucomposant() As Integer
        Get
            Return fdol_niveaucomposant
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dol_niveaucomposant", fdol_niveaucomposant, value)
        End Set
    End Property
    Private fdol_codeligne_compose As Integer

    ''' <summary>
    ''' dol_code of the parent composite line. Values above 0 mark a component, and dupliquer remaps
    ''' this value when copying into another header.
    ''' </summary>
    Public Property dol_codeligne_compose() As Integer
        Get
            Return fdol_codeligne_compose
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dol_codeligne_compose", fdol_codeligne_compose, value)
        End Set
    End Property
    Private fdol_imprimer As Boolean
    ''' <summary>
    ''' Print flag for component lines, copied from art_composantImprimerCde.
    ''' </summary>
    Public Property dol_imprimer() As Boolean
        Get
            Return fdol_imprimer
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("dol_imprimer", fdol_imprimer, value)
        End Set
    End Property
    Private fdol_totalParArt As Decimal

    ''' <summary>
    ''' Quantity divided by the article's art_coeffBarquettage, set by MajBarquettage.
    ''' </summary>
    Public Property dol_totalParArt() As Decimal
        Get
            Return fdol_totalParArt
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_totalParArt", fdol_totalParArt, value)
        End Set
    End Property


    Private fdol_totalParUnite As Decimal
    ''' <summary>
    ''' dol_totalParArt divided by the unit's aru_coeffBarquettage, set by MajBarquettage.
    ''' </summary>
    Public Property dol_totalParUnite() As Decimal
        Get
            Return fdol_totalParUnite
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_totalParUnite", fdol_totalParUnite, value)
        End Set
    End Property


    Private fdol_compteArticle As String
    ''' <summary>
    ''' Accounting account picked by getCompteTVA from the matching CATEGORIE_COMPTABLE_VISU;
    ''' emptied when no category matches.
    ''' </summary>
    Public Property dol_compteArticle() As String
        Get
            Return fdol_compteArticle
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dol_compteArticle", fdol_compteArticle, value)
        End Set
    End Property


    Private fdol_prixReelHT As Decimal
    ''' <summary>
    ''' Unit price with tax removed, computed by MajTvaetHT.
    ''' </summary>
    Public Property dol_prixReelHT() As Decimal
        Get
            Return fdol_prixReelHT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_prixReelHT", fdol_prixReelHT, value)
        End Set
    End Property

    Private fdol_idLigneWeb As Long
    Public Property dol_idLigneWeb() As Long
        Get
            Return fdol_idLigneWeb
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("dol_idLigneWeb", fdol_idLigneWeb, value)
        End Set
    End Property

    Private fdol_estPrepa As Boolean
    Public Property dol_estPrepa As Boolean
        Get
            Return fdol_estPrepa
        End Get
        Set(value As Boolean)
            SetPropertyValue("dol_estPrepa", fdol_estPrepa, value)
        End Set
    End Property

    Private fdol_commentairePrepa As String
    ''' <summary>
    ''' Size(-1) maps to an unlimited-length text column.
    ''' </summary>
    <Size(-1)>
    Public Property dol_commentairePrepa() As String
        Get
            Return fdol_commentairePrepa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dol_commentairePrepa", fdol_commentairePrepa, value)
        End Set
    End Property
    Private fdol_equivalentPoidsUnitaire As Decimal
    ''' <summary>
    ''' Stored in a Decimal field but exposed as Long. The getter rounds with Convert.ToInt64, to
    ''' the nearest value with halves going to even (2.5 gives 2, 3.5 gives 4). The setter widens
    ''' the Long, so only a loaded value can carry a fraction.
    ''' </summary>
    Public Property dol_equivalentPoidsUnitaire() As Long
        Get
            Return Convert.ToInt64(fdol_equivalentPoidsUnitaire)
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("dol_equivalentPoidsUnitaire", fdol_equivalentPoidsUnitaire, value)
        End Set
    End Property

    Private fdol_pcb As String
    Public Property dol_pcb() As String
        Get
            Return fdol_pcb
        End Get
        Set(ByVal value As String)
            SetPropertyValue("dol_pcb", fdol_pcb, value)
        End Set
    End Property
    Private fdol_totalColis As Decimal
    Public Property dol_totalColis() As Decimal
        Get
            Return fdol_totalColis
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_totalColis", fdol_totalColis, value)
        End Set
    End Property

    Private fdol_parCbPortion As Decimal
    Public Property dol_parCbPortion() As Decimal
        Get
            Return fdol_parCbPortion
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_parCbPortion", fdol_parCbPortion, value)
        End Set
    End Property

    Private fdol_qtePortion As Decimal
    Public Property dol_qtePortion() As Decimal
        Get
            Return fdol_qtePortion
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("dol_qtePortion", fdol_qtePortion, value)
        End Set
    End Property

    Private fdol_numEdition As Integer
    ''' <summary>
    ''' Edition number; GetNextNumEdition hands out the current maximum across all lines plus one.
    ''' </summary>
    Public Property dol_numEdition As Integer
        Get
            Return fdol_numEdition
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dol_numEdition", fdol_numEdition, value)
        End Set
    End Property
    Private fcar_designation As DOCLIGNE_CARAC
    <Size(50)>
    <Association("DOCLIGNEReferencesDOCLIGNE_CARAC")>
    Public Property car_designation() As DOCLIGNE_CARAC
        Get
            Return fcar_designation
        End Get
        Set(ByVal value As DOCLIGNE_CARAC)
            SetPropertyValue("car_designation", fcar_designation, value)
        End Set
    End Property

    <Association("COMMANDE_OFAB_ASSOCIATIONReferencesDOCLIGNE", GetType(COMMANDE_OFAB_ASSOCIATION))>
    Public ReadOnly Property COMMANDE_OFAB_ASSOCIATIONs As XPCollection(Of COMMANDE_OFAB_ASSOCIATION)
        Get
            Return GetCollection(Of COMMANDE_OFAB_ASSOCIATION)("COMMANDE_OFAB_ASSOCIATIONs")
        End Get
    End Property
    <Association("HISTO_COMMANDE_LIGNEDOCLIGNE", GetType(HISTO_COMMANDE_LIGNE))> Public ReadOnly Property HISTO_COMMANDE_LIGNEs() As XPCollection(Of HISTO_COMMANDE_LIGNE)
        Get
            ' History rows referencing this line. OnDeleting detaches them instead of deleting
            ' them.
            Return GetCollection(Of HISTO_COMMANDE_LIGNE)("HISTO_COMMANDE_LIGNEs")
        End Get
    End Property
    <Association("ZTMP_HISTO_COMPAREDOCLIGNE", GetType(ZTMP_HISTO_COMPARE))> Public ReadOnly Property ZTMP_HISTO_COMPAREs() As XPCollection(Of ZTMP_HISTO_COMPARE)
        Get
            Return GetCollection(Of ZTMP_HISTO_COMPARE)("ZTMP_HISTO_COMPAREs")
        End Get
    End Property

    'propriété non persistante
    Private f_numEdition As String
    'Ce champsnon persistant sert pour le tri par colonne de DG
    <NonPersistent()>
    Public Property tagEdition As String
        Get
            ' Goes through SetPropertyValue, so change notification still fires even though the
            ' value is never saved.
            Return f_numEdition
        End Get
        Set(value As String)
            SetPropertyValue("tagEdition", f_numEdition, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.

    End Sub
    ''' <summary>
    ''' Before the line is deleted, every history row and ZTMP_HISTO_COMPARE row pointing at it has
    ''' its dol_code reference cleared, so those rows survive the deletion.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        ' The rows are copied to a list first because clearing the reference removes each row from
        ' the association collection, and changing a collection while enumerating it would fail.
        Dim lstHistoCmdLigne As New ArrayList
        For Each oHistoLigne As HISTO_COMMANDE_LIGNE In HISTO_COMMANDE_LIGNEs
            lstHistoCmdLigne.Add(oHistoLigne)
        Next
        For Each oHistoLigne As HISTO_COMMANDE_LIGNE In lstHistoCmdLigne
            oHistoLigne.dol_code = Nothing
        Next

        Dim lstZTMP_HISTO_COMPARE As New ArrayList
        For Each oObj As ZTMP_HISTO_COMPARE In ZTMP_HISTO_COMPAREs
            lstZTMP_HISTO_COMPARE.Add(oObj)
        Next
        For Each oObj As ZTMP_HISTO_COMPARE In lstZTMP_HISTO_COMPARE
            oObj.dol_code = Nothing
        Next
    End Sub
    ''' <summary>
    ''' Copies every persistent member but the key into a new line attached to oDocEntete, taking doe_piece from
    ''' that header. It commits twice; an error is logged and thrown again, and earlier commits stay.
    ''' </summary>
    Public Sub dupliquer(uow As UnitOfWork, oDocEntete As DOCENTETE)
        Try


            ' Metadata is read from the passed unit of work, and the copy is created there rather
            ' than in this line's own session.
            Dim oClassInfo As XPClassInfo = uow.GetClassInfo(GetType(DOCLIGNE))

            Dim mynewobj As New DOCLIGNE(uow)
            For Each prop As DevExpress.Xpo.Metadata.XPMemberInfo In oClassInfo.PersistentProperties
                If prop.IsKey Then Continue For
                If prop.Name = "doe_piece" Then
                    mynewobj.SetMemberValue(prop.Name, oDocEntete.doe_piece)
                Else
                    ' This also copies doe_code and dol_codeligne_compose from the source line;
                    ' doe_code is replaced just below, and dol_codeligne_compose is remapped after
                    ' the commit.
                    mynewobj.SetMemberValue(prop.Name, Me.GetMemberValue(prop.Name))
                End If


            Next
            ' Set after the loop because the loop has just copied the source line's header into
            ' the copy.
            mynewobj.doe_code = oDocEntete
            mynewobj.Save()
            oDocEntete.DOCLIGNEs.Add(mynewobj)
            ' The commit gives the copy its dol_code before the component link is remapped.
            uow.CommitChanges()
            'Mise à jour du code de la ligne composée si il y a
            If mynewobj.dol_codeligne_compose > 0 Then
                ' The copied dol_codeligne_compose still names the source line's parent; here that
                ' parent is loaded to learn its article.
                Dim oLigneOrigine As DOCLIGNE = uow.FindObject(Of DOCLIGNE)(New DevExpress.Data.Filtering.BinaryOperator("dol_code", mynewobj.dol_codeligne_compose))
                If Not IsNothing(oLigneOrigine) Then
                    ' Looks for a line in the new header with the same article as the old parent;
                    ' only the first match is used if several lines share it. A match exists only
                    ' if the parent line was duplicated before this one, so callers must copy
                    ' parents first.
                    Dim oLigneFind As DOCLIGNE = uow.FindObject(Of DOCLIGNE)(New GroupOperator(New BinaryOperator("art_code!Key", oLigneOrigine.art_code),
                                                                                      New BinaryOperator("doe_code!Key", oDocEntete)))
                    If Not IsNothing(oLigneFind) Then
                        mynewobj.dol_codeligne_compose = oLigneFind.dol_code
                        uow.CommitChanges()
                    End If
                End If
            End If
        Catch ex As Exception
            LogMsg(ex)
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Computes packaging totals from the article and unit coefficients. A coefficient of 0 or less
    ''' skips the matching division, which avoids dividing by zero.
    ''' </summary>
    Public Sub MajBarquettage(uow As UnitOfWork)
        Try
            If Not IsNothing(Me) Then
                If Not IsNothing(art_code) Then
                    If art_code.art_coeffBarquettage > 0 Then
                        ' Example: quantity 24 with art_coeffBarquettage 6 gives 4.
                        dol_totalParArt = dol_quantite / art_code.art_coeffBarquettage
                        If Not IsNothing(art_code.art_unite) Then
                            If art_code.art_unite.aru_coeffBarquettage > 0 Then
                                ' Continuing the example: 4 with aru_coeffBarquettage 2 gives 2.
                                ' The commit runs only on this path, so when the unit is missing
                                ' or its coefficient is not positive, dol_totalParArt changes
                                ' without being committed here.
                                dol_totalParUnite = dol_totalParArt / art_code.art_unite.aru_coeffBarquettage
                                uow.CommitChanges()
                            End If
                        End If


                    End If

                End If
            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Refreshes the price and label from the article and recomputes dol_montantHT without
    ''' committing. A line with no article is left unchanged.
    ''' </summary>
    Public Sub MajLibArticleEtPrix(m_gestionPoidsCalculMontant As Boolean)
        Try
            If Not IsNothing(art_code) Then
                dol_prixHT = art_code.art_prixVente
                dol_designation = art_code.art_libelle
                ' Only "POIDS" articles can be priced by weight, and only when
                ' m_gestionPoidsCalculMontant is true; all other cases multiply by dol_quantite.
                If art_code.art_type <> "POIDS" Then
                    dol_montantHT = dol_prixHT * dol_quantite
                Else
                    If m_gestionPoidsCalculMontant Then
                        ' Example: price 8.00 and weight 1.5 give 12.00; with the flag off and
                        ' quantity 2, the amount would be 16.00.
                        dol_montantHT = dol_prixHT * dol_qtepoids

                    Else
                        dol_montantHT = dol_prixHT * dol_quantite
                    End If
                End If

            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Splits the line into amount without tax, unit price without tax, and tax, using dol_tauxtva.
    ''' Nothing is committed here.
    ''' </summary>
    Public Sub MajTvaetHT(uow As UnitOfWork, odos As DOSSIER)
        Try
            With Me
                ' ParMontantLigne starts from the tax-inclusive line amount; every other mode
                ' starts from the unit price.
                Select Case odos.soc_modeCalculHt
                    Case ModeCalculHt.ParMontantLigne
                        dol_montantHT = Math.Round(dol_montantHT, 2)
                        ' Example: amount 12.00 at rate 20 gives 1200/120 = 10.00 without tax and
                        ' 2.00 of tax. Both figures are rounded to 2 decimals, so the tax absorbs
                        ' any rounding difference.
                        dol_montantReelHT = Math.Round(dol_montantHT * 100 / (100 + dol_tauxtva), 2)
                        dol_montantTVA = dol_montantHT - dol_montantReelHT
                        If Not IsNothing(art_code) Then
                            If Not IsNothing(art_code.art_unite) Then
                                ' This branch tests the unit's art_type, not the article's. For
                                ' "POIDS", the price per unit is divided by weight, so with 10.00
                                ' and 2.5 kg it is 4.00.
                                If art_code.art_unite.art_type = "POIDS" Then
                                    ' A zero quantity or weight leaves dol_prixReelHT at its
                                    ' previous value, which avoids dividing by zero. When there is
                                    ' no article, the price is not touched at all.
                                    If dol_qtepoids <> 0 Then
                                        dol_prixReelHT = Math.Round(dol_montantReelHT / dol_qtepoids, 2)
                                    End If
                                Else
                                    If dol_quantite <> 0 Then
                                        dol_prixReelHT = Math.Round(dol_montantReelHT / dol_quantite, 2)
                                    End If
                                End If

                            Else
                                If dol_quantite <> 0 Then
                                    dol_prixReelHT = Math.Round(dol_montantReelHT / dol_quantite, 2)
                                End If
                            End If

                        End If

                    Case Else

                        ' Example: price 6.00 at rate 20 gives 5.00. It is then multiplied by 3
                        ' units to give 15.00.
                        dol_prixReelHT = Math.Round(dol_prixHT * 100 / (100 + dol_tauxtva), 2)
                        If Not IsNothing(art_code) Then
                            If Not IsNothing(art_code.art_unite) Then
                                ' As in the other branch, the unit's art_type decides whether the
                                ' weight or the unit count multiplies the price.
                                If art_code.art_unite.art_type = "POIDS" Then
                                    dol_montantReelHT = Math.Round(dol_prixReelHT * dol_qtepoids, 2)
                                Else
                                    dol_montantReelHT = Math.Round(dol_prixReelHT * dol_quantite, 2)
                                End If


                            Else
                                dol_montantReelHT = Math.Round(dol_prixReelHT * dol_quantite, 2)
                            End If
                        Else
                            dol_montantReelHT = Math.Round(dol_prixReelHT * dol_quantite, 2)
                        End If
                        ' dol_montantHT must already be current, for instance from
                        ' MajLibArticleEtPrix. With 18.00 and 15.00, the tax is 3.00.
                        dol_montantTVA = dol_montantHT - dol_montantReelHT

                End Select

            End With
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub



    ''' <summary>
    ''' Builds an unsaved copy in the same session with every persistent value except the key,
    ''' including doe_code. It becomes a real line only when the caller saves and commits it.
    ''' </summary>
    Public Function clone() As DOCLIGNE
        'Gets the ClassInfo object
        Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = Nothing
        ClassInfo = Me.Session.GetClassInfo(GetType(DOCLIGNE))
        'Creates a new instance of the DOCLIGNE class
        Dim mynewobj As New DOCLIGNE(Me.Session)
        'Copies the object properties' values into the mynewobj object. 
        'Note that collection member values are not copied, because they 
        'are not accessible via the member.SetValue(obj, value) statement.
        For Each member As DevExpress.Xpo.Metadata.XPMemberInfo In ClassInfo.PersistentProperties
            If member.IsKey Then Continue For
            mynewobj.SetMemberValue(member.Name, Me.GetMemberValue(member.Name))
        Next
        Return mynewobj
    End Function
    ''' <summary>
    ''' True only when the article allows choice at sale (art_venteChoix) and its
    ''' art_typeNomenclature is ComposantModifiePV. art_code must be set, since it is read without a
    ''' check.
    ''' </summary>
    Public Function IsNomenclatureModifiePV(uow1 As UnitOfWork) As Boolean
        If art_code.art_venteChoix Then
            Select Case art_code.art_typeNomenclature
                Case articleTypeNomenclature.ComposantModifiePV
                    Return True
            End Select
        End If
        Return False
    End Function

    ''' <summary>
    ''' Picks the tax code, rate and account for the line. It looks for a CATEGORIE_COMPTABLE_VISU
    ''' matching the header tiers' accounting category, first by article, then by sub-family, then
    ''' by family. The first match that has a tax code is used; otherwise the three fields are
    ''' cleared. Each outcome commits.
    ''' </summary>
    Public Sub getCompteTVA(uow As UnitOfWork)
        Try
            ' The TVA whose tva_taux is 10 replaces the category rate for an external-service
            ' header; see below.
            Dim oTvaPrestaExt As TVA = uow.FindObject(Of TVA)(New BinaryOperator("tva_taux", 10))
            Dim oCategorieComptable As CATEGORIE_COMPTABLE_VISU

            Dim bResultat As Boolean = True
            Dim oBinObjCompta As BinaryOperator = Nothing
            Dim oBinObjTypeArt As BinaryOperator = Nothing
            Dim oBinObjCodeArt As BinaryOperator = Nothing
            Dim oBinObjCodeSousFam As BinaryOperator = Nothing
            Dim oBinObjCodeFam As BinaryOperator = Nothing
            ' The rate marked tva_Alcool is never replaced by the external-service rate. If no TVA
            ' is marked, the one with tva_taux 20 is marked and committed, so later calls find it
            ' directly.
            Dim oTvaAlcool As TVA = uow.FindObject(Of TVA)(New BinaryOperator("tva_Alcool", True))
            If IsNothing(oTvaAlcool) Then
                oTvaAlcool = uow.FindObject(Of TVA)(New BinaryOperator("tva_taux", 20))
                If Not IsNothing(oTvaAlcool) Then
                    oTvaAlcool.tva_Alcool = True
                    uow.CommitChanges()
                End If
            End If
            If Not IsNothing(doe_code) Then
                If Not IsNothing(doe_code.doe_tiers) Then
                    ' All three lookups share this filter on the tiers' cco_code, and the whole
                    ' search needs a header, a tiers and an article.
                    oBinObjCompta = New BinaryOperator("cco_code!Key", doe_code.doe_tiers.cco_code)
                    If Not IsNothing(art_code) Then
                        oBinObjTypeArt = New BinaryOperator("ccv_type", "ARTICLE")
                        ' Article-level match: ccv_type "ARTICLE" with ccv_codeStr compared to the
                        ' article object.
                        oBinObjCodeArt = New BinaryOperator("ccv_codeStr", art_code)
                        oCategorieComptable = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(BinaryOperator.And(oBinObjTypeArt, oBinObjCodeArt, oBinObjCompta))
                        If Not IsNothing(oCategorieComptable) Then
                            If Not IsNothing(oCategorieComptable.tva_code) Then
                                ' When the category rate equals the alcohol rate, the category TVA
                                ' is kept even for an external-service header.
                                If oCategorieComptable.tva_code.tva_taux <> oTvaAlcool.tva_taux Then
                                    If Not IsNothing(art_code.sfm_code) Then
                                        ' The rate-10 TVA is used only when the header is flagged
                                        ' doe_prestaExterieur and the article's sub-family does
                                        ' not set sfm_exclurePrestaExt. An article without a
                                        ' sub-family always keeps the category rate.
                                        If doe_code.doe_prestaExterieur And Not art_code.sfm_code.sfm_exclurePrestaExt Then
                                            tva_code = oTvaPrestaExt
                                            dol_tauxtva = oTvaPrestaExt.tva_taux
                                        Else
                                            tva_code = oCategorieComptable.tva_code
                                            dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                        End If
                                    Else
                                        tva_code = oCategorieComptable.tva_code
                                        dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                    End If
                                Else
                                    tva_code = oCategorieComptable.tva_code
                                    dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                End If


                                ' Returning here keeps the broader sub-family and family lookups
                                ' from overwriting a more specific match.
                                dol_compteArticle = oCategorieComptable.ccv_compte
                                uow.CommitChanges()
                                Return
                            End If
                        End If

                        ' Sub-family match: ccv_type "SOUS-FAMILLE" with ccv_codeNum equal to the
                        ' sub-family code. It is reached when there is no article category or that
                        ' category has no tax code.
                        If Not IsNothing(art_code.sfm_code) Then
                            oBinObjTypeArt = New BinaryOperator("ccv_type", "SOUS-FAMILLE")
                            oBinObjCodeSousFam = New BinaryOperator("ccv_codeNum", art_code.sfm_code.sfm_code)
                            oCategorieComptable = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(BinaryOperator.And(oBinObjTypeArt, oBinObjCodeSousFam, oBinObjCompta))
                            If Not IsNothing(oCategorieComptable) Then
                                If Not IsNothing(oCategorieComptable.tva_code) Then
                                    If oCategorieComptable.tva_code.tva_taux <> oTvaAlcool.tva_taux Then
                                        If doe_code.doe_prestaExterieur And Not art_code.sfm_code.sfm_exclurePrestaExt Then
                                            tva_code = oTvaPrestaExt
                                            dol_tauxtva = oTvaPrestaExt.tva_taux

                                        Else
                                            tva_code = oCategorieComptable.tva_code
                                            dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                        End If
                                    Else
                                        tva_code = oCategorieComptable.tva_code
                                        dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                    End If
                                    dol_compteArticle = oCategorieComptable.ccv_compte
                                    uow.CommitChanges()
                                    Return
                                End If
                            End If
                        End If

                        ' Family match: ccv_type "FAMILLE" with ccv_codeNum equal to the family
                        ' code, with the same external-service rule as the article level.
                        If Not IsNothing(art_code.fam_code) Then
                            oBinObjTypeArt = New BinaryOperator("ccv_type", "FAMILLE")
                            oBinObjCodeFam = New BinaryOperator("ccv_codeNum", art_code.fam_code.fam_code)
                            oCategorieComptable = uow.FindObject(Of CATEGORIE_COMPTABLE_VISU)(BinaryOperator.And(oBinObjTypeArt, oBinObjCodeFam, oBinObjCompta))
                            If Not IsNothing(oCategorieComptable) Then
                                If Not IsNothing(oCategorieComptable.tva_code) Then
                                    If oCategorieComptable.tva_code.tva_taux <> oTvaAlcool.tva_taux Then
                                        If Not IsNothing(art_code.sfm_code) Then
                                            If doe_code.doe_prestaExterieur And Not art_code.sfm_code.sfm_exclurePrestaExt Then
                                                tva_code = oTvaPrestaExt
                                                dol_tauxtva = oTvaPrestaExt.tva_taux
                                            Else
                                                tva_code = oCategorieComptable.tva_code
                                                dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                            End If
                                        Else
                                            tva_code = oCategorieComptable.tva_code
                                            dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                        End If

                                    Else
                                        tva_code = oCategorieComptable.tva_code
                                        dol_tauxtva = oCategorieComptable.tva_code.tva_taux
                                    End If
                                    dol_compteArticle = oCategorieComptable.ccv_compte
                                    uow.CommitChanges()
                                    Return
                                End If
                            End If

                        End If

                    End If
                End If
            End If
            ' Reached when nothing matched or a required link is missing. The rate 0 then feeds
            ' MajTvaetHT as a line without tax.
            tva_code = Nothing
            dol_tauxtva = 0
            dol_compteArticle = ""
            uow.CommitChanges()




        Catch ex As Exception
            LogMsg(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Collects the dol_code of objLigneParent and of every line beneath it, depth first, with each
    ''' line added after its children. For a parent 5 with child 7, which itself has a child 9, the
    ''' list becomes 9, 7, 5.
    ''' </summary>
    Public Shared Function GetLigneCompose(uow1 As UnitOfWork, ByRef objLigneParent As DOCLIGNE,
         ByRef ArrayCodeLigne As ArrayList) As Boolean
        Try
            ' Children are found only through dol_codeligne_compose, so the parent needs a
            ' committed dol_code for any to match.
            Using oColLigneCompose As New XPCollection(Of DOCLIGNE)(uow1, New BinaryOperator("dol_codeligne_compose", objLigneParent.dol_code))
                For Each oLigne As DOCLIGNE In oColLigneCompose
                    GetLigneCompose(uow1, oLigne, ArrayCodeLigne)
                Next
            End Using
            ' The parent is added last, after all its descendants.
            ArrayCodeLigne.Add(objLigneParent.dol_code)
        Catch ex As Exception
            LogMsg(ex)
        End Try


    End Function
    ''' <summary>
    ''' Returns the price of a composite whose components may change at sale: the sum over its
    ''' component tree of rounded quantity (or weight) × current selling price. Other lines return
    ''' their own dol_prixHT, and any error returns -1.
    ''' </summary>
    Public Shared Function SetPrixModifComposant(ByRef objLigneParent As DOCLIGNE) As Decimal
        Try

            ' A fresh UnitOfWork is opened on the default data layer, so only committed component
            ' lines are seen.
            Using uow As New UnitOfWork

                If Not objLigneParent.IsNomenclatureModifiePV(uow) Then Return objLigneParent.dol_prixHT
                Dim ArrayCodeLigne As New ArrayList
                ' The list also contains the parent itself. The parent contributes nothing,
                ' because its own article is a modifiable nomenclature.
                GetLigneCompose(uow, objLigneParent, ArrayCodeLigne)
                Dim prixHT As Decimal
                Dim dolMontantHT As Decimal
                prixHT = 0
                For index = 0 To ArrayCodeLigne.Count - 1
                    Dim oLigne As DOCLIGNE = uow.FindObject(Of DOCLIGNE)(New BinaryOperator("dol_code", ArrayCodeLigne(index)))
                    If Not IsNothing(oLigne) Then
                        dolMontantHT = 0
                        If Not IsNothing(oLigne.art_code) Then
                            If Not String.IsNullOrEmpty(oLigne.art_code.art_type) Then
                                ' Nested modifiable composites add 0 themselves, although their
                                ' own components in the list are still counted.
                                If Not oLigne.IsNomenclatureModifiePV(uow) Then
                                    Select Case oLigne.art_code.art_type
                                        Case "POIDS"
                                            ' Example: components 2 × 3.50 = 7.00 and a POIDS part
                                            ' 0.75 kg × 12.00 = 9.00 give a price of 16.00. Lines
                                            ' without an article or with an empty art_type add
                                            ' nothing.
                                            dolMontantHT = Math.Round(oLigne.dol_qtepoids * oLigne.art_code.art_prixVente, 2)
                                        Case Else
                                            dolMontantHT = Math.Round(oLigne.dol_quantite * oLigne.art_code.art_prixVente, 2)
                                    End Select
                                    prixHT = prixHT + dolMontantHT
                                Else
                                    dolMontantHT = 0
                                End If
                            End If
                        End If


                    End If
                    If dolMontantHT <> 0 Then
                        Debug.Print(oLigne.art_code.art_libelle & oLigne.dol_quantite & " - " & oLigne.dol_qtepoids & " - " & oLigne.art_code.art_prixVente & " ->" & dolMontantHT)
                    End If
                Next
                Return prixHT
            End Using

        Catch ex As Exception
            LogMsg(ex)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Deletes the line and its entire component tree inside uow1, then commits. It returns False
    ''' if anything throws, after logging.
    ''' </summary>
    Public Shared Function SupprimeLigneEtComposant(uow1 As UnitOfWork, ByRef objLigneParent As DOCLIGNE) As Boolean
        Try

            Dim ArrayCodeLigne As New ArrayList
            GetLigneCompose(uow1, objLigneParent, ArrayCodeLigne)
            ' One InOperator over all the collected codes loads the whole tree into a single
            ' collection for deletion.
            Dim oCol As New XPCollection(Of DOCLIGNE)(uow1, New InOperator("dol_code", ArrayCodeLigne))
            uow1.Delete(oCol)
            ' Deleted objects are purged before the commit.
            uow1.PurgeDeletedObjects()
            uow1.CommitChanges()
            oCol.Dispose()
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Recursively creates or updates the component lines of a "COMPOSE" line from the article's
    ''' ARTICLE_COMPOSANT rows, committing after each component and then descending into it. It
    ''' returns False past depth 10 or on error, and True otherwise, including for non-composite
    ''' lines.
    ''' </summary>
    Public Shared Function GenereCompose(uow1 As UnitOfWork, oDossier As DOSSIER, objLigneParent As DOCLIGNE, ForceRecalcul As Boolean) As Boolean
        Try
            'précréation des composés si nécessaire
            If objLigneParent.dol_niveaucomposant > 10 Then Return False
            If Not IsNothing(objLigneParent.art_code) Then
                If objLigneParent.art_code.art_type = "COMPOSE" Then
                    Debug.Print("COMPOSE niveau:" & objLigneParent.dol_niveaucomposant & " ->" & objLigneParent.doe_piece & " : " & objLigneParent.art_code.art_code & " " & objLigneParent.art_code.art_libelle)
                    Dim multSigne As Integer
                    ' The sign applied to component quantities when soc_affichageQteComposantDispo
                    ' is set.
                    Select Case objLigneParent.doe_type
                        Case 20
                            multSigne = -1
                        Case 10
                            multSigne = 1
                        Case Else
                            multSigne = -1
                    End Select
                    ' The filter compares art_code to the parent's article, so only that article's
                    ' composition is read.
                    Using oLstCompose As New XPCollection(Of ARTICLE_COMPOSANT)(uow1, New BinaryOperator("art_code", objLigneParent.art_code))
                        ' Sorting by OrdreComposant and then artc_code makes the creation order,
                        ' and so the dol_code order of new lines, repeatable.
                        oLstCompose.Sorting.Add(New SortProperty("OrdreComposant", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        oLstCompose.Sorting.Add(New SortProperty("artc_code", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        For Each oArticCompose As ARTICLE_COMPOSANT In oLstCompose
                            ' Components whose article cannot be found are skipped entirely.
                            Dim oArticle As ARTICLE = uow1.FindObject(Of ARTICLE)(New BinaryOperator("art_code!Key", oArticCompose.art_composant))
                            If Not IsNothing(oArticle) Then
                                ' A component line is identified by parent code plus article,
                                ' which makes a rerun update existing lines instead of duplicating
                                ' them.
                                Dim oLigneCompo As DOCLIGNE = uow1.FindObject(Of DOCLIGNE)(New GroupOperator(New BinaryOperator("dol_codeligne_compose", objLigneParent.dol_code),
                                                                                             New BinaryOperator("art_code", oArticle)))

                                If IsNothing(oLigneCompo) Then
                                    oLigneCompo = New DOCLIGNE(uow1)
                                    oLigneCompo.doe_code = objLigneParent.doe_code
                                    oLigneCompo.doe_type = objLigneParent.doe_type
                                    oLigneCompo.dol_codeligne_compose = objLigneParent.dol_code
                                    oLigneCompo.doe_piece = objLigneParent.doe_piece
                                    oLigneCompo.art_code = oArticle
                                    oLigneCompo.dol_ordreComposant = oArticCompose.OrdreComposant
                                    Select Case oArticle.art_type
                                        Case "POIDS"
                                            ' A zero composition quantity leaves dol_quantite at
                                            ' its default of 0.
                                            If oArticCompose.art_composantQte <> 0 Then oLigneCompo.dol_quantite = 1
                                            ' Example: parent quantity 4 and art_composantQte 0.25
                                            ' give weight 1.00 with quantity 1; under doe_type 20,
                                            ' dol_poidssigne is -1.00.
                                            oLigneCompo.dol_qtepoids = oArticCompose.art_composantQte * objLigneParent.dol_quantite
                                            If oDossier.soc_affichageQteComposantDispo Then
                                                oLigneCompo.dol_poidssigne = multSigne * oLigneCompo.dol_qtepoids
                                            End If
                                        Case Else
                                            oLigneCompo.dol_quantite = oArticCompose.art_composantQte * objLigneParent.dol_quantite
                                            If oDossier.soc_affichageQteComposantDispo Then
                                                oLigneCompo.dol_quantitesigne = multSigne * oLigneCompo.dol_quantite
                                            End If
                                    End Select
                                Else
                                    ' Existing lines keep their quantities when the parent article
                                    ' allows choice at sale, unless ForceRecalcul is true, so
                                    ' quantities edited at sale are preserved.
                                    If Not objLigneParent.art_code.art_venteChoix Or ForceRecalcul Then
                                        oLigneCompo.dol_quantite = oArticCompose.art_composantQte * objLigneParent.dol_quantite
                                        If oDossier.soc_affichageQteComposantDispo Then
                                            oLigneCompo.dol_quantitesigne = multSigne * oLigneCompo.dol_quantite
                                        End If
                                        Select Case oArticle.art_type
                                            Case "POIDS"
                                                If oArticCompose.art_composantQte <> 0 Then oLigneCompo.dol_quantite = 1
                                                oLigneCompo.dol_qtepoids = oArticCompose.art_composantQte * objLigneParent.dol_quantite
                                                If oDossier.soc_affichageQteComposantDispo Then
                                                    oLigneCompo.dol_poidssigne = multSigne * oLigneCompo.dol_qtepoids
                                                End If

                                            Case Else
                                                oLigneCompo.dol_quantite = oArticCompose.art_composantQte * objLigneParent.dol_quantite
                                                ' Non-weight components have any previous weight
                                                ' reset to 0.
                                                oLigneCompo.dol_qtepoids = 0
                                                If oDossier.soc_affichageQteComposantDispo Then
                                                    oLigneCompo.dol_quantitesigne = multSigne * oLigneCompo.dol_quantite
                                                End If


                                        End Select
                                    End If

                                End If
                                ' Depth, label, order, print flag and step are refreshed for both
                                ' new and existing lines.
                                oLigneCompo.dol_niveaucomposant = objLigneParent.dol_niveaucomposant + 1
                                oLigneCompo.dol_designation = oArticle.art_libelle
                                oLigneCompo.dol_ordreComposant = oArticCompose.OrdreComposant
                                oLigneCompo.dol_imprimer = oArticCompose.art_composantImprimerCde
                                If Not IsNothing(oArticCompose.artc_etape) Then
                                    oLigneCompo.dol_etapeComposant = oArticCompose.artc_etape
                                    oLigneCompo.dol_etapeOrdre = oArticCompose.artc_etape.arte_ordre
                                End If

                                ' Component lines carry no price of their own, so MajTvaetHT ends
                                ' up computing zero amounts from a zero price.
                                oLigneCompo.dol_prixHT = 0
                                oLigneCompo.dol_montantHT = 0
                                ' Runs before the commit, so the tax split and the packaging
                                ' totals are saved together with the line.
                                oLigneCompo.MajTvaetHT(uow1, oDossier)
                                If oDossier.soc_optBarquettage Then
                                    oLigneCompo.MajBarquettage(uow1)
                                End If
                                Debug.Print("COMPOSANT:" & oLigneCompo.art_code.art_code & " " & oLigneCompo.art_code.art_libelle)
                                ' This commit also gives a new component its dol_code. The
                                ' recursive call below needs it, because the component's own
                                ' children point to it.
                                uow1.CommitChanges()

                                ' Its Boolean result is ignored, so a failure deeper in the tree
                                ' does not change this call's return value.
                                GenereCompose(uow1, oDossier, oLigneCompo, ForceRecalcul)
                            End If
                        Next
                    End Using


                End If
            End If

            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest dol_numEdition over all stored lines plus one; for example, a maximum of
    ''' 41 gives 42.
    ''' </summary>
    Public Shared Function GetNextNumEdition(uow1 As UnitOfWork) As Integer
        Try
            Dim numEnCours As Integer = 1
            Using xView As New DevExpress.Xpo.XPView(uow1, GetType(DOCLIGNE))
                ' Max is computed by the database, so lines that are not yet committed are not
                ' counted.
                xView.AddProperty("NumMax", "Max(dol_numEdition)", False, True, DevExpress.Xpo.SortDirection.None)
                If xView.Count > 0 Then
                    ' With no rows, Max returns a null value, IsNumeric rejects it, and the result
                    ' stays at 1.
                    If IsNumeric(xView(0)(0)) Then
                        numEnCours = CInt(xView(0)(0)) + 1
                    End If
                End If
            End Using

            Return numEnCours
        Catch ex As Exception
            LogMsg(ex)
            ' -1 tells the caller the lookup failed; the exception has already been logged.
            Return -1
        End Try
    End Function

End Class
End Namespace
