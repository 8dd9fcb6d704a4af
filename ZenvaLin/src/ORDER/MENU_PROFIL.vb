' Stores one link between a menu item and a profile code, with an actif flag and the OrdreTuile
' and CouleurTuile integers. menuItem holds the MENU key as plain text rather than as an XPO
' association, so nothing here checks that the item exists. MENU.creerMenuProfil uses the
' three-argument constructor to create a link that is missing.
Imports DevExpress.Xpo

Namespace ORDER
Public Class MENU_PROFIL
    Inherits XPLiteObject

    Private fcodeMenuProfil As Integer
    Private fmenuItem As String
    Private fcodeProfil As Integer
    Private factif As Boolean
    Private fOrdreTuile As Integer
    Private fCouleurTuile As Integer

    ''' <summary>
    ''' XPO generates this key on the first save. In practice rows are found by codeProfil plus
    ''' menuItem, which is how MENU looks them up.
    ''' </summary>
    <Key(True)>
    Public Property codeMenuProfil() As Integer
        Get
            Return fcodeMenuProfil
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("codeMenuProfil", fcodeMenuProfil, value)
        End Set
    End Property

    Public Property menuItem() As String
        Get
            Return fmenuItem
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("menuItem", fmenuItem, value)
        End Set
    End Property

    Public Property codeProfil() As Integer
        Get
            Return fcodeProfil
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("codeProfil", fcodeProfil, value)
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False for a new object. MENU.creerMenuProfil sets it to True only for the
    ''' administrator profiles.
    ''' </summary>
    Public Property actif() As Boolean
        Get
            Return factif
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("actif", factif, value)
        End Set
    End Property

    Public Property OrdreTuile() As Integer
        Get
            Return fOrdreTuile
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("OrdreTuile", fOrdreTuile, value)
        End Set
    End Property

    Public Property CouleurTuile() As Integer
        Get
            Return fCouleurTuile
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("CouleurTuile", fCouleurTuile, value)
        End Set
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez placer ici le code d'initialisation
    End Sub

    ''' <summary>
    ''' Leaves actif, OrdreTuile and CouleurTuile at their defaults (False, 0 and 0), so callers
    ''' must set them afterwards if they need other values.
    ''' </summary>
    Sub New(ByVal session As Session, iCodeProfil As Integer, sMenuItem As String)
        MyBase.New(session)
        codeProfil = iCodeProfil
        menuItem = sMenuItem
    End Sub

End Class
End Namespace
