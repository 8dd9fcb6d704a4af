Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' Class qui gère les historique des document
''' Elle est créée afin de linkér les entete et lignes des document
''' 
''' FEV2023 ajout gestion tracabilite des commnades
<Persistent("HISTO_COMMANDE_LIGNE")>
Public Class HISTO_COMMANDE_LIGNE
    Inherits XPLiteObject

    ''' <summary>
    ''' Each row snapshots one order line. The doe_ fields copy the order header, the dol_ fields
    ''' copy the line, and doe_code and dol_code link to the live records that the generer methods
    ''' compare against. Key(True) on hil_code lets XPO generate the key when the row is first
    ''' saved.
    ''' </summary>
    Dim _hil_code As Integer
    ''' <summary>
    ''' hil_code is the only key column of this row. ZTMP_HISTO_COMPARE entries point back to the
    ''' row through their own hil_code reference, which every generer method sets to Me.
    ''' </summary>
    <Persistent("hil_code")>
    <Key(True)>
    Public Property hil_code() As Integer
        Get
            Return _hil_code
        End Get
        Set(ByVal Value As Integer)
            If _hil_code = Value Then Return
            ' OnChanged runs before the field is written, so reading hil_code here passes the old
            ' value. The guard above stops unchanged assignments from marking the object modified.
            ' Every setter follows this pattern.
            OnChanged("hil_code", hil_code, Value)
            _hil_code = Value
        End Set
    End Property

    ''' <summary>
    ''' dot_code is a plain Integer, not a reference. None of the three generer methods compares it
    ''' or copies it into a ZTMP_HISTO_COMPARE entry.
    ''' </summary>
    Dim _dot_code As Integer
    <Persistent("dot_code")>
    Public Property dot_code() As Integer
        Get
            Return _dot_code
        End Get
        Set(ByVal Value As Integer)
            If _dot_code = Value Then Return
            OnChanged("dot_code", dot_code, Value)
            _dot_code = Value
        End Set
    End Property

    ''' <summary>
    ''' Size limits the column to 30 characters. Every entry copies doe_piece from this row, the
    ''' "Ligne modifiée" entry included, so it is never checked against the live header.
    ''' </summary>
    Dim _doe_piece As String
    <Persistent("doe_piece")>
    <Size(30)>
    Public Property doe_piece() As String
        Get
            Return _doe_piece
        End Get
        Set(ByVal Value As String)
            ' VB string = treats Nothing and "" as equal, so replacing one with the other is
            ' ignored and never reaches OnChanged.
            If _doe_piece = Value Then Return
            OnChanged("doe_piece", doe_piece, Value)
            _doe_piece = Value
        End Set
    End Property


    ''' <summary>
    ''' doe_date is not one of the compared fields. Compare2 in genererLigneModifiee keeps this
    ''' saved value instead of reading the live header, so both entries of a pair show the same
    ''' order date.
    ''' </summary>
    Dim _doe_date As Date
    <Persistent("doe_date")>
    Public Property doe_date() As Date
        Get
            Return _doe_date
        End Get
        Set(ByVal Value As Date)
            If _doe_date = Value Then Return
            OnChanged("doe_date", doe_date, Value)
            _doe_date = Value
        End Set
    End Property

    ''' <summary>
    ''' An unset Date holds the type's default value, midnight on 1 January of year 1.
    ''' genererLigneModifiee compares that value like any other against the live header.
    ''' </summary>
    Dim _doe_datelivraison As Date
    <Persistent("doe_datelivraison")>
    Public Property doe_datelivraison() As Date
        Get
            Return _doe_datelivraison
        End Get
        Set(ByVal Value As Date)
            If _doe_datelivraison = Value Then Return
            OnChanged("doe_datelivraison", doe_datelivraison, Value)
            _doe_datelivraison = Value
        End Set
    End Property

    ''' <summary>
    ''' The delivery time has its own Date column and is checked apart from doe_datelivraison, so a
    ''' change to both adds two message lines to ztmp_commentaire.
    ''' </summary>
    Dim _doe_heurelivraison As Date
    <Persistent("doe_heurelivraison")>
    Public Property doe_heurelivraison() As Date
        Get
            Return _doe_heurelivraison
        End Get
        Set(ByVal Value As Date)
            If _doe_heurelivraison = Value Then Return
            OnChanged("doe_heurelivraison", doe_heurelivraison, Value)
            _doe_heurelivraison = Value
        End Set
    End Property

    ''' <summary>
    ''' Without a Size attribute this column takes XPO's default string length, unlike doe_piece and
    ''' doe_user.
    ''' </summary>
    Dim _doe_commentaire As String
    <Persistent("doe_commentaire")>
    Public Property doe_commentaire() As String
        Get
            Return _doe_commentaire
        End Get
        Set(ByVal Value As String)
            If _doe_commentaire = Value Then Return
            OnChanged("doe_commentaire", doe_commentaire, Value)
            _doe_commentaire = Value
        End Set
    End Property

    ''' <summary>
    ''' The three head counts are compared one by one, and nothing here checks that doe_nbrePersonne
    ''' equals doe_adulte plus doe_enfant.
    ''' </summary>
    Dim _doe_nbrePersonne As Integer
    <Persistent("doe_nbrePersonne")>
    Public Property doe_nbrePersonne() As Integer
        Get
            Return _doe_nbrePersonne
        End Get
        Set(ByVal Value As Integer)
            If _doe_nbrePersonne = Value Then Return
            OnChanged("doe_nbrePersonne", doe_nbrePersonne, Value)
            _doe_nbrePersonne = Value
        End Set
    End Property

    Dim _doe_adulte As Integer
    <Persistent("doe_adulte")>
    Public Property doe_adulte() As Integer
        Get
            Return _doe_adulte
        End Get
        Set(ByVal Value As Integer)
            If _doe_adulte = Value Then Return
            OnChanged("doe_adulte", doe_adulte, Value)
            _doe_adulte = Value
        End Set
    End Property

    Dim _doe_enfant As Integer
    <Persistent("doe_enfant")>
    Public Property doe_enfant() As Integer
        Get
            Return _doe_enfant
        End Get
        Set(ByVal Value As Integer)
            If _doe_enfant = Value Then Return
            OnChanged("doe_enfant", doe_enfant, Value)
            _doe_enfant = Value
        End Set
    End Property

    ''' <summary>
    ''' This field is compared with the live header's internal comment and reported as "Commentaire
    ''' interne modifié", apart from the client comment.
    ''' </summary>
    Dim _doe_commentaireInterne As String
    <Persistent("doe_commentaireInterne")>
    Public Property doe_commentaireInterne() As String
        Get
            Return _doe_commentaireInterne
        End Get
        Set(ByVal Value As String)
            If _doe_commentaireInterne = Value Then Return
            OnChanged("doe_commentaireInterne", doe_commentaireInterne, Value)
            _doe_commentaireInterne = Value
        End Set
    End Property

    ''' <summary>
    ''' doe_dateCreation is neither compared nor copied into any ZTMP_HISTO_COMPARE entry by the
    ''' methods below.
    ''' </summary>
    Dim _doe_dateCreation As Date
    <Persistent("doe_dateCreation")>
    Public Property doe_dateCreation() As Date
        Get
            Return _doe_dateCreation
        End Get
        Set(ByVal Value As Date)
            If _doe_dateCreation = Value Then Return
            OnChanged("doe_dateCreation", doe_dateCreation, Value)
            _doe_dateCreation = Value
        End Set
    End Property

    ''' <summary>
    ''' This field is not compared, but when a header is linked Compare2 copies the live header's
    ''' doe_dateModif, so the saved and live values sit side by side in the pair.
    ''' </summary>
    Dim _doe_dateModif As Date
    <Persistent("doe_dateModif")>
    Public Property doe_dateModif() As Date
        Get
            Return _doe_dateModif
        End Get
        Set(ByVal Value As Date)
            If _doe_dateModif = Value Then Return
            OnChanged("doe_dateModif", doe_dateModif, Value)
            _doe_dateModif = Value
        End Set
    End Property

    ''' <summary>
    ''' Size caps the column at 250 characters. Like doe_dateModif, the user is not compared, yet
    ''' Compare2 takes the live header's doe_user when one is linked.
    ''' </summary>
    Dim _doe_user As String
    <Persistent("doe_user")>
    <Size(250)>
    Public Property doe_user() As String
        Get
            Return _doe_user
        End Get
        Set(ByVal Value As String)
            If _doe_user = Value Then Return
            OnChanged("doe_user", doe_user, Value)
            _doe_user = Value
        End Set
    End Property

    ''' <summary>
    ''' dol_quantite feeds both the "Quantité modifiée" check and ztmp_quantiteEcart on Compare2.
    ''' </summary>
    Dim _dol_quantite As Decimal
    <Persistent("dol_quantite")>
    Public Property dol_quantite() As Decimal
        Get
            Return _dol_quantite
        End Get
        Set(ByVal Value As Decimal)
            If _dol_quantite = Value Then Return
            OnChanged("dol_quantite", dol_quantite, Value)
            _dol_quantite = Value
        End Set
    End Property

    ''' <summary>
    ''' This field is copied into every entry but never compared, so a change to dol_quantiteArticle
    ''' alone writes no "Ligne modifiée" pair.
    ''' </summary>
    Dim _dol_quantiteArticle As Decimal
    <Persistent("dol_quantiteArticle")>
    Public Property dol_quantiteArticle() As Decimal
        Get
            Return _dol_quantiteArticle
        End Get
        Set(ByVal Value As Decimal)
            If _dol_quantiteArticle = Value Then Return
            OnChanged("dol_quantiteArticle", dol_quantiteArticle, Value)
            _dol_quantiteArticle = Value
        End Set
    End Property

    ''' <summary>
    ''' Size caps the column at 250 characters. The designation is not compared either. Compare2
    ''' just shows the live line's text when a pair is written for another reason.
    ''' </summary>
    Dim _dol_designation As String
    <Persistent("dol_designation")>
    <Size(250)>
    Public Property dol_designation() As String
        Get
            Return _dol_designation
        End Get
        Set(ByVal Value As String)
            If _dol_designation = Value Then Return
            OnChanged("dol_designation", dol_designation, Value)
            _dol_designation = Value
        End Set
    End Property

    ''' <summary>
    ''' dol_prixHT is stored here, but no generer method compares it or copies it into an entry.
    ''' </summary>
    Dim _dol_prixHT As Decimal
    <Persistent("dol_prixHT")>
    Public Property dol_prixHT() As Decimal
        Get
            Return _dol_prixHT
        End Get
        Set(ByVal Value As Decimal)
            If _dol_prixHT = Value Then Return
            OnChanged("dol_prixHT", dol_prixHT, Value)
            _dol_prixHT = Value
        End Set
    End Property

    ''' <summary>
    ''' dol_montantHT is copied but not compared, so a change that only alters the amount writes no
    ''' entry.
    ''' </summary>
    Dim _dol_montantHT As Decimal
    <Persistent("dol_montantHT")>
    Public Property dol_montantHT() As Decimal
        Get
            Return _dol_montantHT
        End Get
        Set(ByVal Value As Decimal)
            If _dol_montantHT = Value Then Return
            OnChanged("dol_montantHT", dol_montantHT, Value)
            _dol_montantHT = Value
        End Set
    End Property

    ''' <summary>
    ''' The order value is not compared. Compare1 keeps this saved value and Compare2 takes the live
    ''' line's dol_ordre.
    ''' </summary>
    Dim _dol_ordre As Integer
    <Persistent("dol_ordre")>
    Public Property dol_ordre() As Integer
        Get
            Return _dol_ordre
        End Get
        Set(ByVal Value As Integer)
            If _dol_ordre = Value Then Return
            OnChanged("dol_ordre", dol_ordre, Value)
            _dol_ordre = Value
        End Set
    End Property

    ''' <summary>
    ''' dol_commentaire is compared with the live line, but unlike the other compared fields it is
    ''' not copied into Compare1 or Compare2. Only the "Commentaire modifié" message records it.
    ''' </summary>
    Dim _dol_commentaire As String
    <Persistent("dol_commentaire")>
    Public Property dol_commentaire() As String
        Get
            Return _dol_commentaire
        End Get
        Set(ByVal Value As String)
            If _dol_commentaire = Value Then Return
            OnChanged("dol_commentaire", dol_commentaire, Value)
            _dol_commentaire = Value
        End Set
    End Property

    ''' <summary>
    ''' This is a plain Integer copied from the line as it is, and it is never compared.
    ''' </summary>
    Dim _dol_niveaucomposant As Integer
    <Persistent("dol_niveaucomposant")>
    Public Property dol_niveaucomposant() As Integer
        Get
            Return _dol_niveaucomposant
        End Get
        Set(ByVal Value As Integer)
            If _dol_niveaucomposant = Value Then Return
            OnChanged("dol_niveaucomposant", dol_niveaucomposant, Value)
            _dol_niveaucomposant = Value
        End Set
    End Property

    ''' <summary>
    ''' This field holds an Integer rather than a reference to another line. Entries copy it the
    ''' same way as dol_niveaucomposant.
    ''' </summary>
    Dim _dol_codeligne_compose As Integer
    <Persistent("dol_codeligne_compose")>
    Public Property dol_codeligne_compose() As Integer
        Get
            Return _dol_codeligne_compose
        End Get
        Set(ByVal Value As Integer)
            If _dol_codeligne_compose = Value Then Return
            OnChanged("dol_codeligne_compose", dol_codeligne_compose, Value)
            _dol_codeligne_compose = Value
        End Set
    End Property
    ''' <summary>
    ''' This row stores the weight as dol_poids, while the live line's value comes from
    ''' dol_qtepoids. Compare2.dol_poids and the weight difference both use that live field.
    ''' </summary>
    Dim _dol_poids As Decimal
    <Persistent("dol_poids")>
    Public Property dol_poids() As Decimal
        Get
            Return _dol_poids
        End Get
        Set(ByVal Value As Decimal)
            If _dol_poids = Value Then Return
            OnChanged("dol_poids", dol_poids, Value)
            _dol_poids = Value
        End Set
    End Property


    ''' <summary>
    ''' hie_code ties the row to its HISTO_COMMANDE_ENTETE. For XPO to pair the two sides, the
    ''' association name must match the one declared on that class. Every entry written below copies
    ''' this reference.
    ''' </summary>
    Dim _hie_code As HISTO_COMMANDE_ENTETE
    <Persistent("hie_code")>
    <Association("HISTO_COMMANDE_LIGNEHISTO_COMMANDE_ENTETE")>
    Public Property hie_code() As HISTO_COMMANDE_ENTETE
        Get
            Return _hie_code
        End Get
        Set(ByVal Value As HISTO_COMMANDE_ENTETE)
            ' Reference properties compare by identity with Is, so assigning a different instance
            ' always counts as a change.
            If _hie_code Is Value Then Return
            OnChanged("hie_code", hie_code, Value)
            _hie_code = Value
        End Set
    End Property

    ''' <summary>
    ''' cli_code is copied into the "Ligne supprimée" entry and into both modified-line entries, but
    ''' not into the "Commande supprimée" entry.
    ''' </summary>
    Dim _cli_code As ORDER.CLIENT
    <Persistent("cli_code")>
    <Association("HISTO_COMMANDE_LIGNECLIENT")>
    Public Property cli_code() As ORDER.CLIENT
        Get
            Return _cli_code
        End Get
        Set(ByVal Value As ORDER.CLIENT)
            If _cli_code Is Value Then Return
            OnChanged("cli_code", cli_code, Value)
            _cli_code = Value
        End Set
    End Property

    ''' <summary>
    ''' doe_code is the live header this snapshot is compared with. When it is Nothing,
    ''' genererLigneModifiee skips the header checks and Compare2 falls back to this row's own
    ''' header values.
    ''' </summary>
    Dim _doe_code As ORDER.DOCENTETE
    <Persistent("doe_code")>
    <Association("HISTO_COMMANDE_LIGNEDOCENTETE")>
    Public Property doe_code() As ORDER.DOCENTETE
        Get
            Return _doe_code
        End Get
        Set(ByVal Value As ORDER.DOCENTETE)
            If _doe_code Is Value Then Return
            OnChanged("doe_code", doe_code, Value)
            _doe_code = Value
        End Set
    End Property

    ''' <summary>
    ''' Only Compare1 and Compare2 copy this reference, so the two deleted entries leave dol_code
    ''' unset.
    ''' </summary>
    Dim _dol_code As ORDER.DOCLIGNE
    <Persistent("dol_code")>
    <Association("HISTO_COMMANDE_LIGNEDOCLIGNE")>
    Public Property dol_code() As ORDER.DOCLIGNE
        Get
            Return _dol_code
        End Get
        Set(ByVal Value As ORDER.DOCLIGNE)
            If _dol_code Is Value Then Return
            OnChanged("dol_code", dol_code, Value)
            _dol_code = Value
        End Set
    End Property

    ''' <summary>
    ''' The article check runs only when both this row and the live line have an article. Going from
    ''' an article to none, or from none to one, adds no message.
    ''' </summary>
    Dim _art_code As ORDER.ARTICLE
    <Persistent("art_code")>
    <Association("HISTO_COMMANDE_LIGNEARTICLE")>
    Public Property art_code() As ORDER.ARTICLE
        Get
            Return _art_code
        End Get
        Set(ByVal Value As ORDER.ARTICLE)
            If _art_code Is Value Then Return
            OnChanged("art_code", art_code, Value)
            _art_code = Value
        End Set
    End Property

    ''' <summary>
    ''' sit_code is compared with the live header's doe_site, yet only the modified-line entries
    ''' copy it. Neither deleted entry sets a site.
    ''' </summary>
    Dim _sit_code As ORDER.SITE
    <Persistent("sit_code")>
    <Association("HISTO_COMMANDE_LIGNESITE")>
    Public Property sit_code() As ORDER.SITE
        Get
            Return _sit_code
        End Get
        Set(ByVal Value As ORDER.SITE)
            If _sit_code Is Value Then Return
            OnChanged("sit_code", sit_code, Value)
            _sit_code = Value
        End Set
    End Property

    ''' <summary>
    ''' The association name must match the one declared on the ZTMP_HISTO_COMPARE side, and the
    ''' string passed to GetCollection must equal this property's name.
    ''' </summary>
    <Association("ZTMP_HISTO_COMPAREHISTO_COMMANDE_LIGNE", GetType(ZTMP_HISTO_COMPARE))>
    Public ReadOnly Property ZTMP_HISTO_COMPAREs() As XPCollection(Of ZTMP_HISTO_COMPARE)
        Get
            ' The collection gathers the ZTMP_HISTO_COMPARE objects whose hil_code points to this
            ' row. Each generer method links its entries that way with .hil_code = Me.
            Return GetCollection(Of ZTMP_HISTO_COMPARE)("ZTMP_HISTO_COMPAREs")
        End Get
    End Property


    ''' <summary>
    ''' This constructor creates the object without passing a session. The generer methods take
    ''' their unit of work as a parameter instead of using this object's session.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The session goes to XPLiteObject, which handles loading and saving this row.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Records this snapshot as a deleted-order entry. Save only queues the object in uow, and
    ''' nothing reaches the database until the caller commits the unit of work.
    ''' </summary>
    Sub genererEnteteSupprimee(ByVal uow As UnitOfWork)
        ' The entry is created in the caller's uow, not in this object's own session.
        Dim Compare As New ZTMP_HISTO_COMPARE(uow)
        With Compare
            ' Pointing the entry at Me is what places it in this row's ZTMP_HISTO_COMPAREs
            ' collection.
            .hil_code = Me
            ' Copying hie_code and doe_code keeps the entry tied to the same history header and
            ' live order as this row.
            .hie_code = hie_code
            .doe_code = doe_code
            .doe_adulte = doe_adulte
            .doe_commentaire = doe_commentaire
            .doe_commentaireInterne = doe_commentaireInterne
            .doe_date = doe_date
            .doe_dateModif = doe_dateModif
            .doe_enfant = doe_enfant
            .doe_datelivraison = doe_datelivraison
            .doe_heurelivraison = doe_heurelivraison
            .doe_nbrePersonne = doe_nbrePersonne
            .doe_piece = doe_piece
            .doe_user = doe_user
            .art_code = art_code
            .dol_designation = dol_designation
            .dol_montantHT = dol_montantHT
            .dol_quantite = dol_quantite
            .dol_quantiteArticle = dol_quantiteArticle
            .dol_poids = dol_poids
            .dol_ordre = dol_ordre
            .dol_niveaucomposant = dol_niveaucomposant
            .dol_codeligne_compose = dol_codeligne_compose
            ' Code that filters entries by status must use this exact text, accent included. Each
            ' generer method writes its own fixed status string.
            .ztmp_statut = "Commande supprimée"
            ' Entry fields not set here, such as sit_code, dol_code and the difference fields,
            ' keep their default values.
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Same as the deleted-order entry, but it also carries cli_code and its status marks a single
    ''' deleted line.
    ''' </summary>
    Sub genererLigneSupprimee(ByVal uow As UnitOfWork)
        Dim Compare As New ZTMP_HISTO_COMPARE(uow)
        With Compare
            .hil_code = Me
            .hie_code = hie_code
            .doe_code = doe_code
            .doe_adulte = doe_adulte
            .cli_code = cli_code
            .doe_commentaire = doe_commentaire
            .doe_commentaireInterne = doe_commentaireInterne
            .doe_date = doe_date
            .doe_dateModif = doe_dateModif
            .doe_enfant = doe_enfant
            .doe_datelivraison = doe_datelivraison
            .doe_heurelivraison = doe_heurelivraison
            .doe_nbrePersonne = doe_nbrePersonne
            .doe_piece = doe_piece
            .doe_user = doe_user
            .art_code = art_code
            .dol_designation = dol_designation
            .dol_montantHT = dol_montantHT
            .dol_quantite = dol_quantite
            .dol_quantiteArticle = dol_quantiteArticle
            .dol_poids = dol_poids
            .dol_ordre = dol_ordre
            .dol_niveaucomposant = dol_niveaucomposant
            .dol_codeligne_compose = dol_codeligne_compose
            .ztmp_statut = "Ligne supprimée"
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Compares this snapshot with the live header and line. When anything differs it writes two
    ''' entries, the saved values and the current ones. When nothing differs no entry is written.
    ''' </summary>
    Sub genererLigneModifiee(ByVal uow As UnitOfWork)
        ' The string starts empty and grows by one line per difference found. It is stored on
        ' Compare2 only if isModifie ends True.
        Dim ligneCommentaire As String = ""
        ' Any check below can set isModifie and none resets it, so a single difference is enough
        ' to write the pair of entries.
        Dim isModifie As Boolean = False


        ' Without a linked header the header checks are skipped and only the line fields are
        ' compared.
        If doe_code IsNot Nothing Then

            ' When both clients are present they are compared by their cli_code values, not by
            ' object identity.
            If cli_code IsNot Nothing And doe_code.doe_tiers IsNot Nothing Then
                ' This line runs only when both references exist. The And above evaluates both
                ' null tests without short-circuiting, which is harmless because neither test
                ' dereferences anything.
                If cli_code.cli_code <> doe_code.doe_tiers.cli_code Then
                    isModifie = True
                    ligneCommentaire += "Client modifié" & vbCrLf
                End If
            Else
                ' A client on only one side counts as a change. Missing on both sides counts as
                ' unchanged.
                If cli_code IsNot Nothing Or doe_code.doe_tiers IsNot Nothing Then
                    isModifie = True
                    ' The one-sided case appends "client modifié" with a lowercase c, while the
                    ' case with both clients present writes "Client modifié", so a text search on
                    ' ztmp_commentaire should allow both spellings.
                    ligneCommentaire += "client modifié" & vbCrLf
                End If
            End If
            ' Sites follow the same rules as clients: they are compared by sit_code value when
            ' both exist, and a site on only one side counts as a change.
            If sit_code IsNot Nothing And doe_code.doe_site IsNot Nothing Then
                If sit_code.sit_code <> doe_code.doe_site.sit_code Then
                    isModifie = True
                    ligneCommentaire += "Site modifié" & vbCrLf
                End If
            Else
                If sit_code IsNot Nothing Or doe_code.doe_site IsNot Nothing Then
                    isModifie = True
                    ligneCommentaire += "Site modifié" & vbCrLf
                End If
            End If


            ' Dates are compared exactly, time part included, so any difference in the stored time
            ' flags a change.
            If doe_datelivraison <> doe_code.doe_datelivraison Then
                isModifie = True
                ligneCommentaire += "Date Livraison modifiée" & vbCrLf
            End If

            If doe_heurelivraison <> doe_code.doe_heurelivraison Then
                isModifie = True
                ligneCommentaire += "Heure Livraison modifiée" & vbCrLf
            End If
            ' For example, a saved booking of 4 people as 2 adults and 2 children that is now 4
            ' people as 3 and 1 leaves the people count unchanged, but it reports the adults and
            ' the children, which gives two message lines.
            If doe_nbrePersonne <> doe_code.doe_nbrePersonne Then
                isModifie = True
                ligneCommentaire += "Nb de personne modifié" & vbCrLf
            End If
            If doe_adulte <> doe_code.doe_adulte Then
                isModifie = True
                ligneCommentaire += "Nb d'adulte modifié" & vbCrLf
            End If
            If doe_enfant <> doe_code.doe_enfant Then
                isModifie = True
                ligneCommentaire += "Nb d'enfant modifié" & vbCrLf
            End If

            ' As in the setters, Nothing and "" compare equal here, so a comment that goes from
            ' Nothing to "" is not reported as a change.
            If doe_commentaire <> doe_code.doe_commentaire Then
                isModifie = True
                ligneCommentaire += "Commentaire client modifié" & vbCrLf
            End If

            If doe_commentaireInterne <> doe_code.doe_commentaireInterne Then
                isModifie = True
                ligneCommentaire += "Commentaire interne modifié" & vbCrLf
            End If
        End If

        ' From here on dol_code is dereferenced without a check, so this row must be linked to a
        ' live order line before the method is called.
        If art_code IsNot Nothing And dol_code.art_code IsNot Nothing Then
            ' Articles are compared by their art_code values, not by object identity, so two
            ' loaded instances of the same article count as unchanged.
            If art_code.art_code <> dol_code.art_code.art_code Then
                isModifie = True
                ligneCommentaire += "Article modifié" & vbCrLf
            End If
        End If

        ' Decimal equality ignores trailing zeros, so 10 and 10.00 count as unchanged, while 10
        ' against 10.5 reports "Quantité modifiée".
        If dol_quantite <> dol_code.dol_quantite Then
            isModifie = True
            ligneCommentaire += "Quantité modifiée" & vbCrLf
        End If
        ' The saved weight is compared with the live line's dol_qtepoids, not with a field named
        ' dol_poids.
        If dol_poids <> dol_code.dol_qtepoids Then
            isModifie = True
            ligneCommentaire += "Poids modifié" & vbCrLf
        End If

        ' The line comment uses the same string comparison as the header comments. Its message
        ' reads "Commentaire modifié", without "client" or "interne".
        If dol_commentaire <> dol_code.dol_commentaire Then
            isModifie = True
            ligneCommentaire += "Commentaire modifié" & vbCrLf
        End If
        ' ligneCommentaire holds one line per detected change, each ending in vbCrLf, e.g.
        ' "Quantité modifiée" then "Poids modifié", with a trailing line break.
        If isModifie Then

            ' Compare1 keeps the values exactly as saved in this history row.
            Dim Compare1 As New ZTMP_HISTO_COMPARE(uow)
            ' Compare2 is declared without New and is created only after Compare1 has been filled
            ' and saved.
            Dim Compare2 As ZTMP_HISTO_COMPARE
            With Compare1
                .hil_code = Me
                .hie_code = hie_code
                .doe_code = doe_code
                .doe_adulte = doe_adulte
                .sit_code = sit_code
                .cli_code = cli_code
                .doe_commentaire = doe_commentaire
                .doe_commentaireInterne = doe_commentaireInterne
                .doe_date = doe_date
                .doe_dateModif = doe_dateModif
                .doe_enfant = doe_enfant
                .doe_datelivraison = doe_datelivraison
                .doe_heurelivraison = doe_heurelivraison
                .doe_nbrePersonne = doe_nbrePersonne
                .doe_piece = doe_piece
                .doe_user = doe_user
                .art_code = art_code
                .dol_code = dol_code
                .dol_designation = dol_designation
                .dol_montantHT = dol_montantHT
                .dol_quantite = dol_quantite
                .dol_quantiteArticle = dol_quantiteArticle
                .dol_poids = dol_poids
                .dol_ordre = dol_ordre
                .dol_niveaucomposant = dol_niveaucomposant
                .dol_codeligne_compose = dol_codeligne_compose
                .ztmp_statut = "Ligne initiale"
                .Save()
            End With

            ' Compare2 takes most of its values from the live header and line, so the two entries
            ' can be read side by side.
            Compare2 = New ZTMP_HISTO_COMPARE(uow)
            With Compare2
                .hil_code = Me
                .hie_code = hie_code
                .doe_code = doe_code
                ' Each If(...) takes the live header's value when doe_code is set and otherwise
                ' repeats this row's value. Without a header, the two entries therefore match on
                ' every header field.
                .cli_code = If(doe_code IsNot Nothing, doe_code.doe_tiers, cli_code)
                .doe_adulte = If(doe_code IsNot Nothing, doe_code.doe_adulte, doe_adulte)
                ' Taking the live doe_site puts the old site on Compare1 and the new one here,
                ' side by side.
                .sit_code = If(doe_code IsNot Nothing, doe_code.doe_site, sit_code)
                .doe_commentaire = If(doe_code IsNot Nothing, doe_code.doe_commentaire, doe_commentaire)
                .doe_commentaireInterne = If(doe_code IsNot Nothing, doe_code.doe_commentaireInterne, doe_commentaireInterne)
                ' doe_date, and doe_piece below, come from this row even when a header is linked,
                ' unlike most other header fields of Compare2.
                .doe_date = doe_date
                .doe_dateModif = If(doe_code IsNot Nothing, doe_code.doe_dateModif, doe_dateModif)
                .doe_enfant = If(doe_code IsNot Nothing, doe_code.doe_enfant, doe_enfant)
                .doe_datelivraison = If(doe_code IsNot Nothing, doe_code.doe_datelivraison, doe_datelivraison)
                .doe_heurelivraison = If(doe_code IsNot Nothing, doe_code.doe_heurelivraison, doe_heurelivraison)
                .doe_nbrePersonne = If(doe_code IsNot Nothing, doe_code.doe_nbrePersonne, doe_nbrePersonne)
                .doe_piece = doe_piece
                .doe_user = If(doe_code IsNot Nothing, doe_code.doe_user, doe_user)
                ' The line fields have no fallback: each one from here to dol_codeligne_compose
                ' reads dol_code directly.
                .art_code = dol_code.art_code
                .dol_code = dol_code
                .dol_designation = dol_code.dol_designation
                .dol_montantHT = dol_code.dol_montantHT
                .dol_quantite = dol_code.dol_quantite
                .dol_quantiteArticle = dol_code.dol_quantiteArticle
                ' This uses the live dol_qtepoids, the same field as the weight check above, so
                ' ztmp_poidsEcart measures the same difference that raised "Poids modifié".
                .dol_poids = dol_code.dol_qtepoids
                .dol_ordre = dol_code.dol_ordre
                .dol_niveaucomposant = dol_code.dol_niveaucomposant
                .dol_codeligne_compose = dol_code.dol_codeligne_compose
                .ztmp_statut = "Ligne modifiée"
                ' ztmp_commentaire receives the whole list of change messages built above,
                ' trailing line break included.
                .ztmp_commentaire = ligneCommentaire
                ' The initial values come from this history row. The two differences below read
                ' Compare2's own fields, so they must stay after dol_quantite and dol_poids are
                ' set above.
                .dol_quantiteInitiale = dol_quantite
                ' This reads the backing field directly, which holds the same value that the
                ' dol_poids getter returns.
                .dol_poidsInitial = _dol_poids
                ' Differences are current minus initial. For example, a saved quantity of 10 that
                ' is now 12 gives +2, and a weight of 5.5 that is now 4.0 gives -1.5.
                .ztmp_quantiteEcart = .dol_quantite - .dol_quantiteInitiale
                ' Both differences are computed even when only other fields changed, and then they
                ' come out as zero, for example 10 - 10 = 0.
                .ztmp_poidsEcart = .dol_poids - .dol_poidsInitial
                .Save()
            End With
        End If
    End Sub

    ''' <summary>
    ''' These strings must match the property names exactly. Renaming a property without updating
    ''' its constant breaks any code that looks the property up by this name.
    ''' </summary>
    Public Class PropertyNames
        ''' <summary>
        ''' There are 30 constants, one for each persistent property. The collection property
        ''' ZTMP_HISTO_COMPAREs has no constant.
        ''' </summary>
        Public Const hil_code As String = "hil_code"
        Public Const hie_code As String = "hie_code"
        Public Const doe_code As String = "doe_code"
        Public Const dot_code As String = "dot_code"
        Public Const cli_code As String = "cli_code"
        Public Const doe_piece As String = "doe_piece"
        Public Const doe_date As String = "doe_date"
        Public Const doe_datelivraison As String = "doe_datelivraison"
        Public Const doe_heurelivraison As String = "doe_heurelivraison"
        Public Const doe_commentaire As String = "doe_commentaire"
        Public Const doe_nbrePersonne As String = "doe_nbrePersonne"
        Public Const doe_adulte As String = "doe_adulte"
        Public Const doe_enfant As String = "doe_enfant"
        Public Const doe_commentaireInterne As String = "doe_commentaireInterne"
        Public Const doe_dateCreation As String = "doe_dateCreation"
        Public Const doe_dateModif As String = "doe_dateModif"
        Public Const doe_user As String = "doe_user"
        Public Const dol_code As String = "dol_code"
        Public Const art_code As String = "art_code"
        Public Const dol_quantite As String = "dol_quantite"
        Public Const dol_quantiteArticle As String = "dol_quantiteArticle"
        Public Const dol_designation As String = "dol_designation"
        Public Const dol_prixHT As String = "dol_prixHT"
        Public Const dol_montantHT As String = "dol_montantHT"
        Public Const dol_ordre As String = "dol_ordre"
        Public Const dol_commentaire As String = "dol_commentaire"
        Public Const dol_niveaucomposant As String = "dol_niveaucomposant"
        Public Const dol_codeligne_compose As String = "dol_codeligne_compose"
        Public Const sit_code As String = "sit_code"
        Public Const dol_poids As String = "dol_poids"
    End Class

    ''' <summary>
    ''' Each access builds a new OperandProperty for criteria on this class. The strings follow the
    ''' same rule as PropertyNames.
    ''' </summary>
    Public Class Fields
        Public Shared ReadOnly Property hil_code() As OperandProperty
            Get
                ' Each property here can act as the left operand of a BinaryOperator, compared
                ' against an OperandValue to build a filter on this class.
                Return New OperandProperty("hil_code")
            End Get
        End Property
        Public Shared ReadOnly Property hie_code() As OperandProperty
            Get
                Return New OperandProperty("hie_code")
            End Get
        End Property
        Public Shared ReadOnly Property doe_code() As OperandProperty
            Get
                Return New OperandProperty("doe_code")
            End Get
        End Property
        Public Shared ReadOnly Property cli_code() As OperandProperty
            Get
                Return New OperandProperty("cli_code")
            End Get
        End Property
        Public Shared ReadOnly Property dot_code() As OperandProperty
            Get
                Return New OperandProperty("dot_code")
            End Get
        End Property
        Public Shared ReadOnly Property doe_piece() As OperandProperty
            Get
                Return New OperandProperty("doe_piece")
            End Get
        End Property
        Public Shared ReadOnly Property doe_date() As OperandProperty
            Get
                Return New OperandProperty("doe_date")
            End Get
        End Property
        Public Shared ReadOnly Property doe_datelivraison() As OperandProperty
            Get
                Return New OperandProperty("doe_datelivraison")
            End Get
        End Property
        Public Shared ReadOnly Property doe_heurelivraison() As OperandProperty
            Get
                Return New OperandProperty("doe_heurelivraison")
            End Get
        End Property
        Public Shared ReadOnly Property doe_commentaire() As OperandProperty
            Get
                Return New OperandProperty("doe_commentaire")
            End Get
        End Property
        Public Shared ReadOnly Property doe_nbrePersonne() As OperandProperty
            Get
                Return New OperandProperty("doe_nbrePersonne")
            End Get
        End Property
        Public Shared ReadOnly Property doe_adulte() As OperandProperty
            Get
                Return New OperandProperty("doe_adulte")
            End Get
        End Property
        Public Shared ReadOnly Property doe_enfant() As OperandProperty
            Get
                Return New OperandProperty("doe_enfant")
            End Get
        End Property
        Public Shared ReadOnly Property doe_commentaireInterne() As OperandProperty
            Get
                Return New OperandProperty("doe_commentaireInterne")
            End Get
        End Property
        Public Shared ReadOnly Property doe_dateCreation() As OperandProperty
            Get
                Return New OperandProperty("doe_dateCreation")
            End Get
        End Property
        Public Shared ReadOnly Property doe_dateModif() As OperandProperty
            Get
                Return New OperandProperty("doe_dateModif")
            End Get
        End Property
        Public Shared ReadOnly Property doe_user() As OperandProperty
            Get
                Return New OperandProperty("doe_user")
            End Get
        End Property
        Public Shared ReadOnly Property dol_code() As OperandProperty
            Get
                Return New OperandProperty("dol_code")
            End Get
        End Property
        Public Shared ReadOnly Property art_code() As OperandProperty
            Get
                Return New OperandProperty("art_code")
            End Get
        End Property
        Public Shared ReadOnly Property dol_quantite() As OperandProperty
            Get
                Return New OperandProperty("dol_quantite")
            End Get
        End Property
        Public Shared ReadOnly Property dol_quantiteArticle() As OperandProperty
            Get
                Return New OperandProperty("dol_quantiteArticle")
            End Get
        End Property
        Public Shared ReadOnly Property dol_designation() As OperandProperty
            Get
                Return New OperandProperty("dol_designation")
            End Get
        End Property
        Public Shared ReadOnly Property dol_prixHT() As OperandProperty
            Get
                Return New OperandProperty("dol_prixHT")
            End Get
        End Property
        Public Shared ReadOnly Property dol_montantHT() As OperandProperty
            Get
                Return New OperandProperty("dol_montantHT")
            End Get
        End Property
        Public Shared ReadOnly Property dol_ordre() As OperandProperty
            Get
                Return New OperandProperty("dol_ordre")
            End Get
        End Property
        Public Shared ReadOnly Property dol_commentaire() As OperandProperty
            Get
                Return New OperandProperty("dol_commentaire")
            End Get
        End Property
        Public Shared ReadOnly Property dol_niveaucomposant() As OperandProperty
            Get
                Return New OperandProperty("dol_niveaucomposant")
            End Get
        End Property
        Public Shared ReadOnly Property dol_codeligne_compose() As OperandProperty
            Get
                Return New OperandProperty("dol_codeligne_compose")
            End Get
        End Property
        Public Shared ReadOnly Property sit_code() As OperandProperty
            Get
                Return New OperandProperty("sit_code")
            End Get
        End Property
        Public Shared ReadOnly Property dol_poids() As OperandProperty
            Get
                Return New OperandProperty("dol_poids")
            End Get
        End Property
    End Class

