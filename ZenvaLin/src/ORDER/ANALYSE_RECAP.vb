' Maps one flat record to a database table through XPO: an employee number and name, year, week,
' month text, a date, an operation label, ten decimal quantities, a user name and a timestamp
' string. Each property returns its backing field and writes through SetPropertyValue, which is
' how the session learns of changes before a commit. The class holds no logic of its own. Records
' are loaded or created through a Session and then read or filled property by property.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core.MyTypes


Namespace ORDER
Public Class ANALYSE_RECAP
    Inherits XPBaseObject
#Region "Member Declarations"

    ''' <summary>
    ''' Backing fields hold the values the properties expose. Assigning a field directly skips
    ''' SetPropertyValue, so the session is not told of the change.
    ''' </summary>
    Dim fpor_id As Long
    Dim fpor_employe As Integer
    Dim fpor_nomcomplet As String
    Dim fpor_annee As Integer
    Dim fpor_semaine As Integer
    Dim fpor_mois As String
    Dim fpor_date As DateTime
    Dim fpor_operation As String
    Dim fpor_Heures As Decimal
    Dim fpor_Heurescontroles As Decimal
    Dim fpor_Heurestrav As Decimal
    Dim fpor_Heuressup As Decimal
    Dim fpor_Heuresrecup As Decimal
    Dim fpor_Heuresabsences As Decimal
    Dim fpor_Heurescongespayes As Decimal
    Dim fpor_Heuresjoursferies As Decimal
    Dim fpor_Heurespont As Decimal
    Dim fpor_Heuresecart As Decimal
    Dim fpor_user As String
    Dim fpour_timestamp As String

#End Region
#Region "Properties"
    ''' <summary>
    ''' Key(True) makes the data store generate por_id on first save, so a new object keeps 0 here
    ''' until it is committed.
    ''' </summary>
    <Key(True)>
    Public Property por_id() As Long
        Get
            Return fpor_id
        End Get
        Set(ByVal Value As Long)
            ' SetPropertyValue compares the new value with the field and assigns it. It raises the
            ' change notification under the given member name only when the two differ.
            SetPropertyValue("por_id", fpor_id, Value)
        End Set
    End Property
    Public Property por_employe() As Integer
        Get
            Return fpor_employe
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("por_employe", fpor_employe, Value)
        End Set
    End Property
    ''' <summary>
    ''' Size(70) sets the string column width; string properties without a Size attribute get XPO's
    ''' default width.
    ''' </summary>
    <Size(70)>
    Public Property por_nomcomplet As String
        Get
            Return fpor_nomcomplet
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("por_nomcomplet", fpor_nomcomplet, Value)
        End Set
    End Property
    Public Property por_annee() As Integer
        Get
            Return fpor_annee
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("por_annee", fpor_annee, Value)
        End Set
    End Property
    Public Property por_semaine() As Integer
        Get
            Return fpor_semaine
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("por_semaine", fpor_semaine, Value)
        End Set
    End Property
    ''' <summary>
    ''' The month is kept as text of up to 10 characters, separate from the integer year and week.
    ''' Nothing in the class ties the three together or checks them against por_date.
    ''' </summary>
    <Size(10)>
    Public Property por_mois As String
        Get
            Return fpor_mois
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("por_mois", fpor_mois, Value)
        End Set
    End Property
    Public Property por_date() As DateTime
        Get
            Return fpor_date
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("por_date", fpor_date, Value)
        End Set
    End Property
    <Size(50)>
    Public Property por_operation As String
        Get
            Return fpor_operation
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("por_operation", fpor_operation, Value)
        End Set
    End Property
    ''' <summary>
    ''' The ten decimal members share this pattern and no constraint: nothing here checks that any
    ''' of them sum to, or stay within, another.
    ''' </summary>
    Public Property por_Heures() As Decimal
        Get
            Return fpor_Heures
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heures", fpor_Heures, Value)
        End Set
    End Property
    Public Property por_Heurescontroles() As Decimal
        Get
            Return fpor_Heurescontroles
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heurescontroles", fpor_Heurescontroles, Value)
        End Set
    End Property
    Public Property por_Heurestrav() As Decimal
        Get
            Return fpor_Heurestrav
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heurestrav", fpor_Heurestrav, Value)
        End Set
    End Property
    Public Property por_Heuressup() As Decimal
        Get
            Return fpor_Heuressup
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heuressup", fpor_Heuressup, Value)
        End Set
    End Property
    Public Property por_Heuresrecup() As Decimal
        Get
            Return fpor_Heuresrecup
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heuresrecup", fpor_Heuresrecup, Value)
        End Set
    End Property
    Public Property por_Heuresabsences() As Decimal
        Get
            Return fpor_Heuresabsences
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heuresabsences", fpor_Heuresabsences, Value)
        End Set
    End Property
    Public Property por_Heurescongespayes() As Decimal
        Get
            Return fpor_Heurescongespayes
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heurescongespayes", fpor_Heurescongespayes, Value)
        End Set
    End Property
    Public Property por_Heuresjoursferies() As Decimal
        Get
            Return fpor_Heuresjoursferies
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heuresjoursferies", fpor_Heuresjoursferies, Value)
        End Set
    End Property
    Public Property por_Heurespont() As Decimal
        Get
            Return fpor_Heurespont
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heurespont", fpor_Heurespont, Value)
        End Set
    End Property
    Public Property por_Heuresecart() As Decimal
        Get
            Return fpor_Heuresecart
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("por_Heuresecart", fpor_Heuresecart, Value)
        End Set
    End Property
    <Size(50)>
    Public Property por_user As String
        Get
            Return fpor_user
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("por_user", fpor_user, Value)
        End Set
    End Property
    ''' <summary>
    ''' The timestamp is stored as a string of at most 10 characters rather than a DateTime. Its
    ''' name starts with pour_ unlike the other members, and the name passed to SetPropertyValue
    ''' matches it.
    ''' </summary>
    <Size(10)>
    Public Property pour_timestamp As String
        Get
            Return fpour_timestamp
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("pour_timestamp", fpour_timestamp, Value)
        End Set
    End Property


#End Region

    ''' <summary>
    ''' XPO calls this constructor when it materialises a stored row as well as when code creates an
    ''' object, so anything placed here would also run on every load.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    ''' <summary>
    ''' Runs only for objects created in code, not for loaded ones. It sets nothing, so a new record
    ''' starts with zeros, Nothing strings and DateTime.MinValue in por_date.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
#Region "Methods"

#End Region

End Class
End Namespace
