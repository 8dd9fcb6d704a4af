' Persists the value an ARTICLE takes for one attribute option (ATTRIBUT_GROUPE_DETAIL), with
' stored price fields, flags and an order. Three read-only properties compute prices on demand
' from the option's atd_coeff and the article's art_prixVente. They give a unit price, the price
' actually used (which prefers a forced value), and the difference from the base price. The
' computed values are not persisted, and nothing in this class writes them into the stored price
' fields.
Imports DevExpress.Xpo
Namespace ORDER
    Public Class ARTICLE_VALEUR_ATTRIBUT
        Inherits XPBaseObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private fatv_id As Integer
        <Key(True)>
        Public Property atv_id() As Integer
            Get
                Return fatv_id
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("atv_id", fatv_id, value)
            End Set
        End Property

        Private fart_code As ARTICLE
        <Association("ARTICLE_VALEUR_ATTRIBUTReferencesARTICLE")>
        Public Property art_code() As ARTICLE
            Get
                Return fart_code
            End Get
            Set(ByVal value As ARTICLE)
                SetPropertyValue(Of ARTICLE)("art_code", fart_code, value)
            End Set
        End Property


        Private fatd_code As ATTRIBUT_GROUPE_DETAIL
        <Association("ARTICLE_VALEUR_ATTRIBUTReferencesATTRIBUT_GROUPE_DETAIL")>
        Public Property atd_code() As ATTRIBUT_GROUPE_DETAIL
            Get
                Return fatd_code
            End Get
            Set(ByVal value As ATTRIBUT_GROUPE_DETAIL)
                SetPropertyValue(Of ATTRIBUT_GROUPE_DETAIL)("atd_code", fatd_code, value)
            End Set
        End Property
        ''' <summary>
        ''' The stored impact and final price are independent columns, and the calculated properties
        ''' below neither read nor update them.
        ''' </summary>
        Private fatv_impactPrixTTC As Decimal
        Public Property atv_impactPrixTTC() As Decimal
            Get
                Return fatv_impactPrixTTC
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("atv_impactPrixTTC", fatv_impactPrixTTC, value)
            End Set
        End Property

        Private fatv_prixFinalTTC As Decimal
        Public Property atv_prixFinalTTC() As Decimal
            Get
                Return fatv_prixFinalTTC
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("atv_prixFinalTTC", fatv_prixFinalTTC, value)
            End Set
        End Property

        Private fatv_defaut As Boolean
        Public Property atv_defaut() As Boolean
            Get
                Return fatv_defaut
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue(Of Boolean)("atv_defaut", fatv_defaut, value)
            End Set
        End Property


        Private fatv_actif As Boolean
        Public Property atv_actif() As Boolean
            Get
                Return fatv_actif
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue(Of Boolean)("atv_actif", fatv_actif, value)
            End Set
        End Property

        Private fatv_ordre As Integer
        Public Property atv_ordre() As Integer
            Get
                Return fatv_ordre
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("atv_ordre", fatv_ordre, value)
            End Set
        End Property

        Private fatv_dateModif As DateTime
        Public Property atv_dateModif() As DateTime
            Get
                Return fatv_dateModif
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue(Of DateTime)("atv_dateModif", fatv_dateModif, value)
            End Set
        End Property

        ''' <summary>
        ''' Zero means no forced price; atv_prixTTC treats any non-zero value, including a negative
        ''' one, as an override.
        ''' </summary>
        Private fatv_prixUnitaireTTCForce As Decimal
        Public Property atv_prixUnitaireTTCForce() As Decimal
            Get
                Return fatv_prixUnitaireTTCForce
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("atv_prixUnitaireTTCForce", fatv_prixUnitaireTTCForce, value)
            End Set
        End Property

        ''' <summary>
        ''' Multiplies the coefficient by the base price and rounds to two decimals. Math.Round on
        ''' Decimal uses banker's rounding, so 12.345 becomes 12.34. For example, art_prixVente
        ''' 12.50 with atd_coeff 1.1 gives 13.75.
        ''' </summary>
        Public ReadOnly Property atv_CalcprixUnitaireTTC As Decimal

            Get
                If IsNothing(Me.atd_code) OrElse IsNothing(art_code) Then Return 0
                Return Math.Round(atd_code.atd_coeff * art_code.art_prixVente, 2)
            End Get

        End Property


        ''' <summary>
        ''' Uses the same calculation as atv_CalcprixUnitaireTTC, but a forced price takes
        ''' precedence. With a forced 14.00, the example above returns 14.00 instead of 13.75.
        ''' </summary>
        Public ReadOnly Property atv_prixTTC As Decimal

            Get
                If IsNothing(atd_code) OrElse IsNothing(art_code) Then Return 0

                If atv_prixUnitaireTTCForce <> 0 Then
                    Return Me.atv_prixUnitaireTTCForce
                Else
                    Return Math.Round(atd_code.atd_coeff * art_code.art_prixVente, 2)
                End If

            End Get

        End Property

        ''' <summary>
        ''' Equals the computed price minus the base price: 13.75 - 12.50 gives 1.25, and a
        ''' coefficient below 1 gives a negative impact. Both art_code and atd_code must be set
        ''' before reading it, since it dereferences them directly.
        ''' </summary>
        Public ReadOnly Property atv_CalcImpactTTC As Decimal
            Get
                Return -(art_code.art_prixVente - Math.Round(atd_code.atd_coeff * art_code.art_prixVente, 2))
            End Get

        End Property

        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()

        End Sub

    End Class
End Namespace