End Class
''' <summary>
''' Parametrage holds only a shared function and keeps no state, so callers use it without creating
''' an instance.
''' </summary>
Public Class Parametrage
    ''' <summary>
    ''' Reads a yes/no setting by par_code. Only the exact value "OUI" returns True; any other
    ''' stored value, including Nothing, returns False.
    ''' </summary>
    Public Shared Function GetParamBool(ByVal nomparam As String, ByVal uow1 As UnitOfWork) As Boolean


        Dim param As ORDER.PARAM
        ' The lookup is an equality test on par_code, and FindObject returns a single PARAM even
        ' if several rows share that code.
        param = uow1.FindObject(Of ORDER.PARAM)(New BinaryOperator("par_code", nomparam))
        ' A missing setting is created with the value "NON" and the call answers False. Because it
        ' is committed at once, later calls find it instead of creating it again.
        If param Is Nothing Then
            param = New ORDER.PARAM(uow1)
            param.par_code = nomparam
            ' The label is the fixed prefix followed by the requested name, so a setting named
            ' EXEMPLE gets the label "PAramètrage EXEMPLE".
            param.par_libelle = "PAramètrage " & nomparam

            ' A new setting starts as "NON", so a behaviour controlled by this flag stays off
            ' until "OUI" is stored.
            param.par_valeur = "NON"
            ' CommitChanges commits everything pending in uow1, not only the new setting, so
            ' unsaved work the caller has in the same unit of work is written here too.
            uow1.CommitChanges()
            ' The method returns False directly without reading the object again, which matches
            ' the "NON" it just stored.
            Return False
        Else
            ' The value is not trimmed before the test, so "OUI " with a trailing space returns
            ' False.
            If param.par_valeur = "OUI" Then Return True
        End If
        Return False
    End Function


End Class
