' Records one production entry as an XPO object: the EMPLOYE, OFAB, CLIENT and OPERATION involved,
' its dates, time, rate and amount. Setting pro_date on a live object also fills pro_annee and
' pro_semaine. It first looks for a P_ANNEESEMAINE row in the same session, and otherwise uses
' FonctionsDate.NumSemaine and the calendar year. New objects get their creation and modification
' stamps in AfterConstruction. Every setter goes through SetPropertyValue so that the session sees
' the change.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Linq.Helpers
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.ORDER
Namespace ORDER
    Public Class PRODUCTION
        Inherits XPBaseObject

#Region "Implementation"
        Private fpro_code As Integer
        ''' <summary>
        ''' Key(True) lets XPO generate pro_code on save, so a new object holds zero until then.
        ''' </summary>
        <Key(True)>
        Public Property pro_code() As Integer
            Get
                Return Me.fpro_code
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("pro_code", fpro_code, Value)
            End Set
        End Property


        ''' <summary>
        ''' The Association name links this reference to the matching end on EMPLOYE, and XPO stores
        ''' it as a link to that object rather than as a plain value; the other reference properties
        ''' below work the same way.
        ''' </summary>
        Private femp_code As EMPLOYE
        <Size(30)>
        <Association("PRODUCTIONReferencesEMPLOYE")>
        Public Property emp_code() As EMPLOYE
            Get
                Return Me.femp_code
            End Get
            Set(ByVal Value As EMPLOYE)
                SetPropertyValue("emp_code", femp_code, Value)
            End Set
        End Property

        Private fof_code As OFAB
        <Size(30)>
        <Association("PRODUCTIONReferencesOFAB")>
        Public Property of_code() As OFAB
            Get
                Return Me.fof_code
            End Get
            Set(ByVal Value As OFAB)
                SetPropertyValue("of_code", fof_code, Value)
            End Set
        End Property


        Private fcli_code As CLIENT
        <Size(30)>
        <Association("PRODUCTIONReferencesCLIENT")>
        Public Property cli_code() As CLIENT
            Get
                Return Me.fcli_code
            End Get
            Set(ByVal Value As CLIENT)
                SetPropertyValue("cli_code", fcli_code, Value)
            End Set
        End Property

        Private fope_code As OPERATION
        <Size(30)>
        <Association("PRODUCTIONReferencesOPERATION")>
        Public Property ope_code() As OPERATION
            Get
                Return Me.fope_code
            End Get
            Set(ByVal Value As OPERATION)
                SetPropertyValue("ope_code", fope_code, Value)
            End Set
        End Property


        ''' <summary>
        ''' Year and week are normally derived by the pro_date setter; they can also be assigned
        ''' directly, but any later pro_date assignment on a live object overwrites both.
        ''' </summary>
        Private fpro_annee As Integer
        Public Property pro_annee() As Integer
            Get
                Return Me.fpro_annee
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("pro_annee", fpro_annee, Value)
            End Set
        End Property


        Private fpro_semaine As Integer
        Public Property pro_semaine() As Integer
            Get
                Return Me.fpro_semaine
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("pro_semaine", fpro_semaine, Value)
            End Set
        End Property


        Private fpro_date As DateTime
        Public Property pro_date() As DateTime
            Get
                Return Me.fpro_date
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("pro_date", fpro_date, Value)
                ' IsLoading is true while XPO fills the object from the database, so stored week
                ' and year are kept and no lookup query runs for each loaded row.
                If Not IsLoading Then
                    ' Dates earlier than DateSerial(1900, 1, 1) skip the derivation and leave year
                    ' and week unchanged; this includes an unset DateTime, which holds its minimum
                    ' value.
                    If Date.Compare(fpro_date, DateSerial(1900, 1, 1)) >= 0 Then
                        'Recherche de n° semaine
                        Dim myAnnee As P_ANNEESEMAINE = Session.FindObject(Of P_ANNEESEMAINE)(CriteriaOperator.And(New BinaryOperator("cas_premierjour", fpro_date, BinaryOperatorType.LessOrEqual),
                                                                                                           New BinaryOperator("cas_dernierjour", fpro_date, BinaryOperatorType.GreaterOrEqual)))
                        ' The query just above matches a row whose range cas_premierjour to
                        ' cas_dernierjour contains fpro_date, with both ends inclusive. fpro_date
                        ' already holds the new value because SetPropertyValue ran first. Only one
                        ' row is used, even if several match.
                        If Not IsNothing(myAnnee) Then
                            ' The calendar row takes priority over the computed week. For example,
                            ' a pro_date of 2 January in year N inside a row with cas_annee N−1
                            ' and cas_semaine 52 gives pro_annee N−1, whereas the fallback would
                            ' give N. Assigning through the properties records both changes in the
                            ' session.
                            pro_semaine = myAnnee.cas_semaine
                            pro_annee = myAnnee.cas_annee
                        Else
                            ' With no matching row, the week comes from FonctionsDate.NumSemaine
                            ' and the year is fpro_date.Year. Near the turn of the year, this pair
                            ' can therefore differ from what a calendar row would give.
                            pro_semaine = FonctionsDate.NumSemaine(fpro_date)
                            pro_annee = fpro_date.Year
                        End If
                    End If
                End If
            End Set
        End Property

        Private fpro_datedeb As DateTime
        Public Property pro_datedeb() As DateTime
            Get
                Return Me.fpro_datedeb
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("pro_datedeb", fpro_datedeb, Value)
            End Set
        End Property


        Private fpro_datefin As DateTime
        Public Property pro_datefin() As DateTime
            Get
                Return Me.fpro_datefin
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("pro_datefin", fpro_datefin, Value)
            End Set
        End Property

        ''' <summary>
        ''' pro_temps, pro_tauxHoraire and pro_montant are each stored as given; no setter here
        ''' derives one from the others.
        ''' </summary>
        Private fpro_temps As Decimal
        Public Property pro_temps() As Decimal
            Get
                Return Me.fpro_temps
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("pro_temps", fpro_temps, Value)
            End Set
        End Property

        Private fpro_type As String
        <Size(10)>
        Public Property pro_type() As String
            Get
                Return Me.fpro_type
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("pro_type", fpro_type, Value)
            End Set
        End Property

        Private fpro_commentaire As String
        ''' <summary>
        ''' Unlimited size maps the comment to the store's large text column type instead of a
        ''' fixed-length one.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property pro_commentaire() As String
            Get
                Return Me.fpro_commentaire
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("pro_commentaire", fpro_commentaire, Value)
            End Set
        End Property

        ''' <summary>
        ''' Held as a plain integer, not a reference, so XPO neither loads nor checks a matching
        ''' object for it.
        ''' </summary>
        Private fpsc_code As Integer
        Public Property psc_code() As Integer
            Get
                Return Me.fpsc_code
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("psc_code", fpsc_code, Value)
            End Set
        End Property


        Private fpro_userCreation As String
        <Size(50)>
        Public Property pro_userCreation() As String
            Get
                Return Me.fpro_userCreation
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("pro_userCreation", fpro_userCreation, Value)
            End Set
        End Property

        Private fpro_dateCreation As DateTime
        Public Property pro_dateCreation() As DateTime
            Get
                Return Me.fpro_dateCreation
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("pro_dateCreation", fpro_dateCreation, Value)
            End Set
        End Property

        Private fpro_dateModification As DateTime
        Public Property pro_dateModification() As DateTime
            Get
                Return Me.fpro_dateModification
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("pro_dateModification", fpro_dateModification, Value)
            End Set
        End Property


        Private fpro_userModification As String
        <Size(50)>
        Public Property pro_userModification() As String
            Get
                Return Me.fpro_userModification
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("pro_userModification", fpro_userModification, Value)
            End Set
        End Property

        Private fpro_tauxHoraire As Decimal
        Public Property pro_tauxHoraire() As Decimal
            Get
                Return Me.fpro_tauxHoraire
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("pro_tauxHoraire", fpro_tauxHoraire, Value)
            End Set
        End Property

        Private fpro_montant As Decimal
        Public Property pro_montant() As Decimal
            Get
                Return Me.fpro_montant
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue("pro_montant", fpro_montant, Value)
            End Set
        End Property

#End Region

#Region "Constructor"
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Runs only when an object is created in code, not when XPO loads one, so the values below
        ''' stamp the creating user and the creation time.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            'New
            pro_userCreation = My.User.Name
            ' The creator and the last modifier both start as the same user.
            pro_userModification = My.User.Name
            pro_dateCreation = Now
            ' Copying pro_dateCreation instead of calling Now again makes both stamps exactly
            ' equal.
            pro_dateModification = pro_dateCreation
        End Sub
#End Region

    End Class
End Namespace
