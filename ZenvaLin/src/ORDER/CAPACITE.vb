' Persists capacity for one operation code in a given year and week, with start and end dates,
' available time and two computed totals. MajTempsProd refreshes those totals by summing recorded
' production time and planned order load for the same year, week and operation code, then commits
' the unit of work. The operation is held here as a string, and both sums match the ope_code
' column of PRODUCTION and OFAB_LIGNE_CHARGE by value.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Namespace ORDER
    Public Class CAPACITE
        Inherits XPBaseObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private fcap_code As Integer
        <Key(True)>
        Public Property cap_code() As Integer
            Get
                Return fcap_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("cap_code", fcap_code, value)
            End Set
        End Property

        Private fcap_date As DateTime
        Public Property cap_date() As DateTime
            Get
                Return fcap_date
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue(Of DateTime)("cap_date", fcap_date, value)
            End Set
        End Property

        Private fcap_annee As Integer
        Public Property cap_annee() As Integer
            Get
                Return fcap_annee
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("cap_annee", fcap_annee, value)
            End Set
        End Property

        Private fcap_semaine As Integer
        Public Property cap_semaine() As Integer
            Get
                Return fcap_semaine
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("cap_semaine", fcap_semaine, value)
            End Set
        End Property

        Private fcap_temps As Decimal
        Public Property cap_temps() As Decimal
            Get
                Return fcap_temps
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("cap_temps", fcap_temps, value)
            End Set
        End Property

        Private fpsc_code As Integer
        Public Property psc_code() As Integer
            Get
                Return fpsc_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("psc_code", fpsc_code, value)
            End Set
        End Property


        Private fcap_datefin As Date
        Public Property cap_datefin() As Date
            Get
                Return fcap_datefin
            End Get
            Set(ByVal value As Date)
                SetPropertyValue(Of Date)("cap_datefin", fcap_datefin, value)
            End Set
        End Property

        ''' <summary>
        ''' This is stored as a string, unlike the OPERATION reference in ARTICLE_GAMME, and is
        ''' compared as-is against ope_code in the summed tables.
        ''' </summary>
        Private fope_code As String
        Public Property ope_code() As String
            Get
                Return fope_code
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("ope_code", fope_code, value)
            End Set
        End Property

        Private fcap_tempsOF As Decimal
        Public Property cap_tempsOF() As Decimal
            Get
                Return fcap_tempsOF
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("cap_tempsOF", fcap_tempsOF, value)
            End Set
        End Property

        Private fcap_tempsProd As Decimal
        Public Property cap_tempsProd() As Decimal
            Get
                Return fcap_tempsProd
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("cap_tempsProd", fcap_tempsProd, value)
            End Set
        End Property

        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        ''' <summary>
        ''' Both totals are recomputed from scratch on each call, so rerunning it after new
        ''' production or load rows needs only the same year, week and ope_code on this object. For
        ''' example, matching production rows of 2.5 and 4 set cap_tempsProd to 6.5.
        ''' </summary>
        Sub MajTempsProd(uow1 As UnitOfWork)
            Dim _vue As New XPView(uow1, GetType(PRODUCTION))

            _vue.AddProperty("TempsProd", "sum(pro_temps)", False, True, SortDirection.None)
            ' The three equality tests are combined with And, so a row that differs in year, week
            ' or operation code is left out of the sum.
            _vue.Criteria = CriteriaOperator.And(New BinaryOperator("pro_annee", Me.cap_annee),
                                        New BinaryOperator("pro_semaine", Me.cap_semaine),
                                        New BinaryOperator("ope_code", Me.ope_code))
            If _vue.Count = 0 Then
                cap_tempsProd = 0
            Else
                cap_tempsProd = CDec(_vue(0)("TempsProd"))
            End If

            ' Planned load follows the same pattern, read from OFAB_LIGNE_CHARGE.ofc_temps and
            ' matched on that table's own year and week columns.
            Dim _vue2 As New XPView(uow1, GetType(OFAB_LIGNE_CHARGE))
            _vue2.AddProperty("TempsCharge", "sum(ofc_temps)", False, True, SortDirection.None)
            _vue2.Criteria = CriteriaOperator.And(New BinaryOperator("ofc_annee", Me.cap_annee),
                                        New BinaryOperator("ofc_semaine", Me.cap_semaine),
                                        New BinaryOperator("ope_code", Me.ope_code))
            If _vue2.Count = 0 Then
                cap_tempsOF = 0
            Else
                Me.cap_tempsOF = CDec(_vue2(0)("TempsCharge"))
            End If

            ' This commits every pending change in uow1, not only the two totals set here, so
            ' calling it inside a larger edit saves that edit too. This object's own changes are
            ' saved only if it belongs to uow1.
            uow1.CommitChanges()
        End Sub

    End Class
End Namespace
