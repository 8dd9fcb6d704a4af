' Persists a user profile with a name, two touch-mode flags and a version stamp, and keeps the
' profile's menu-rights rows in line with the menu list. creerDroitsMenu calls creerMenuProfil on
' each MENU that has no MENU_PROFIL row for this profile, at most once per application version.
' supprimerDroitsMenu marks all of the profile's rows for deletion.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core

Namespace ORDER
Public Class UTILISATEUR_PROFIL
    Inherits DevExpress.Xpo.XPLiteObject

    Dim fCodeProfil As Integer
    <Key()>
    Public Property CodeProfil() As Integer
        Get
            Return fCodeProfil
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("CodeProfil", fCodeProfil, value)
        End Set
    End Property

    Dim fNomProfil As String
    <Size(50)>
    Public Property NomProfil() As String
        Get
            Return fNomProfil
        End Get
        Set(ByVal value As String)
            SetPropertyValue("NomProfil", fNomProfil, value)
        End Set
    End Property

    Dim ftactilVente As Boolean
    Public Property tactilVente() As Boolean
        Get
            Return ftactilVente
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("tactilVente", ftactilVente, value)
        End Set
    End Property

    Dim ftactilAchat As Boolean
    Public Property tactilAchat() As Boolean
        Get
            Return ftactilAchat
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("tactilAchat", ftactilAchat, value)
        End Set
    End Property

    Dim fversionMajProfil As String
    Public Property versionMajProfil() As String
        Get
            Return fversionMajProfil
        End Get
        Set(ByVal value As String)
            SetPropertyValue("versionMajProfil", fversionMajProfil, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Public Sub creerDroitsMenu(ByVal uow As UnitOfWork)

        Try

            ' When the stored stamp equals the running assembly version the whole sync is skipped,
            ' so each new release triggers it once per profile.
            If versionMajProfil = My.Application.Info.Version.ToString Then Return

            Using menus As New XPCollection(Of MENU_PROFIL)(uow, New BinaryOperator("codeProfil", Me.CodeProfil))
                Using allmenus As New XPCollection(Of MENU)(uow)

                    Dim uniqueMenu As MENU
                    For Each uniqueMenu In allmenus
                        ' Filter narrows the already loaded MENU_PROFIL rows in memory, so the
                        ' profile's rights are read once rather than queried per menu. Example:
                        ' with 10 menus of which 7 already have a row, creerMenuProfil runs 3
                        ' times.
                        menus.Filter = New BinaryOperator("menuItem", uniqueMenu.menuItem)
                        If menus.Count = 0 Then
                            uniqueMenu.creerMenuProfil(uow, Me.CodeProfil)
                        End If
                    Next

                    ' The stamp is set only after every menu was processed, and only once there were
                    ' menus. If the loop throws, the old stamp stays, and the next call runs again.
                    If allmenus.Count > 0 Then Me.versionMajProfil = My.Application.Info.Version.ToString
                End Using
            End Using

            uow.CommitChanges()

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Marks this profile's MENU_PROFIL rows for deletion in uow without committing; exceptions are
    ''' logged and not rethrown.
    ''' </summary>
    Public Sub supprimerDroitsMenu(ByVal uow As UnitOfWork)
        Dim menus = New XPCollection(Of MENU_PROFIL)(uow, New BinaryOperator("codeProfil", Me.CodeProfil))
        Try
            uow.Delete(menus)
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub


End Class
End Namespace
