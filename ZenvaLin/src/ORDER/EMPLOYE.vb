' Maps an employee row for XPO: code, names, initials, a clock-in flag, the last OF and OP codes,
' a service and a psc_code number. The service reference and the PRODUCTIONs collection are XPO
' association ends, so code can navigate from an employee to its service and to its production
' entries. PointageEnCours queries a caller-supplied unit of work for this employee's production
' entry that has no end date yet.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace ORDER
Public Class EMPLOYE
    Inherits XPBaseObject

    Private femp_code As String
    Private femp_nom As String
    Private femp_prenom As String
    Private femp_initiales As String
    Private femp_pointe As Boolean
    Private femp_lastOF As String
    Private femp_lastOP As String
    Private fems_code As EMPLOYESERVICE
    Private fpsc_code As Integer

    ''' <summary>
    ''' Key() without True means the code is not generated: it must be set before the first commit
    ''' and is at most 30 characters.
    ''' </summary>
    <Key()>
    <Size(30)>
    Public Property emp_code() As String
        Get
            Return femp_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("emp_code", femp_code, value)
        End Set
    End Property

    Public Property emp_nom() As String
        Get
            Return femp_nom
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("emp_nom", femp_nom, value)
        End Set
    End Property

    Public Property emp_prenom() As String
        Get
            Return femp_prenom
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("emp_prenom", femp_prenom, value)
        End Set
    End Property

    <Size(10)>
    Public Property emp_initiales() As String
        Get
            Return femp_initiales
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("emp_initiales", femp_initiales, value)
        End Set
    End Property

    Public Property emp_pointe() As Boolean
        Get
            Return femp_pointe
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("emp_pointe", femp_pointe, value)
        End Set
    End Property

    <Size(30)>
    Public Property emp_lastOF() As String
        Get
            Return femp_lastOF
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("emp_lastOF", femp_lastOF, value)
        End Set
    End Property

    <Size(30)>
    Public Property emp_lastOP() As String
        Get
            Return femp_lastOP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("emp_lastOP", femp_lastOP, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO pairs this end with EMPLOYESERVICE.EMPLOYEs by the association name string, so renaming
    ''' it on only one side breaks the link.
    ''' </summary>
    <Association("EMPLOYEReferencesEMPLOYESERVICE")>
    Public Property ems_code() As EMPLOYESERVICE
        Get
            Return fems_code
        End Get
        Set(ByVal value As EMPLOYESERVICE)
            SetPropertyValue(Of EMPLOYESERVICE)("ems_code", fems_code, value)
        End Set
    End Property

    Public Property psc_code() As Integer
        Get
            Return fpsc_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("psc_code", fpsc_code, value)
        End Set
    End Property

    ''' <summary>
    ''' GetCollection loads, on first access, the PRODUCTION rows whose employee reference points at
    ''' this object, through the association named the same on both ends.
    ''' </summary>
    <Association("PRODUCTIONReferencesEMPLOYE", GetType(PRODUCTION))>
    Public ReadOnly Property PRODUCTIONs() As XPCollection(Of PRODUCTION)
        Get
            Return GetCollection(Of PRODUCTION)("PRODUCTIONs")
        End Get
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez placer ici le code d'initialisation
    End Sub

    ''' <summary>
    ''' VB's &amp; operator turns Nothing into an empty string, so a missing part never throws. For
    ''' example, emp_nom "X" with emp_prenom Nothing gives "X ".
    ''' </summary>
    Public ReadOnly Property NomComplet() As String
        Get
            Return emp_nom & " " & emp_prenom
        End Get
    End Property

    ''' <summary>
    ''' defin si operateur a pointe
    ''' </summary>
    Function PointageEnCours(uow1 As UnitOfWork) As PRODUCTION
        ' Matches rows on emp_code with a null pro_datefin, meaning production that was started
        ' but not closed. FindObject returns one such row, or Nothing when none is open; if
        ' several are open, only one of them comes back.
        Return uow1.FindObject(Of PRODUCTION)(CriteriaOperator.And(New BinaryOperator("emp_code", emp_code), New NullOperator("pro_datefin")))
    End Function

End Class
End Namespace
