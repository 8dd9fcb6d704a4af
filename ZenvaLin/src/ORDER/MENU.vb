' Stores menu entries keyed by item name, each with a display label. creerMenuProfil makes sure a
' MENU_PROFIL row exists for this entry and a given profile, enables it for administrator profiles
' and commits the unit of work in either branch.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core

Namespace ORDER
Public Class MENU
    Inherits XPLiteObject

    Private fmenuItem As String
    Private fmenuLibelle As String

    <Key()>
    Public Property menuItem() As String
        Get
            Return fmenuItem
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("menuItem", fmenuItem, value)
        End Set
    End Property

    <Size(50)>
    Public Property menuLibelle() As String
        Get
            Return fmenuLibelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("menuLibelle", fmenuLibelle, value)
        End Set
    End Property

    ''' <summary>
    ''' Sets the key and the label in one step. The key must be unique among MENU rows.
    ''' </summary>
    Sub New(ByVal session As Session, nomItem As String, caption As String)
        MyBase.New(session)
        menuItem = nomItem
        menuLibelle = caption
    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez placer ici le code d'initialisation
    End Sub

    Sub creerMenuProfil(uow As UnitOfWork, codeProfil As Integer)
        ' Looks the row up by the pair of profile code and menuItem, so repeated calls reuse the
        ' existing row instead of adding a duplicate.
        Dim menuProfil As MENU_PROFIL = uow.FindObject(Of MENU_PROFIL)(CriteriaOperator.And(New BinaryOperator("codeProfil", codeProfil), New BinaryOperator("menuItem", menuItem)))
        If IsNothing(menuProfil) Then
            menuProfil = New MENU_PROFIL(uow, codeProfil, menuItem)

            ' A new row starts inactive, because the Boolean default is False. Only the two
            ' administrator profiles get the item enabled at creation.
            If codeProfil = SuiviProdEnum.Profil.Administrateur Or codeProfil = SuiviProdEnum.Profil.AdminRALNONO Then menuProfil.actif = True


            ' A failed commit is passed on to the caller, which logs it.
            uow.CommitChanges()

        Else
            ' For an existing row only AdminRALNONO is forced active. An Administrateur row keeps
            ' whatever actif value it already has.
            If codeProfil = SuiviProdEnum.Profil.AdminRALNONO Then menuProfil.actif = True
            uow.CommitChanges()
        End If

    End Sub


End Class

End Namespace
