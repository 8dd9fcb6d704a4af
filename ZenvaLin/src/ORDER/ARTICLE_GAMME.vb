' Persists one step of an article's routing: the ARTICLE, the OPERATION performed, setup and run
' times, a coefficient and a sequence number. GetCoeffAvecRemiseBareme turns an article quantity
' into a time multiplier. It does this by looking up the TEMPS_BAREME band that contains the
' quantity, but only when the linked operation has its scale flag set.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Namespace ORDER
    Public Class ARTICLE_GAMME
        Inherits XPBaseObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private farg_code As Integer
        <Key(True)>
        Public Property arg_code() As Integer
            Get
                Return farg_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("arg_code", farg_code, value)
            End Set
        End Property

        Private fart_code As ARTICLE
        <Size(30), Association("ARTICLE_GAMMEReferencesARTICLE")>
        Public Property art_code() As ARTICLE
            Get
                Return fart_code
            End Get
            Set(ByVal value As ARTICLE)
                SetPropertyValue(Of ARTICLE)("art_code", fart_code, value)
            End Set
        End Property

        Private fope_code As OPERATION
        <Size(30), Association("ARTICLE_GAMMEReferencesOPERATION")>
        Public Property ope_code() As OPERATION
            Get
                Return fope_code
            End Get
            Set(ByVal value As OPERATION)
                SetPropertyValue(Of OPERATION)("ope_code", fope_code, value)
            End Set
        End Property

        Private farg_tempscalage As Decimal
        Public Property arg_tempscalage() As Decimal
            Get
                Return farg_tempscalage
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("arg_tempscalage", farg_tempscalage, value)
            End Set
        End Property

        Private farg_temps As Decimal
        Public Property arg_temps() As Decimal
            Get
                Return farg_temps
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("arg_temps", farg_temps, value)
            End Set
        End Property

        Private farg_coefficient As Decimal
        Public Property arg_coefficient() As Decimal
            Get
                Return farg_coefficient
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("arg_coefficient", farg_coefficient, value)
            End Set
        End Property


        ''' <summary>
        ''' arg_ordre is an ordinary integer, and nothing here keeps it unique or gapless across the
        ''' steps of one article.
        ''' </summary>
        Private farg_ordre As Integer
        Public Property arg_ordre() As Integer
            Get
                Return farg_ordre
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("arg_ordre", farg_ordre, value)
            End Set
        End Property

        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        ''' <summary>
        ''' Returns a multiplier, where 1 means no reduction. ope_code must be set, because its flag
        ''' is read first. Band bounds are inclusive on both sides: with min 10 and max 20,
        ''' quantities 10 and 20 both match. If bands overlap, FindObject returns only one of the
        ''' matches, so this code does not define which discount applies.
        ''' </summary>
        Public Function GetCoeffAvecRemiseBareme(qtearticle As Decimal, uow1 As DevExpress.Xpo.UnitOfWork) As Decimal

            If Not ope_code.ope_applicationBareme Then
                Return 1
            End If


            Dim bar As TEMPS_BAREME = uow1.FindObject(Of TEMPS_BAREME)(GroupOperator.And(New BinaryOperator("bar_qteMin", qtearticle, BinaryOperatorType.LessOrEqual),
                                                                                     New BinaryOperator("bar_qteMax", qtearticle, BinaryOperatorType.GreaterOrEqual)))
            If IsNothing(bar) Then
                Return 1

            Else
                ' The stored percentage is used as a fraction of 1: a value of 0.15 yields 0.85,
                ' while a value of 15 would yield -14.
                Return 1 - bar.bar_PourcentRemiseTemps
            End If
        End Function

    End Class
End Namespace
