' Persists one option within an ATTRIBUT_GROUPE: its value text, display order, price coefficient
' and optional web identifier. ARTICLE_VALEUR_ATTRIBUT multiplies this coefficient by an article's
' base price. The two collections give access to the article values and document lines that point
' at this option.
Imports DevExpress.Xpo
Namespace ORDER


    Public Class ATTRIBUT_GROUPE_DETAIL
        Inherits XPBaseObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Private fatd_code As Integer
        <Key(True)>
        Public Property atd_code() As Integer
            Get
                Return fatd_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("atd_code", fatd_code, value)
            End Set
        End Property

        Private fatg_code As ATTRIBUT_GROUPE
        ''' <summary>
        ''' This is the child side of the group link. The association name matches
        ''' ATTRIBUT_GROUPE.ATTRIBUT_GROUPE_DETAILs, so XPO keeps that collection in step when this
        ''' reference changes.
        ''' </summary>
        <Association("ATTRIBUT_GROUPE_DETAIL_ReferencesATTRIBUT_GROUPE")>
        Public Property atg_code() As ATTRIBUT_GROUPE
            Get
                Return fatg_code
            End Get
            Set(ByVal value As ATTRIBUT_GROUPE)
                SetPropertyValue(Of ATTRIBUT_GROUPE)("atg_code", fatg_code, value)
            End Set
        End Property

        Private fatd_valeur As String
        Public Property atd_valeur() As String
            Get
                Return fatd_valeur
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("atd_valeur", fatd_valeur, value)
            End Set
        End Property


        Private fatd_ordre As Integer
        Public Property atd_ordre() As Integer
            Get
                Return fatd_ordre
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("atd_ordre", fatd_ordre, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the multiplier that ARTICLE_VALEUR_ATTRIBUT applies to art_prixVente. A value of
        ''' 1 leaves the price unchanged, 1.1 raises 12.50 to 13.75, and 0.9 lowers it to 11.25.
        ''' </summary>
        Private fatd_coeff As Decimal
        Public Property atd_coeff() As Decimal
            Get
                Return fatd_coeff
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue(Of Decimal)("atd_coeff", fatd_coeff, value)
            End Set
        End Property

        ''' <summary>
        ''' Nothing means no web identifier is recorded.
        ''' </summary>
        Private fatd_idWeb As Long?
        Public Property atd_idWeb() As Long?
            Get
                Return fatd_idWeb
            End Get
            Set(ByVal value As Long?)
                SetPropertyValue(Of Long?)("atd_idWeb", fatd_idWeb, value)
            End Set
        End Property

        <Association("ARTICLE_VALEUR_ATTRIBUTReferencesATTRIBUT_GROUPE_DETAIL", GetType(ARTICLE_VALEUR_ATTRIBUT))>
        Public ReadOnly Property ARTICLE_VALEUR_ATTRIBUTs() As XPCollection(Of ARTICLE_VALEUR_ATTRIBUT)
            Get
                Return GetCollection(Of ARTICLE_VALEUR_ATTRIBUT)("ARTICLE_VALEUR_ATTRIBUTs")
            End Get
        End Property


        ''' <summary>
        ''' DOCLIGNE must hold a reference property with this same association name for the
        ''' collection to resolve.
        ''' </summary>
        <Association("DOCLIGNEReferencesATTRIBUT_GROUPE_DETAIL", GetType(DOCLIGNE))>
        Public ReadOnly Property DOCLIGNEs() As XPCollection(Of DOCLIGNE)
            Get
                Return GetCollection(Of DOCLIGNE)("DOCLIGNEs")
            End Get
        End Property

        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()

        End Sub

    End Class
End Namespace
