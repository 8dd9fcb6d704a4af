' Maps the DOCSTATUT table as a lightweight XPO object whose key is assigned by the caller, and
' exposes the DOCENTETE rows that reference it. Each setter returns early on an unchanged value
' and otherwise reports the change through OnChanged before storing it. The nested PropertyNames
' and Fields classes give string and criteria-operand forms of the member names for building
' queries.
Namespace ORDER
<DevExpress.Xpo.Persistent("DOCSTATUT")>
Public Class DOCSTATUT
    Inherits DevExpress.Xpo.XPLiteObject

    ''' <summary>
    ''' Without a session argument the object binds to XPO's default session.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false.
    End Sub

    ''' <summary>
    ''' Key(False) means XPO does not generate dst_code; it must be set to a unique value before the
    ''' object is saved.
    ''' </summary>
    <DevExpress.Xpo.Persistent("dst_code"), DevExpress.Xpo.Key(False)>
    Public Property dst_code() As Integer
        Get
            Return _dst_code
        End Get
        Set(ByVal value As Integer)
            If _dst_code = value Then
                Return
            End If
            ' The getter is read here, before the assignment below, so OnChanged receives the old
            ' value; swapping the two lines would report the new value as both old and new.
            OnChanged("dst_code", dst_code, value)
            _dst_code = value
        End Set
    End Property
    Private _dst_code As Integer


    ''' <summary>
    ''' Size(30) limits the mapped column to 30 characters.
    ''' </summary>
    <DevExpress.Xpo.Persistent("dst_libelle"), DevExpress.Xpo.Size(30)>
    Public Property dst_libelle() As String
        Get
            Return _dst_libelle
        End Get
        Set(ByVal value As String)
            ' VB string equality treats Nothing and an empty string as equal, so assigning "" over
            ' Nothing returns here and raises no change.
            If _dst_libelle = value Then
                Return
            End If
            OnChanged("dst_libelle", dst_libelle, value)
            _dst_libelle = value
        End Set
    End Property
    Private _dst_libelle As String


    <DevExpress.Xpo.Persistent("dot_code")>
    Public Property dot_code() As Integer
        Get
            Return _dot_code
        End Get
        Set(ByVal value As Integer)
            If _dot_code = value Then
                Return
            End If
            OnChanged("dot_code", dot_code, value)
            _dot_code = value
        End Set
    End Property
    Private _dot_code As Integer


    <DevExpress.Xpo.Persistent("dst_ordre")>
    Public Property dst_ordre() As Integer
        Get
            Return _dst_ordre
        End Get
        Set(ByVal value As Integer)
            If _dst_ordre = value Then
                Return
            End If
            OnChanged("dst_ordre", dst_ordre, value)
            _dst_ordre = value
        End Set
    End Property
    Private _dst_ordre As Integer


    ''' <summary>
    ''' GetCollection loads, on first access, the DOCENTETE rows whose reference under this
    ''' association name points to this status.
    ''' </summary>
    <DevExpress.Xpo.Association("DOCENTETEReferencesDOCSTATUT", GetType(DOCENTETE))>
    Public ReadOnly Property DOCENTETEs() As DevExpress.Xpo.XPCollection(Of DOCENTETE)
        Get
            Return GetCollection(Of DOCENTETE)("DOCENTETEs")
        End Get
    End Property

    ''' <summary>
    ''' The constants must equal the property names exactly, since string-based XPO calls resolve
    ''' members by name; a rename must update both.
    ''' </summary>
    Public Class PropertyNames
        Public Const dst_code As String = "dst_code"
        Public Const dst_libelle As String = "dst_libelle"
        Public Const dot_code As String = "dot_code"
        Public Const dst_ordre As String = "dst_ordre"

    End Class

    Public Class Fields
        ''' <summary>
        ''' Each access builds a new operand for criteria, e.g. New
        ''' BinaryOperator(DOCSTATUT.Fields.dst_ordre, 1, BinaryOperatorType.Greater).
        ''' </summary>
        Public Shared ReadOnly Property dst_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dst_code")
            End Get
        End Property

        Public Shared ReadOnly Property dst_libelle() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dst_libelle")
            End Get
        End Property

        Public Shared ReadOnly Property dot_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dot_code")
            End Get
        End Property

        Public Shared ReadOnly Property dst_ordre() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("dst_ordre")
            End Get
        End Property

    End Class

End Class
End Namespace
