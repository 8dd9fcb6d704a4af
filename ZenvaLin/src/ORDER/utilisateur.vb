' Persists an application user, keyed by a code of up to 20 characters, with identity, profile,
' session and audit fields, and manages the user's link rows to sites. genererSite makes sure a
' UTILISATEUR_SITE row exists for each SITE. supprimerUserSite marks all of this user's rows for
' deletion, and getSitesAutorises returns the sites whose link is active. All three take a
' UnitOfWork and query UTILISATEUR_SITE by comparing its CodeUtilisateur reference with this
' user's key string.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core

Namespace ORDER
Public Class UTILISATEUR
    Inherits DevExpress.Xpo.XPLiteObject


    Dim fCodeUtilisateur As String
    ''' <summary>
    ''' Key() without True means the code is not generated: it must be set before the first save,
    ''' and Size(20) caps the column at 20 characters.
    ''' </summary>
    <Key(), Size(20)>
    Public Property CodeUtilisateur() As String
        Get
            Return fCodeUtilisateur
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CodeUtilisateur", fCodeUtilisateur, value)
        End Set
    End Property

    Dim fNom As String
    <Size(50)>
    Public Property Nom() As String
        Get
            Return fNom
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nom", fNom, value)
        End Set
    End Property

    Dim fPrenom As String
    <Size(50)>
    Public Property Prenom() As String
        Get
            Return fPrenom
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Prenom", fPrenom, value)
        End Set
    End Property

    Dim fEmail As String
    <Size(250)>
    Public Property Email() As String
        Get
            Return fEmail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Email", fEmail, value)
        End Set
    End Property

    Dim fCodeProfil As Integer
    ''' <summary>
    ''' CodeProfil is a plain integer, not a reference; genererSite compares it with
    ''' SuiviProdEnum.Profil.AdminRALNONO to decide whether new site links start active.
    ''' </summary>
    Public Property CodeProfil() As Integer
        Get
            Return fCodeProfil
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("CodeProfil", fCodeProfil, value)
        End Set
    End Property

    Dim fDateDernierConnexion As Date
    Public Property DateDernierConnexion() As Date
        Get
            Return fDateDernierConnexion
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DateDernierConnexion", fDateDernierConnexion, value)
        End Set
    End Property

    Dim fDateSessionEnCours As Date
    Public Property DateSessionEnCours() As Date
        Get
            Return fDateSessionEnCours
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DateSessionEnCours", fDateSessionEnCours, value)
        End Set
    End Property

    Dim fSocieteEnCours As String
    <Size(50)>
    Public Property SocieteEnCours() As String
        Get
            Return fSocieteEnCours
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SocieteEnCours", fSocieteEnCours, value)
        End Set
    End Property


    Dim fUtilisateurDateCreation As Date
    Public Property UtilisateurDateCreation() As Date
        Get
            Return fUtilisateurDateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("UtilisateurDateCreation", fUtilisateurDateCreation, value)
        End Set
    End Property

    Dim fUtilisateurUserCreation As String
    <Size(255)>
    Public Property UtilisateurUserCreation() As String
        Get
            Return fUtilisateurUserCreation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UtilisateurUserCreation", fUtilisateurUserCreation, value)
        End Set
    End Property

    Dim fUtilisateurDateModif As Date
    Public Property UtilisateurDateModif() As Date
        Get
            Return fUtilisateurDateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("UtilisateurDateModif", fUtilisateurDateModif, value)
        End Set
    End Property

    Dim fUtilisateurUserModif As String
    <Size(255)>
    Public Property UtilisateurUserModif() As String
        Get
            Return fUtilisateurUserModif
        End Get
        Set(ByVal value As String)
            SetPropertyValue("UtilisateurUserModif", fUtilisateurUserModif, value)
        End Set
    End Property

    Dim fTelephone As String
    <Size(20)>
    Public Property Telephone() As String
        Get
            Return fTelephone
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Telephone", fTelephone, value)
        End Set
    End Property

    Dim flogin As String
    Public Property login() As String
        Get
            Return flogin
        End Get
        Set(ByVal value As String)
            SetPropertyValue("login", flogin, value)
        End Set
    End Property

    Dim fmotDePasse As String
    Public Property motDePasse() As String
        Get
            Return fmotDePasse
        End Get
        Set(ByVal value As String)
            SetPropertyValue("motDePasse", fmotDePasse, value)
        End Set
    End Property

    Dim festVendeur As Boolean
    Public Property estVendeur() As Boolean
        Get
            Return festVendeur
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("estVendeur", festVendeur, value)
        End Set
    End Property

    Dim fmajBaseFichierPartage As Boolean
    Public Property majBaseFichierPartage() As Boolean
        Get
            Return fmajBaseFichierPartage
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("majBaseFichierPartage", fmajBaseFichierPartage, value)
        End Set
    End Property


    ''' <summary>
    ''' The association name matches UTILISATEUR_SITE.CodeUtilisateur, so this collection lists each
    ''' link row whose CodeUtilisateur refers to this user.
    ''' </summary>
    <DevExpress.Xpo.Association("UTILISATEUR_SITEUTILISATEUR", GetType(UTILISATEUR_SITE))>
    Public ReadOnly Property UTILISATEUR_SITEs() As XPCollection(Of UTILISATEUR_SITE)
        Get
            Return GetCollection(Of UTILISATEUR_SITE)("UTILISATEUR_SITEs")
        End Get
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' Walks each SITE visible to uow and creates the missing link rows for this user; existing
    ''' rows, active or not, are left unchanged. Example: with three sites of which one is already
    ''' linked, two rows are created, each active only if CodeProfil equals AdminRALNONO; otherwise
    ''' usi_actif keeps its default False.
    ''' </summary>
    Public Sub genererSite(ByVal uow As UnitOfWork)

        Dim usrsit As UTILISATEUR_SITE
        Using sites As New XPCollection(Of SITE)(uow)
            For Each site As SITE In sites
                ' The lookup runs once per site with both conditions ANDed, so a site already
                ' linked to this user is skipped rather than duplicated.
                usrsit = uow.FindObject(Of UTILISATEUR_SITE)(CriteriaOperator.And(New BinaryOperator("sit_code", site.sit_code), New BinaryOperator("CodeUtilisateur", CodeUtilisateur)))
                If usrsit Is Nothing Then
                    usrsit = New UTILISATEUR_SITE(uow)
                    ' CodeUtilisateur on the link row is a UTILISATEUR reference, so the object
                    ' itself is assigned, not its key string.
                    usrsit.CodeUtilisateur = Me
                    usrsit.sit_code = site
                    If Me.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO Then
                        usrsit.usi_actif = True
                    End If
                    ' Each new row is committed on its own. A failed commit is logged, its pending
                    ' changes are dropped, and the loop goes on with the next site.
                    usrsit.Save()
                    Try
                        uow.CommitChanges()
                    Catch ex As Exception
                        Messaging.LogMsg(ex)
                        uow.RollbackTransaction()
                    End Try

                End If


            Next
        End Using

    End Sub

    ''' <summary>
    ''' Marks each link row of this user for deletion in uow without committing, so the rows leave
    ''' the database only when the caller commits. An exception is logged and swallowed, and the
    ''' caller carries on unaware.
    ''' </summary>
    Public Sub supprimerUserSite(ByVal uow As UnitOfWork)
        Dim usrs = New XPCollection(Of UTILISATEUR_SITE)(uow, New BinaryOperator("CodeUtilisateur", CodeUtilisateur))
        Try
            uow.Delete(usrs)
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an ArrayList of SITE objects, one per active link row of this user; with no active
    ''' link the list is empty, never Nothing. Disposing the collection at the end of Using does not
    ''' affect the returned SITE objects.
    ''' </summary>
    Public Function getSitesAutorises(ByVal uow As UnitOfWork) As ArrayList
        Dim Lstsit As New ArrayList
        Using usrts As New XPCollection(Of UTILISATEUR_SITE)(uow, CriteriaOperator.And(New BinaryOperator("usi_actif", True), New BinaryOperator("CodeUtilisateur", CodeUtilisateur)))
            For Each usrt As UTILISATEUR_SITE In usrts
                ' sit_code is the SITE reference, so the list holds site objects rather than
                ' codes, and callers must cast each entry.
                Lstsit.Add(usrt.sit_code)
            Next
        End Using
        Return Lstsit
    End Function

End Class
End Namespace
