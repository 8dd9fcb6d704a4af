' Maps rows of the ZTMP_HISTO_COMPARE table to an XPO persistent object. Its columns combine
' order-header values (doe_*), order-line values (dol_*) and work fields (ztmp_*) with references
' to HISTO_COMMANDE_ENTETE, HISTO_COMMANDE_LIGNE, order document, client, site, line and item
' rows. Each property keeps its value in a private field and sends every real change through
' OnChanged, so the session knows what to write on commit. On each save, OnSaving overwrites
' ztmp_user with the current OS login name. The nested PropertyNames and Fields classes expose the
' member names as string constants and as criteria operands for queries.
Imports DevExpress.Xpo


''' <summary>
''' The attribute fixes the table name, so renaming the class does not move the data. Because the
''' base is XPLiteObject, XPO adds no optimistic-locking or deferred-deletion columns to that table.
''' </summary>
<Persistent("ZTMP_HISTO_COMPARE")>
Public Class ZTMP_HISTO_COMPARE
    Inherits XPLiteObject
    Private _ztmp_code As Integer
    ''' <summary>
    ''' Key(True) lets XPO generate this integer. On a new object it reads 0 until the object is
    ''' saved and the generated value is assigned.
    ''' </summary>
    <Persistent("ztmp_code"), Key(True)> Public Property ztmp_code() As Integer
        Get
            Return _ztmp_code
        End Get
        Set(ByVal value As Integer)
            ' The early return skips both OnChanged and the assignment when nothing changes, so
            ' assigning the current value again does not mark the object as modified. Every setter
            ' in this class follows the same pattern.
            If _ztmp_code = value Then Return
            ' OnChanged runs before the backing field is written, while the getter still returns
            ' the old value, so the notification carries name, old value and new value in that
            ' order. Writing the field first would report the new value as the old one.
            OnChanged("ztmp_code", ztmp_code, value)
            _ztmp_code = value
        End Set
    End Property

    Private _dot_code As Integer
    ''' <summary>
    ''' This is a plain integer column rather than a reference, so XPO treats it as a number and
    ''' loads no related object from it.
    ''' </summary>
    <Persistent("dot_code")> Public Property dot_code() As Integer
        Get
            Return _dot_code
        End Get
        Set(ByVal value As Integer)
            If _dot_code = value Then Return
            OnChanged("dot_code", dot_code, value)
            _dot_code = value
        End Set
    End Property

    Private _doe_piece As String
    <Persistent("doe_piece")> Public Property doe_piece() As String
        Get
            Return _doe_piece
        End Get
        Set(ByVal value As String)
            ' For strings, VB's = operator treats Nothing and "" as equal. Assigning "" to a
            ' property that holds Nothing, or the reverse, therefore returns here, and the stored
            ' value keeps its original form.
            If _doe_piece = value Then Return
            OnChanged("doe_piece", doe_piece, value)
            _doe_piece = value
        End Set
    End Property

    Private _doe_date As Date
    <Persistent("doe_date")> Public Property doe_date() As Date
        Get
            Return _doe_date
        End Get
        Set(ByVal value As Date)
            ' Date is a value type, so an unset property holds Date.MinValue rather than a null.
            ' The = comparison covers both the date and the time, so changing only the time still
            ' counts as a change.
            If _doe_date = value Then Return
            OnChanged("doe_date", doe_date, value)
            _doe_date = value
        End Set
    End Property


    Private _doe_datelivraison As Date
    <Persistent("doe_datelivraison")> Public Property doe_datelivraison() As Date
        Get
            Return _doe_datelivraison
        End Get
        Set(ByVal value As Date)
            If _doe_datelivraison = value Then Return
            OnChanged("doe_datelivraison", doe_datelivraison, value)
            _doe_datelivraison = value
        End Set
    End Property

    Private _doe_heurelivraison As Date
    ''' <summary>
    ''' This value is a separate Date column from doe_datelivraison. Its setter compares the date
    ''' part as well, so the same time on two different days counts as two different values.
    ''' </summary>
    <Persistent("doe_heurelivraison")> Public Property doe_heurelivraison() As Date
        Get
            Return _doe_heurelivraison
        End Get
        Set(ByVal value As Date)
            If _doe_heurelivraison = value Then Return
            OnChanged("doe_heurelivraison", doe_heurelivraison, value)
            _doe_heurelivraison = value
        End Set
    End Property

    Private _doe_commentaire As String
    <Persistent("doe_commentaire")> Public Property doe_commentaire() As String
        Get
            Return _doe_commentaire
        End Get
        Set(ByVal value As String)
            If _doe_commentaire = value Then Return
            OnChanged("doe_commentaire", doe_commentaire, value)
            _doe_commentaire = value
        End Set
    End Property

    Private _doe_nbrePersonne As Integer
    ''' <summary>
    ''' Each head count is stored as given. Nothing in this class relates doe_nbrePersonne to
    ''' doe_adulte and doe_enfant.
    ''' </summary>
    <Persistent("doe_nbrePersonne")> Public Property doe_nbrePersonne() As Integer
        Get
            Return _doe_nbrePersonne
        End Get
        Set(ByVal value As Integer)
            If _doe_nbrePersonne = value Then Return
            OnChanged("doe_nbrePersonne", doe_nbrePersonne, value)
            _doe_nbrePersonne = value
        End Set
    End Property

    Private _doe_adulte As Integer
    <Persistent("doe_adulte")> Public Property doe_adulte() As Integer
        Get
            Return _doe_adulte
        End Get
        Set(ByVal value As Integer)
            If _doe_adulte = value Then Return
            OnChanged("doe_adulte", doe_adulte, value)
            _doe_adulte = value
        End Set
    End Property

    Private _doe_enfant As Integer
    <Persistent("doe_enfant")> Public Property doe_enfant() As Integer
        Get
            Return _doe_enfant
        End Get
        Set(ByVal value As Integer)
            If _doe_enfant = value Then Return
            OnChanged("doe_enfant", doe_enfant, value)
            _doe_enfant = value
        End Set
    End Property

    Private _doe_commentaireInterne As String
    <Persistent("doe_commentaireInterne")> Public Property doe_commentaireInterne() As String
        Get
            Return _doe_commentaireInterne
        End Get
        Set(ByVal value As String)
            If _doe_commentaireInterne = value Then Return
            OnChanged("doe_commentaireInterne", doe_commentaireInterne, value)
            _doe_commentaireInterne = value
        End Set
    End Property

    Private _doe_dateCreation As Date
    ''' <summary>
    ''' Nothing in this class sets doe_dateCreation, doe_dateModif or doe_user; they hold whatever a
    ''' caller copies in. In contrast, OnSaving fills ztmp_user itself.
    ''' </summary>
    <Persistent("doe_dateCreation")> Public Property doe_dateCreation() As Date
        Get
            Return _doe_dateCreation
        End Get
        Set(ByVal value As Date)
            If _doe_dateCreation = value Then Return
            OnChanged("doe_dateCreation", doe_dateCreation, value)
            _doe_dateCreation = value
        End Set
    End Property

    Private _doe_dateModif As Date
    <Persistent("doe_dateModif")> Public Property doe_dateModif() As Date
        Get
            Return _doe_dateModif
        End Get
        Set(ByVal value As Date)
            If _doe_dateModif = value Then Return
            OnChanged("doe_dateModif", doe_dateModif, value)
            _doe_dateModif = value
        End Set
    End Property

    Private _doe_user As String
    <Persistent("doe_user")> Public Property doe_user() As String
        Get
            Return _doe_user
        End Get
        Set(ByVal value As String)
            If _doe_user = value Then Return
            OnChanged("doe_user", doe_user, value)
            _doe_user = value
        End Set
    End Property


    Private _dol_quantite As Decimal
    <Persistent("dol_quantite")> Public Property dol_quantite() As Decimal
        Get
            Return _dol_quantite
        End Get
        Set(ByVal value As Decimal)
            ' Decimal = compares numeric value and ignores scale. If 2.5 is stored and 2.50 is
            ' assigned, the setter returns early and the stored scale stays as it was.
            If _dol_quantite = value Then Return
            OnChanged("dol_quantite", dol_quantite, value)
            _dol_quantite = value
        End Set
    End Property

    Private _dol_quantiteArticle As Decimal
    <Persistent("dol_quantiteArticle")> Public Property dol_quantiteArticle() As Decimal
        Get
            Return _dol_quantiteArticle
        End Get
        Set(ByVal value As Decimal)
            If _dol_quantiteArticle = value Then Return
            OnChanged("dol_quantiteArticle", dol_quantiteArticle, value)
            _dol_quantiteArticle = value
        End Set
    End Property

    Private _dol_poids As Decimal
    <Persistent("dol_poids")> Public Property dol_poids() As Decimal
        Get
            Return _dol_poids
        End Get
        Set(ByVal value As Decimal)
            If _dol_poids = value Then Return
            OnChanged("dol_poids", dol_poids, value)
            _dol_poids = value
        End Set
    End Property

    Private _dol_designation As String
    <Persistent("dol_designation")> Public Property dol_designation() As String
        Get
            Return _dol_designation
        End Get
        Set(ByVal value As String)
            If _dol_designation = value Then Return
            OnChanged("dol_designation", dol_designation, value)
            _dol_designation = value
        End Set
    End Property

    Private _dol_prixHT As Decimal
    <Persistent("dol_prixHT")> Public Property dol_prixHT() As Decimal
        Get
            Return _dol_prixHT
        End Get
        Set(ByVal value As Decimal)
            If _dol_prixHT = value Then Return
            OnChanged("dol_prixHT", dol_prixHT, value)
            _dol_prixHT = value
        End Set
    End Property

    Private _dol_montantHT As Decimal
    ''' <summary>
    ''' This amount is stored on its own. No code here derives it from dol_prixHT and a quantity, so
    ''' it changes only when assigned.
    ''' </summary>
    <Persistent("dol_montantHT")> Public Property dol_montantHT() As Decimal
        Get
            Return _dol_montantHT
        End Get
        Set(ByVal value As Decimal)
            If _dol_montantHT = value Then Return
            OnChanged("dol_montantHT", dol_montantHT, value)
            _dol_montantHT = value
        End Set
    End Property

    Private _dol_ordre As Integer
    <Persistent("dol_ordre")> Public Property dol_ordre() As Integer
        Get
            Return _dol_ordre
        End Get
        Set(ByVal value As Integer)
            If _dol_ordre = value Then Return
            OnChanged("dol_ordre", dol_ordre, value)
            _dol_ordre = value
        End Set
    End Property

    Private _dol_commentaire As String
    <Persistent("dol_commentaire")> Public Property dol_commentaire() As String
        Get
            Return _dol_commentaire
        End Get
        Set(ByVal value As String)
            If _dol_commentaire = value Then Return
            OnChanged("dol_commentaire", dol_commentaire, value)
            _dol_commentaire = value
        End Set
    End Property

    Private _dol_niveaucomposant As Integer
    ''' <summary>
    ''' Like dot_code, this is a plain integer rather than an association, so linking a line to its
    ''' composed parent is by number only and XPO loads nothing from it.
    ''' </summary>
    <Persistent("dol_niveaucomposant")> Public Property dol_niveaucomposant() As Integer
        Get
            Return _dol_niveaucomposant
        End Get
        Set(ByVal value As Integer)
            If _dol_niveaucomposant = value Then Return
            OnChanged("dol_niveaucomposant", dol_niveaucomposant, value)
            _dol_niveaucomposant = value
        End Set
    End Property

    Private _dol_codeligne_compose As Integer
    <Persistent("dol_codeligne_compose")> Public Property dol_codeligne_compose() As Integer
        Get
            Return _dol_codeligne_compose
        End Get
        Set(ByVal value As Integer)
            If _dol_codeligne_compose = value Then Return
            OnChanged("dol_codeligne_compose", dol_codeligne_compose, value)
            _dol_codeligne_compose = value
        End Set
    End Property

    Private _ztmp_user As String
    ''' <summary>
    ''' Any value a caller assigns here is replaced in OnSaving, so the stored value is always the
    ''' login of the process that saved the object.
    ''' </summary>
    <Persistent("ztmp_user")> Public Property ztmp_user() As String
        Get
            Return _ztmp_user
        End Get
        Set(ByVal value As String)
            If _ztmp_user = value Then Return
            OnChanged("ztmp_user", ztmp_user, value)
            _ztmp_user = value
        End Set
    End Property

    Private _ztmp_statut As String
    ''' <summary>
    ''' This is free text: the class accepts any status string, including Nothing.
    ''' </summary>
    <Persistent("ztmp_statut")> Public Property ztmp_statut() As String
        Get
            Return _ztmp_statut
        End Get
        Set(ByVal value As String)
            If _ztmp_statut = value Then Return
            OnChanged("ztmp_statut", ztmp_statut, value)
            _ztmp_statut = value
        End Set
    End Property

    Private _ztmp_commentaire As String
    <Persistent("ztmp_commentaire")> Public Property ztmp_commentaire() As String
        Get
            Return _ztmp_commentaire
        End Get
        Set(ByVal value As String)
            If _ztmp_commentaire = value Then Return
            OnChanged("ztmp_commentaire", ztmp_commentaire, value)
            _ztmp_commentaire = value
        End Set
    End Property

    Private _dol_quantiteInitiale As Decimal
    <Persistent("dol_quantiteInitiale")> Public Property dol_quantiteInitiale() As Decimal
        Get
            Return _dol_quantiteInitiale
        End Get
        Set(ByVal value As Decimal)
            If _dol_quantiteInitiale = value Then Return
            OnChanged("dol_quantiteInitiale", dol_quantiteInitiale, value)
            _dol_quantiteInitiale = value
        End Set
    End Property

    Private _dol_poidsInitial As Decimal
    <Persistent("dol_poidsInitial")> Public Property dol_poidsInitial() As Decimal
        Get
            Return _dol_poidsInitial
        End Get
        Set(ByVal value As Decimal)
            If _dol_poidsInitial = value Then Return
            OnChanged("dol_poidsInitial", dol_poidsInitial, value)
            _dol_poidsInitial = value
        End Set
    End Property

    Private _ztmp_quantiteEcart As Decimal
    ''' <summary>
    ''' The gap values are stored, not computed. No code here works them out from
    ''' dol_quantiteInitiale, dol_quantite or the weights, so they change only when assigned.
    ''' </summary>
    <Persistent("ztmp_quantiteEcart")> Public Property ztmp_quantiteEcart() As Decimal
        Get
            Return _ztmp_quantiteEcart
        End Get
        Set(ByVal value As Decimal)
            If _ztmp_quantiteEcart = value Then Return
            OnChanged("ztmp_quantiteEcart", ztmp_quantiteEcart, value)
            _ztmp_quantiteEcart = value
        End Set
    End Property


    Private _ztmp_poidsEcart As Decimal
    ''' <summary>
    ''' This follows the same rules as ztmp_quantiteEcart, including the value-only Decimal
    ''' comparison in the setter.
    ''' </summary>
    <Persistent("ztmp_poidsEcart")> Public Property ztmp_poidsEcart() As Decimal
        Get
            Return _ztmp_poidsEcart
        End Get
        Set(ByVal value As Decimal)
            If _ztmp_poidsEcart = value Then Return
            OnChanged("ztmp_poidsEcart", ztmp_poidsEcart, value)
            _ztmp_poidsEcart = value
        End Set
    End Property


    Private _hie_code As HISTO_COMMANDE_ENTETE
    ''' <summary>
    ''' The hie_code column holds the key of the referenced HISTO_COMMANDE_ENTETE and is null when
    ''' the reference is Nothing. Any collection of these rows declared on that class must use the
    ''' same association name, so renaming one string means renaming both.
    ''' </summary>
    <Persistent("hie_code"), Association("ZTMP_HISTO_COMPAREHISTO_COMMANDE_ENTETE")> Public Property hie_code() As HISTO_COMMANDE_ENTETE
        Get
            Return _hie_code
        End Get
        Set(ByVal value As HISTO_COMMANDE_ENTETE)
            ' Reference setters compare with Is, which checks object identity. Assigning the same
            ' database row through a different instance, for example one loaded in another
            ' session, counts as a change and raises OnChanged.
            If _hie_code Is value Then Return
            OnChanged("hie_code", hie_code, value)
            _hie_code = value
        End Set
    End Property

    Private _hil_code As HISTO_COMMANDE_LIGNE
    ''' <summary>
    ''' This works the same way as hie_code; the hil_code column stores the key of the referenced
    ''' HISTO_COMMANDE_LIGNE.
    ''' </summary>
    <Persistent("hil_code"), Association("ZTMP_HISTO_COMPAREHISTO_COMMANDE_LIGNE")> Public Property hil_code() As HISTO_COMMANDE_LIGNE
        Get
            Return _hil_code
        End Get
        Set(ByVal value As HISTO_COMMANDE_LIGNE)
            If _hil_code Is value Then Return
            OnChanged("hil_code", hil_code, value)
            _hil_code = value
        End Set
    End Property

    Private _doe_code As ORDER.DOCENTETE
    ''' <summary>
    ''' The doe_* scalar properties above are separate stored copies and are not read through this
    ''' reference, so they keep their saved values whatever later happens to the referenced
    ''' document.
    ''' </summary>
    <Persistent("doe_code"), Association("ZTMP_HISTO_COMPAREDOCENTETE")> Public Property doe_code() As ORDER.DOCENTETE
        Get
            Return _doe_code
        End Get
        Set(ByVal value As ORDER.DOCENTETE)
            If _doe_code Is value Then Return
            OnChanged("doe_code", doe_code, value)
            _doe_code = value
        End Set
    End Property

    Private _cli_code As ORDER.CLIENT
    <Persistent("cli_code"), Association("ZTMP_HISTO_COMPARECLIENT")> Public Property cli_code() As ORDER.CLIENT
        Get
            Return _cli_code
        End Get
        Set(ByVal value As ORDER.CLIENT)
            If _cli_code Is value Then Return
            OnChanged("cli_code", cli_code, value)
            _cli_code = value
        End Set
    End Property

    Private _sit_code As ORDER.SITE
    <Persistent("sit_code"), Association("ZTMP_HISTO_COMPARESITE")> Public Property sit_code() As ORDER.SITE
        Get
            Return _sit_code
        End Get
        Set(ByVal value As ORDER.SITE)
            If _sit_code Is value Then Return
            OnChanged("sit_code", sit_code, value)
            _sit_code = value
        End Set
    End Property

    Private _dol_code As ORDER.DOCLIGNE
    ''' <summary>
    ''' Here dol_code is a reference, and its column holds the ORDER.DOCLIGNE key. VUE_PREPA_RECETTE
    ''' maps a column of the same name as a plain Integer.
    ''' </summary>
    <Persistent("dol_code"), Association("ZTMP_HISTO_COMPAREDOCLIGNE")> Public Property dol_code() As ORDER.DOCLIGNE
        Get
            Return _dol_code
        End Get
        Set(ByVal value As ORDER.DOCLIGNE)
            If _dol_code Is value Then Return
            OnChanged("dol_code", dol_code, value)
            _dol_code = value
        End Set
    End Property

    Private _art_code As ORDER.ARTICLE
    ''' <summary>
    ''' The art_code column holds the key of the ORDER.ARTICLE row. VUE_PREPA_RECETTE maps an
    ''' art_code column as a String instead.
    ''' </summary>
    <Persistent("art_code"), Association("ZTMP_HISTO_COMPAREARTICLE")> Public Property art_code() As ORDER.ARTICLE
        Get
            Return _art_code
        End Get
        Set(ByVal value As ORDER.ARTICLE)
            If _art_code Is value Then Return
            OnChanged("art_code", art_code, value)
            _art_code = value
        End Set
    End Property


    ''' <summary>
    ''' XPO runs this as the object is saved. The assignment goes through the property rather than
    ''' the backing field, so the change is tracked. When the same login saves again, the setter's
    ''' early return leaves the column untouched.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' Environment.UserName is the login of the OS account running the process, so the stored
        ' user reflects whoever runs the program rather than any value the caller chose.
        ztmp_user = Environment.UserName

    End Sub

    ''' <summary>
    ''' Without a session argument, XPO binds the object to its default session.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Pass the Session or UnitOfWork that should commit this object; it is then saved together
    ''' with that unit's other changes.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)

    End Sub

    ''' <summary>
    ''' String constants for the member names, usable in criteria text, sorting or change checks
    ''' instead of typed literals. The setters above pass their own literals, so renaming a member
    ''' means updating both places.
    ''' </summary>
    Public Class PropertyNames
        Public Const ztmp_code As String = "ztmp_code"
        Public Const doe_code As String = "doe_code"
        Public Const hil_code As String = "hil_code"
        Public Const dot_code As String = "dot_code"
        Public Const doe_piece As String = "doe_piece"
        Public Const doe_date As String = "doe_date"
        Public Const sit_code As String = "sit_code"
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
        Public Const dol_poids As String = "dol_poids"
        Public Const dol_designation As String = "dol_designation"
        Public Const dol_prixHT As String = "dol_prixHT"
        Public Const dol_montantHT As String = "dol_montantHT"
        Public Const dol_ordre As String = "dol_ordre"
        Public Const dol_commentaire As String = "dol_commentaire"
        Public Const dol_niveaucomposant As String = "dol_niveaucomposant"
        Public Const dol_codeligne_compose As String = "dol_codeligne_compose"
        Public Const ztmp_user As String = "ztmp_user"
        Public Const ztmp_statut As String = "ztmp_statut"
        Public Const ztmp_commentaire As String = "ztmp_commentaire"
        Public Const dol_quantiteInitiale As String = "dol_quantiteInitiale"
        Public Const dol_poidsInitial As String = "dol_poidsInitial"
        Public Const ztmp_quantiteEcart As String = "ztmp_quantiteEcart"
        Public Const ztmp_poidsEcart As String = "ztmp_poidsEcart"

        Public Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Shared factories of OperandProperty values for building criteria in code, for example New
    ''' BinaryOperator(Fields.ztmp_user, New OperandValue(name), BinaryOperatorType.Equal). Every
    ''' getter returns a new instance, so a caller that changes one operand cannot affect another.
    ''' </summary>
    Public Class Fields
        Public Sub New()
        End Sub

        Public Shared ReadOnly Property ztmp_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("ztmp_code")
            End Get
        End Property

        ''' <summary>
        ''' This operand names a reference member. In criteria it compares against the referenced
        ''' DOCENTETE object, and a dotted path beginning with doe_code reaches that object's own
        ''' members.
        ''' </summary>
        Public Shared ReadOnly Property doe_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_code")
            End Get
        End Property

        Public Shared ReadOnly Property hil_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("hil_code")
            End Get
        End Property

        Public Shared ReadOnly Property dot_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dot_code")
            End Get
        End Property

        Public Shared ReadOnly Property doe_piece() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_piece")
            End Get
        End Property

        ''' <summary>
        ''' An equality filter on this operand matches the full stored date and time. Matching a
        ''' whole day needs a range or a date function in the criteria.
        ''' </summary>
        Public Shared ReadOnly Property doe_date() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_date")
            End Get
        End Property

        Public Shared ReadOnly Property sit_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("sit_code")
            End Get
        End Property

        Public Shared ReadOnly Property doe_datelivraison() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_datelivraison")
            End Get
        End Property

        Public Shared ReadOnly Property doe_heurelivraison() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_heurelivraison")
            End Get
        End Property

        Public Shared ReadOnly Property doe_commentaire() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_commentaire")
            End Get
        End Property

        Public Shared ReadOnly Property doe_nbrePersonne() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_nbrePersonne")
            End Get
        End Property

        Public Shared ReadOnly Property doe_adulte() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_adulte")
            End Get
        End Property

        Public Shared ReadOnly Property doe_enfant() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_enfant")
            End Get
        End Property

        Public Shared ReadOnly Property doe_commentaireInterne() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_commentaireInterne")
            End Get
        End Property

        Public Shared ReadOnly Property doe_dateCreation() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_dateCreation")
            End Get
        End Property

        Public Shared ReadOnly Property doe_dateModif() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_dateModif")
            End Get
        End Property

        Public Shared ReadOnly Property doe_user() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("doe_user")
            End Get
        End Property

        Public Shared ReadOnly Property dol_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_code")
            End Get
        End Property

        Public Shared ReadOnly Property art_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("art_code")
            End Get
        End Property

        ''' <summary>
        ''' Decimal comparisons match by value, so a filter equal to 2.5 also matches a row stored
        ''' as 2.50.
        ''' </summary>
        Public Shared ReadOnly Property dol_quantite() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_quantite")
            End Get
        End Property

        Public Shared ReadOnly Property dol_quantiteArticle() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_quantiteArticle")
            End Get
        End Property

        Public Shared ReadOnly Property dol_poids() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_poids")
            End Get
        End Property

        Public Shared ReadOnly Property dol_designation() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_designation")
            End Get
        End Property

        Public Shared ReadOnly Property dol_prixHT() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_prixHT")
            End Get
        End Property

        Public Shared ReadOnly Property dol_montantHT() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_montantHT")
            End Get
        End Property

        Public Shared ReadOnly Property dol_ordre() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_ordre")
            End Get
        End Property

        Public Shared ReadOnly Property dol_commentaire() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_commentaire")
            End Get
        End Property

        Public Shared ReadOnly Property dol_niveaucomposant() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_niveaucomposant")
            End Get
        End Property

        Public Shared ReadOnly Property dol_codeligne_compose() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_codeligne_compose")
            End Get
        End Property

        Public Shared ReadOnly Property ztmp_user() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("ztmp_user")
            End Get
        End Property

        Public Shared ReadOnly Property ztmp_statut() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("ztmp_statut")
            End Get
        End Property

        Public Shared ReadOnly Property ztmp_commentaire() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("ztmp_commentaire")
            End Get
        End Property

        Public Shared ReadOnly Property dol_quantiteInitiale() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_quantiteInitiale")
            End Get
        End Property

        Public Shared ReadOnly Property dol_poidsInitial() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dol_poidsInitial")
            End Get
        End Property

        Public Shared ReadOnly Property ztmp_quantiteEcart() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("ztmp_quantiteEcart")
            End Get
        End Property

        ''' <summary>
        ''' Each string must equal the property name, which here also equals the column name. A
        ''' mismatch is not caught when the code compiles and shows up only when a query using it
        ''' runs.
        ''' </summary>
        Public Shared ReadOnly Property ztmp_poidsEcart() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("ztmp_poidsEcart")
            End Get
        End Property
    End Class

End Class
