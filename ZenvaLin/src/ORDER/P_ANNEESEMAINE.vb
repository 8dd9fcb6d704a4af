' Maps a day range to a week number and year: each row holds cas_annee, cas_semaine and the first
' and last day of its range. PRODUCTION.pro_date looks up the row whose range contains a date,
' with both ends inclusive, and copies that row's week and year.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Namespace ORDER
    Public Class P_ANNEESEMAINE
        Inherits XPBaseObject

#Region "Implementation"

        Private fcas_code As Integer
        ''' <summary>
        ''' The key is generated, so several rows may carry the same year and week; nothing here
        ''' enforces unique or non-overlapping ranges.
        ''' </summary>
        <Key(True)>
        Public Property cas_code() As Integer
            Get
                Return fcas_code
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("cas_code", fcas_code, Value)
            End Set
        End Property

        Private fcas_annee As Integer
        Public Property cas_annee() As Integer
            Get
                Return Me.fcas_annee
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("cas_annee", fcas_annee, Value)
            End Set
        End Property


        Private fcas_semaine As Integer
        Public Property cas_semaine() As Integer
            Get
                Return Me.fcas_semaine
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("cas_semaine", fcas_semaine, Value)
            End Set
        End Property

        ''' <summary>
        ''' The lookup compares this value and cas_dernierjour with LessOrEqual and GreaterOrEqual
        ''' against the full DateTime, including the time of day. The stored times therefore decide
        ''' whether dates on the first and last day match.
        ''' </summary>
        Private fcas_premierjour As DateTime
        Public Property cas_premierjour() As DateTime
            Get
                Return Me.fcas_premierjour
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("cas_premierjour", fcas_premierjour, Value)
            End Set
        End Property

        Private fcas_dernierjour As DateTime
        Public Property cas_dernierjour() As DateTime
            Get
                Return Me.fcas_dernierjour
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("cas_dernierjour", fcas_dernierjour, Value)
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
