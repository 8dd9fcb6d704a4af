''' <summary>
''' One column of a saved grid layout. It links to its PARAM_GRILLE only through the integer
''' prm_code, with no XPO association.
''' </summary>
<DevExpress.Xpo.Persistent("PARAM_LIGNE")>
Public Class PARAM_LIGNE
    Inherits DevExpress.Xpo.XPBaseObject

    ''' <summary>
    ''' Creates a line without passing a session, leaving XPO to choose one. saveLignes uses the
    ''' full constructor below instead.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Binds the line to the given session. A line created in a UnitOfWork is inserted on that
    ''' unit's next CommitChanges.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' saveLignes passes the column FieldName as colLibelle.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session, prmCode As Integer, colName As String, colLibelle As String, colAffiche As Boolean, visibleIndex As Integer, unbound As Boolean)
        ' For a new object, the XPO base constructor calls AfterConstruction, so prl_dateCreation
        ' and prl_user are stamped before the column values below are copied in.
        MyBase.New(session)
        ' This integer is the only link to the owning layout. saveLignes passes the layout's own
        ' prm_code, so the layout must already hold its generated key, or the line would be
        ' attached to code 0.
        Me.prm_code = prmCode
        Me.prl_colonne = colName
        Me.prl_libelle = colLibelle
        Me.prl_affiche = colAffiche
        Me.prl_visibleIndex = visibleIndex
        Me.prl_unbound = unbound
    End Sub
    ''' <summary>
    ''' Not called for lines loaded from the database, so prl_dateCreation keeps the first creation
    ''' time. The prl_user set here is replaced by OnSaving on the first commit.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        prl_dateCreation = Now
        prl_user = System.Environment.UserName
    End Sub
    ''' <summary>
    ''' Runs on every save, so prl_user holds the last writer.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ' Only modified objects are saved. Every setter returns early on an equal value, so a line
        ' whose visibility and index did not change in saveLignes or remettreLignesBase is not
        ' saved again, and its prl_dateModif keeps its old value.
        prl_dateModif = Now
        prl_user = System.Environment.UserName
    End Sub
    Private _prl_code As Integer
    ''' <summary>
    ''' Key(True) makes XPO generate prl_code when the line is first committed, and until then it is
    ''' 0. remettreLignesBase uses this value to find the same line again in another session.
    ''' </summary>
    <DevExpress.Xpo.Key(True)>
    <DevExpress.Xpo.Persistent("prl_code")>
    Public Property prl_code() As Integer
        Get
            Return _prl_code
        End Get
        Set(ByVal value As Integer)
            If _prl_code = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_code"
            OnChanged(changedPropertyName, _prl_code, value)
            _prl_code = value
        End Set
    End Property



    ''' <summary>
    ''' saveLignes looks a line up by this value plus prl_colonne and updates the first match it
    ''' finds.
    ''' </summary>
    Private _prm_code As Integer
    ''' <summary>
    ''' Many lines share one prm_code, one per column Name as saveLignes creates them. For example,
    ''' a grid with 5 columns saved once yields 5 lines with this prm_code and 5 distinct
    ''' prl_colonne values.
    ''' </summary>
    <DevExpress.Xpo.Persistent("prm_code")>
    Public Property prm_code() As Integer
        Get
            Return _prm_code
        End Get
        Set(ByVal value As Integer)
            If _prm_code = value Then
                Return
            End If
            Dim changedPropertyName As String = "prm_code"
            OnChanged(changedPropertyName, _prm_code, value)
            _prm_code = value
        End Set
    End Property

    ''' <summary>
    ''' Holds GridColumn.Name, which is the lookup key within a layout.
    ''' </summary>
    Private _prl_colonne As String
    ''' <summary>
    ''' Only newly created lines receive this value. saveLignes never changes it, so a line keeps
    ''' the Name it was first saved under.
    ''' </summary>
    <DevExpress.Xpo.Persistent("prl_colonne")>
    Public Property prl_colonne() As String
        Get
            Return _prl_colonne
        End Get
        Set(ByVal value As String)
            If _prl_colonne = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_colonne"
            OnChanged(changedPropertyName, _prl_colonne, value)
            _prl_colonne = value
        End Set
    End Property

    ''' <summary>
    ''' saveLignes copies this from GridColumn.Visible, and remettreLignesBase writes it back
    ''' together with prl_visibleIndex. These are the only column fields either method updates on an
    ''' existing line.
    ''' </summary>
    Private _prl_affiche As Boolean
    <DevExpress.Xpo.Persistent("prl_affiche")>
    Public Property prl_affiche() As Boolean
        Get
            Return _prl_affiche
        End Get
        Set(ByVal value As Boolean)
            If _prl_affiche = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_affiche"
            OnChanged(changedPropertyName, _prl_affiche, value)
            _prl_affiche = value
        End Set
    End Property

    ''' <summary>
    ''' Holds System.Environment.UserName, the account running the process, first from
    ''' AfterConstruction and then from each save.
    ''' </summary>
    Private _prl_user As String
    <DevExpress.Xpo.Persistent("prl_user")>
    Public Property prl_user() As String
        Get
            Return _prl_user
        End Get
        Set(ByVal value As String)
            If _prl_user = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_user"
            OnChanged(changedPropertyName, _prl_user, value)
            _prl_user = value
        End Set
    End Property

    ''' <summary>
    ''' In this file it is set only in AfterConstruction, from the local clock through Now.
    ''' </summary>
    Private _prl_dateCreation As Date
    <DevExpress.Xpo.Persistent("prl_dateCreation")>
    Public Property prl_dateCreation() As Date
        Get
            Return _prl_dateCreation
        End Get
        Set(ByVal value As Date)
            If _prl_dateCreation = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_dateCreation"
            OnChanged(changedPropertyName, _prl_dateCreation, value)
            _prl_dateCreation = value
        End Set
    End Property

    ''' <summary>
    ''' Set from the local clock in OnSaving, so it records the last save that included this line,
    ''' not necessarily the last time the grid was rearranged.
    ''' </summary>
    Private _prl_dateModif As Date
    <DevExpress.Xpo.Persistent("prl_dateModif")>
    Public Property prl_dateModif() As Date
        Get
            Return _prl_dateModif
        End Get
        Set(ByVal value As Date)
            If _prl_dateModif = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_dateModif"
            OnChanged(changedPropertyName, _prl_dateModif, value)
            _prl_dateModif = value
        End Set
    End Property
    ''' <summary>
    ''' Filled from GridColumn.FieldName, not from a caption.
    ''' </summary>
    Private _prl_libelle As String
    ''' <summary>
    ''' Like prl_colonne, it is written only when the line is created. If the FieldName behind the
    ''' same column Name changes later, this value is not updated.
    ''' </summary>
    <DevExpress.Xpo.Persistent("prl_libelle")>
    Public Property prl_libelle() As String
        Get
            Return _prl_libelle
        End Get
        Set(ByVal value As String)
            If _prl_libelle = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_libelle"
            OnChanged(changedPropertyName, _prl_libelle, value)
            _prl_libelle = value
        End Set
    End Property
    ''' <summary>
    ''' Copied from GridColumn.VisibleIndex, which is -1 for a hidden column.
    ''' </summary>
    Private _prl_visibleIndex As Integer
    ''' <summary>
    ''' Example: a grid showing columns A, B and C with D hidden stores 0, 1, 2 and -1, and D gets
    ''' prl_affiche False. remettreLignesBase writes these numbers back unchanged.
    ''' </summary>
    <DevExpress.Xpo.Persistent("prl_visibleIndex")>
    Public Property prl_visibleIndex() As Integer
        Get
            Return _prl_visibleIndex
        End Get
        Set(ByVal value As Integer)
            If _prl_visibleIndex = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_visibleIndex"
            OnChanged(changedPropertyName, _prl_visibleIndex, value)
            _prl_visibleIndex = value
        End Set
    End Property
    ''' <summary>
    ''' True when the column's UnboundType is anything other than Bound. It is set only when the
    ''' line is created.
    ''' </summary>
    Private _prl_unbound As Boolean
    <DevExpress.Xpo.Persistent("prl_unbound")>
    Public Property prl_unbound() As Boolean
        Get
            Return _prl_unbound
        End Get
        Set(ByVal value As Boolean)
            If _prl_unbound = value Then
                Return
            End If
            Dim changedPropertyName As String = "prl_unbound"
            OnChanged(changedPropertyName, _prl_unbound, value)
            _prl_unbound = value
        End Set
    End Property

    ''' <summary>
    ''' Each constant must spell its property's name exactly. A mismatch is not caught at compile
    ''' time and only shows up when a criterion built from it is evaluated.
    ''' </summary>
    Public Class PropertyNames
        Public Const prl_code As String = "prl_code"
        Public Const prm_code As String = "prm_code"
        Public Const prl_colonne As String = "prl_colonne"
        Public Const prl_affiche As String = "prl_affiche"
        Public Const prl_user As String = "prl_user"
        Public Const prl_dateCreation As String = "prl_dateCreation"
        Public Const prl_dateModif As String = "prl_dateModif"
        Public Const prl_libelle As String = "prl_libelle"
        Public Const prl_visibleIndex As String = "prl_visibleIndex"
        Public Const prl_unbound As String = "prl_unbound"
    End Class

    ''' <summary>
    ''' Each access returns a new OperandProperty, so criteria built from it share no state.
    ''' PARAM_GRILLE spells the same names as string literals in its BinaryOperator criteria on this
    ''' class.
    ''' </summary>
    Public Class Fields
        Public Shared ReadOnly Property prl_code As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_code")
            End Get
        End Property
        Public Shared ReadOnly Property prm_code As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prm_code")
            End Get
        End Property
        Public Shared ReadOnly Property prl_colonne As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_colonne")
            End Get
        End Property
        Public Shared ReadOnly Property prl_affiche As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_affiche")
            End Get
        End Property
        Public Shared ReadOnly Property prl_user As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_user")
            End Get
        End Property
        Public Shared ReadOnly Property prl_dateCreation As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_dateCreation")
            End Get
        End Property
        Public Shared ReadOnly Property prl_dateModif As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_dateModif")
            End Get
        End Property
        Public Shared ReadOnly Property prl_libelle As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_libelle")
            End Get
        End Property
        Public Shared ReadOnly Property prl_visibleIndex As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_visibleIndex")
            End Get
        End Property
        Public Shared ReadOnly Property prl_unbound As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("prl_unbound")
            End Get
        End Property
    End Class

End Class
