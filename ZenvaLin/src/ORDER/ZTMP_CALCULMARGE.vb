' Persistent XPO record holding one row of margin figures for an article and a site over a date
' range, tagged with a user name. Each setter goes through SetPropertyValue, which assigns the
' field, raises change notification and marks the object as modified in its Session, so the
' changes are written when that session or unit of work commits. The class does no arithmetic:
' every decimal holds whatever the caller assigns.
Imports DevExpress.Xpo

Namespace ORDER
''' <summary>
''' Derives from XPBaseObject rather than XPObject, so the class must declare its own key, which
''' ztmp_code does.
''' </summary>
Public Class ZTMP_CALCULMARGE
    Inherits XPBaseObject
    ''' <summary>
    ''' Backing fields; SetPropertyValue receives each one ByRef, so a property must always name its
    ''' own field and its own property string.
    ''' </summary>
    Private fztmp_code As Integer
    Private fart_code As ARTICLE
    Private fdateDebut As Date
    Private fdateFin As Date
    Private fdateLiv As Date
    Private fsite As SITE
    Private fprixVenteHT As Decimal
    Private fcoeffMulti As Decimal
    Private fcoutMatiere As Decimal
    Private fFT As Decimal
    Private fstar As Decimal
    Private fpvTTC_necessaire As Decimal
    Private fpxRevientHT_arespecter As Decimal
    Private fReduc_pxRevient As Decimal
    Private fNbreVenteMois As Decimal
    Private fPourcentageVente As Decimal
    Private fMargeBrut As Decimal
    Private fContribMarg As Decimal
    Private fCA_HT As Decimal
    Private fuser As String

	''' <summary>
	''' Key(True) makes XPO generate the integer on first save, so new rows should leave ztmp_code
	''' unset.
	''' </summary>
	<Key(True)> _
	Public Property ztmp_code() As Integer
		Get
			Return fztmp_code
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue(Of Integer)("ztmp_code", fztmp_code, value)
		End Set
	End Property

	''' <summary>
	''' XPO pairs this association by name with the matching collection declared on ARTICLE, so the
	''' string must stay identical on both sides.
	''' </summary>
	<Association("ZTMP_CALCULMARGEReferencesARTICLE")> _
	Public Property art_code() As ARTICLE
		Get
			Return fart_code
		End Get
		Set(ByVal value As ARTICLE)
			SetPropertyValue(Of ARTICLE)("art_code", fart_code, value)
		End Set
	End Property
	''' <summary>
	''' The three dates are stored independently; nothing here checks that dateDebut is not after
	''' dateFin.
	''' </summary>
	Public Property dateDebut() As Date
		Get
			Return fdateDebut
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("dateDebut", fdateDebut, value)
		End Set
	End Property
	Public Property dateFin() As Date
		Get
			Return fdateFin
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("dateFin", fdateFin, value)
		End Set
	End Property
	Public Property dateLiv() As Date
		Get
			Return fdateLiv
		End Get
		Set(ByVal value As Date)
			SetPropertyValue(Of Date)("dateLiv", fdateLiv, value)
		End Set
	End Property
	''' <summary>
	''' Same pairing rule as art_code: the association name must match the one declared on SITE.
	''' </summary>
	<Association("ZTMP_CALCULMARGEReferencesSITE")> _
	Public Property site() As SITE
		Get
			Return fsite
		End Get
		Set(ByVal value As SITE)
			SetPropertyValue(Of SITE)("site", fsite, value)
		End Set
	End Property
	''' <summary>
	''' Stored as given, with no rounding or range check; negative values and zero are accepted.
	''' </summary>
	Public Property prixVenteHT() As Decimal
		Get
			Return fprixVenteHT
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("prixVenteHT", fprixVenteHT, value)
		End Set
	End Property
	Public Property coeffMulti() As Decimal
		Get
			Return fcoeffMulti
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("coeffMulti", fcoeffMulti, value)
		End Set
	End Property
	Public Property coutMatiere() As Decimal
		Get
			Return fcoutMatiere
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("coutMatiere", fcoutMatiere, value)
		End Set
	End Property
	Public Property FT() As Decimal
		Get
			Return fFT
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("FT", fFT, value)
		End Set
	End Property
	Public Property star() As Decimal
		Get
			Return fstar
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("star", fstar, value)
		End Set
	End Property
	Public Property pvTTC_necessaire() As Decimal
		Get
			Return fpvTTC_necessaire
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("pvTTC_necessaire", fpvTTC_necessaire, value)
		End Set
	End Property
	Public Property pxRevientHT_arespecter() As Decimal
		Get
			Return fpxRevientHT_arespecter
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("pxRevientHT_arespecter", fpxRevientHT_arespecter, value)
		End Set
	End Property
	Public Property Reduc_pxRevient() As Decimal
		Get
			Return fReduc_pxRevient
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Reduc_pxRevient", fReduc_pxRevient, value)
		End Set
	End Property
	Public Property NbreVenteMois() As Decimal
		Get
			Return fNbreVenteMois
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("NbreVenteMois", fNbreVenteMois, value)
		End Set
	End Property
	Public Property PourcentageVente() As Decimal
		Get
			Return fPourcentageVente
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PourcentageVente", fPourcentageVente, value)
		End Set
	End Property
	Public Property MargeBrut() As Decimal
		Get
			Return fMargeBrut
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("MargeBrut", fMargeBrut, value)
		End Set
	End Property
	Public Property ContribMarg() As Decimal
		Get
			Return fContribMarg
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("ContribMarg", fContribMarg, value)
		End Set
	End Property
	Public Property CA_HT() As Decimal
		Get
			Return fCA_HT
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("CA_HT", fCA_HT, value)
		End Set
	End Property
	''' <summary>
	''' Free text with no length or null check in the class.
	''' </summary>
	Public Property user() As String
        Get
            Return fuser
        End Get
        Set(ByVal value As String)
			SetPropertyValue(Of String)("user", fuser, value)
		End Set
	End Property
	''' <summary>
	''' XPO requires this Session constructor both for creating new rows and for loading existing
	''' ones.
	''' </summary>
	Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub

	''' <summary>
	''' XPO calls AfterConstruction only for newly created objects, not for rows loaded from the
	''' database, so default values belong here.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

End Class
End Namespace
