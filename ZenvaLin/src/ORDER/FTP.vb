' Holds one persisted FTP connection and file-import profile, tied to a supplier CLIENT record
' through XPO. Each property writes through SetPropertyValue, so XPO tracks the change and saves
' it with the object's session. AfterConstruction stamps the creator once, when a new object is
' built in code. OnSaving refreshes the modification stamps on each save. There are two parallel
' groups of import settings, a main one and a Creneau one, each with a file name, a line number, a
' delimiter, an extension and last-import tracking. IsValide checks only the main group and
' reports problems as message text rather than by throwing.
Imports DevExpress.Xpo

Namespace ORDER
''' <summary>
''' The class derives from XPBaseObject, which has no built-in Oid, so the explicit ftp_code
''' property marked Key serves as the identity.
''' </summary>
Public Class FTP
    Inherits XPBaseObject

#Region " Champs "
    ''' <summary>
    ''' These backing fields are passed by reference to SetPropertyValue. Assigning them directly
    ''' from inside the class would skip XPO change tracking, and the object would not be marked as
    ''' modified.
    ''' </summary>
    Private fftp_code As Integer
    Private fftp_libelle As String
    Private fftp_hote As String
    Private fftp_port As Integer
    Private fftp_user As String
    Private fftp_mdp As String
    Private fftp_modePassif As Boolean
    Private fftp_ttl As Boolean
    Private fftp_ssh As Boolean
    Private fftp_userCreation As String
    Private fftp_dateCreation As Date
    Private fftp_userModif As String
    Private fftp_dateModif As Date
    ''' <summary>
    ''' This reference is the many side of the FTP_ReferencesCLIENT association, so several FTP
    ''' profiles can point to the same CLIENT.
    ''' </summary>
    Private fftp_fournisseur As CLIENT
    Private fftp_repertoireFtp As String
    Private fftp_repertoireFtpExport As String
    Private fftp_repertoireLocal As String
    Private fftp_nomRepertoireBackup As String
    Private fftp_nomFile As String
    Private fftp_numLigne As Integer
    Private fftp_delimite As String
    Private fftp_extension As String
    Private fftp_dernNomFileImport As String
    Private fftp_dernDateImport As Date

    ''' <summary>
    ''' This second import configuration mirrors the main file settings above. IsValide checks none
    ''' of these fields, so a profile passes validation even when they are all empty.
    ''' </summary>
    Private fftp_CreneauNomFile As String
    Private fftp_Creneau_numLigne As Integer
    Private fftp_creneau_delimite As String
    Private fftp_creneau_extension As String
    Private fftp_Creneau_dernNomFileImp As String
    Private fftp_Creneau_dernDateImp As Date
#End Region

#Region " Proprietés "
    ''' <summary>
    ''' Key(True) makes XPO generate the value when a new object is first saved, so callers leave it
    ''' at zero on creation.
    ''' </summary>
    <Key(True)>
    Public Property ftp_code() As Integer
        Get
            Return fftp_code
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue compares the new value with the field, updates the field and raises
            ' the change notification only when the two differ.
            SetPropertyValue(Of Integer)("ftp_code", fftp_code, value)
        End Set
    End Property
    Public Property ftp_libelle() As String
        Get
            Return fftp_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_libelle", fftp_libelle, value)
        End Set
    End Property
    Public Property ftp_hote() As String
        Get
            Return fftp_hote
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_hote", fftp_hote, value)
        End Set
    End Property
    Public Property ftp_port() As Integer
        Get
            Return fftp_port
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ftp_port", fftp_port, value)
        End Set
    End Property
    Public Property ftp_user() As String
        Get
            Return fftp_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_user", fftp_user, value)
        End Set
    End Property
    Public Property ftp_mdp() As String
        Get
            Return fftp_mdp
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_mdp", fftp_mdp, value)
        End Set
    End Property
    ''' <summary>
    ''' These three flags are only stored here; nothing in this class reads them.
    ''' </summary>
    Public Property ftp_modePassif() As Boolean
        Get
            Return fftp_modePassif
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ftp_modePassif", fftp_modePassif, value)
        End Set
    End Property
    Public Property ftp_ttl() As Boolean
        Get
            Return fftp_ttl
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ftp_ttl", fftp_ttl, value)
        End Set
    End Property
    Public Property ftp_ssh() As Boolean
        Get
            Return fftp_ssh
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ftp_ssh", fftp_ssh, value)
        End Set
    End Property
    Public Property ftp_userCreation() As String
        Get
            Return fftp_userCreation
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_userCreation", fftp_userCreation, value)
        End Set
    End Property
    Public Property ftp_dateCreation() As Date
        Get
            Return fftp_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ftp_dateCreation", fftp_dateCreation, value)
        End Set
    End Property
    Public Property ftp_userModif() As String
        Get
            Return fftp_userModif
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_userModif", fftp_userModif, value)
        End Set
    End Property
    Public Property ftp_dateModif() As Date
        Get
            Return fftp_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ftp_dateModif", fftp_dateModif, value)
        End Set
    End Property
    ''' <summary>
    ''' The association name must match the attribute on the collection side of CLIENT so that XPO
    ''' can pair both ends.
    ''' </summary>
    <Association("FTP_ReferencesCLIENT")>
    Public Property ftp_fournisseur() As CLIENT
        Get
            Return fftp_fournisseur
        End Get
        Set(ByVal value As CLIENT)
            SetPropertyValue(Of CLIENT)("ftp_fournisseur", fftp_fournisseur, value)
        End Set
    End Property
    Public Property ftp_repertoireFtp() As String
        Get
            Return fftp_repertoireFtp
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_repertoireFtp", fftp_repertoireFtp, value)
        End Set
    End Property
    Public Property ftp_repertoireFtpExport() As String
        Get
            Return fftp_repertoireFtpExport
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_repertoireFtpExport", fftp_repertoireFtpExport, value)
        End Set
    End Property
    Public Property ftp_repertoireLocal() As String
        Get
            Return fftp_repertoireLocal
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_repertoireLocal", fftp_repertoireLocal, value)
        End Set
    End Property
    Public Property ftp_nomRepertoireBackup() As String
        Get
            Return fftp_nomRepertoireBackup
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_nomRepertoireBackup", fftp_nomRepertoireBackup, value)
        End Set
    End Property


    ''' <summary>
    ''' Nom du fichier à importer
    ''' </summary>
    Public Property ftp_nomFile() As String
        Get
            Return fftp_nomFile
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_nomFile", fftp_nomFile, value)
        End Set
    End Property
    ''' <summary>
    ''' N° de la ligne
    ''' </summary>
    Public Property ftp_numLigne() As Integer
        Get
            Return fftp_numLigne
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ftp_numLigne", fftp_numLigne, value)
        End Set
    End Property
    ''' <summary>
    ''' Délimité par
    ''' </summary>
    Public Property ftp_delimite() As String
        Get
            Return fftp_delimite
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_delimite", fftp_delimite, value)
        End Set
    End Property
    ''' <summary>
    ''' Extension du fichier à importer
    ''' </summary>
    Public Property ftp_extension() As String
        Get
            Return fftp_extension
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_extension", fftp_extension, value)
        End Set
    End Property
    Public Property ftp_dernNomFileImport() As String
        Get
            Return fftp_dernNomFileImport
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_dernNomFileImport", fftp_dernNomFileImport, value)
        End Set
    End Property
    ''' <summary>
    ''' This date stays at the Date default, the first day of year 1, until an import assigns it.
    ''' Nothing in this class sets it.
    ''' </summary>
    Public Property ftp_dernDateImport() As Date
        Get
            Return fftp_dernDateImport
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ftp_dernDateImport", fftp_dernDateImport, value)
        End Set
    End Property

    ''' <summary>
    ''' Nom du fichier à importer
    ''' </summary>
    Public Property ftp_CreneauNomFile() As String
        Get
            Return fftp_CreneauNomFile
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_CreneauNomFile", fftp_CreneauNomFile, value)
        End Set
    End Property
    ''' <summary>
    ''' N° de la ligne
    ''' </summary>
    Public Property ftp_Creneau_numLigne() As Integer
        Get
            Return fftp_Creneau_numLigne
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ftp_Creneau_numLigne", fftp_Creneau_numLigne, value)
        End Set
    End Property
    ''' <summary>
    ''' Délimité par
    ''' </summary>
    Public Property ftp_creneau_delimite() As String
        Get
            Return fftp_creneau_delimite
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_creneau_delimite", fftp_creneau_delimite, value)
        End Set
    End Property
    ''' <summary>
    ''' Extension du fichier à importer
    ''' </summary>
    Public Property ftp_creneau_extension() As String
        Get
            Return fftp_creneau_extension
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_creneau_extension", fftp_creneau_extension, value)
        End Set
    End Property
    Public Property ftp_Creneau_dernNomFileImp() As String
        Get
            Return fftp_Creneau_dernNomFileImp
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ftp_Creneau_dernNomFileImp", fftp_Creneau_dernNomFileImp, value)
        End Set
    End Property
    Public Property ftp_Creneau_dernDateImp() As Date
        Get
            Return fftp_Creneau_dernDateImp
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("ftp_Creneau_dernDateImp", fftp_Creneau_dernDateImp, value)
        End Set
    End Property
