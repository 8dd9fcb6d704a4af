' Holds one day's settings within a SEMAINE_TYPE. These are a day number and label (numJour,
' libJour), a DateTime heureFinCde, a second day number and label (numJourCde, libJourCde), and an
' integer delaiJourLiv. Each row points to its SEMAINE_TYPE through an association whose other end
' is SEMAINE_TYPE.SEMAINE_PARAMs, so a type's rows can be read from that collection.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Namespace ORDER
    Public Class SEMAINE_PARAM
        Inherits XPBaseObject

#Region "Implementation"

        Private fsp_code As Integer
        ''' <summary>
        ''' The key is generated, and rows are identified by sp_code, not by day number, so one type
        ''' may hold duplicate numJour values.
        ''' </summary>
        <Key(True)>
        Public Property sp_code() As Integer
            Get
                Return Me.fsp_code
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("sp_code", fsp_code, Value)
            End Set
        End Property

        Private fts_code As SEMAINE_TYPE
        ''' <summary>
        ''' Setting ts_code through SetPropertyValue makes XPO move the row from the old type's
        ''' SEMAINE_PARAMs to the new one's; assigning Nothing detaches it.
        ''' </summary>
        <Association("SEMAINE_PARAMReferencesSEMAINE_TYPE")>
        Public Property ts_code() As SEMAINE_TYPE
            Get
                Return Me.fts_code
            End Get
            Set(ByVal Value As SEMAINE_TYPE)
                SetPropertyValue("ts_code", fts_code, Value)
            End Set
        End Property

        Private fnumJour As Integer
        Public Property numJour() As Integer
            Get
                Return Me.fnumJour
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("numJour", fnumJour, Value)
            End Set
        End Property


        ''' <summary>
        ''' With no Size attribute, libJour and libJourCde use XPO's default string column length.
        ''' </summary>
        Private flibJour As String
        Public Property libJour() As String
            Get
                Return Me.flibJour
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("libJour", flibJour, Value)
            End Set
        End Property

        ''' <summary>
        ''' heureFinCde is a full DateTime, so its date part is stored along with the time.
        ''' </summary>
        Private fheureFinCde As DateTime
        Public Property heureFinCde() As DateTime
            Get
                Return Me.fheureFinCde
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("heureFinCde", fheureFinCde, Value)
            End Set
        End Property


        Private fnumJourCde As Integer
        Public Property numJourCde() As Integer
            Get
                Return Me.fnumJourCde
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("numJourCde", fnumJourCde, Value)
            End Set
        End Property

        Private flibJourCde As String
        Public Property libJourCde() As String
            Get
                Return Me.flibJourCde
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("libJourCde", flibJourCde, Value)
            End Set
        End Property


        ''' <summary>
        ''' delaiJourLiv is a plain integer with no range check.
        ''' </summary>
        Private fdelaiJourLiv As Integer
        Public Property delaiJourLiv() As Integer
            Get
                Return Me.fdelaiJourLiv
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("delaiJourLiv", fdelaiJourLiv, Value)
            End Set
        End Property


#End Region

#Region "Constructor"
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
#End Region


    End Class
End Namespace