#End Region


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO runs this only for objects newly created in code, not for objects loaded from the
    ''' database, so the creation user and date are recorded once. Now is local time, and
    ''' Environment.UserName is the account of the running process.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ftp_dateCreation = Now
        ftp_userCreation = Environment.UserName()
    End Sub

    ''' <summary>
    ''' This runs before each save, including the first one, so a new record also gets modification
    ''' stamps equal to its first save time.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ftp_dateModif = Now
        ftp_userModif = Environment.UserName
    End Sub

    ''' <summary>
    ''' Returns an empty string when every check passes. Otherwise it returns one French message per
    ''' failed check, each ending with CR LF, in the fixed order below. For example, if the libellé
    ''' and the extension are both empty, the result holds two lines, the libellé line first.
    ''' Callers must test for an empty result, because nothing is thrown.
    ''' </summary>
    Public Function IsValide() As String
        Dim msg As String = ""
        If String.IsNullOrEmpty(ftp_libelle) Then msg &= "Le champ libellé est obligatoire." & vbCrLf
        If String.IsNullOrEmpty(ftp_hote) Then msg &= "Le champ hôte est obligatoire." & vbCrLf
        ' This tests only whether a reference is present; it does not check whether the CLIENT is
        ' saved or deleted.
        If IsNothing(ftp_fournisseur) Then msg &= "Le champ fournisseur est obligatoire." & vbCrLf
        If String.IsNullOrEmpty(ftp_extension) Then msg &= "Le champ extension est obligatoire." & vbCrLf
        ' Only exactly zero is rejected; a negative line number passes this check.
        If ftp_numLigne = 0 Then msg &= "Le champ N° de ligne est obligatoire." & vbCrLf
        If String.IsNullOrEmpty(ftp_delimite) Then msg &= "Le champ délimité par est obligatoire." & vbCrLf
        Return msg
    End Function

End Class
End Namespace
