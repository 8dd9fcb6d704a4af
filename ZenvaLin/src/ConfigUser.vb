' Keeps per-user preferences as indented JSON files of string pairs under the local application
' data folder, one file per preference kind, and declares two XPO classes. GetRepUser finds and
' creates that folder, GetCheminJson picks a file in it, and MemorisePref and ChargePref write and
' read a dictionary through that path. MemoJsonApi saves the last login through the same write
' path. destinataire is a non-persistent XPO object that holds a mail address. LEXIQUE maps the
' LEXIQUE table, raising change notifications and offering name constants and filter operands.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports ZenvaLin.Ralnono.Core

Public Class configUser

    ''' <summary>
    ''' Each value picks one JSON file in GetCheminJson; the numbering starts at 1.
    ''' </summary>
    Public Enum typePref
        prefSQLSERVER = 1
        prefDossierFavori = 2
        prefParamApi = 3
        prefLogin = 4
    End Enum


    ''' <summary>
    ''' The result is LocalApplicationData\CompanyName\ProductName. The folder is created if it is
    ''' absent on every call, so each path GetCheminJson builds sits in an existing directory.
    ''' </summary>
    Public Shared Function GetRepUser() As String
        Dim monrep As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData), My.Application.Info.CompanyName)
        monrep = System.IO.Path.Combine(monrep, My.Application.Info.ProductName)
        If Not IO.Directory.Exists(monrep) Then IO.Directory.CreateDirectory(monrep)
        Return monrep
    End Function

    ''' <summary>
    ''' A typePref cast from an Integer outside 1 to 4 reaches Case Else and gets an empty string
    ''' rather than a path.
    ''' </summary>
    Public Shared Function GetCheminJson(montypePref As typePref) As String
        Select Case montypePref
            Case typePref.prefSQLSERVER
                Return System.IO.Path.Combine(GetRepUser(), "sqlServer.json")

            Case typePref.prefDossierFavori
                Return System.IO.Path.Combine(GetRepUser(), "DossierFavori.json")

            Case typePref.prefParamApi
                Return System.IO.Path.Combine(GetRepUser(), "LumisParamAPI.json")

            Case typePref.prefLogin
                Return System.IO.Path.Combine(GetRepUser(), "LumisParamLogin.json")

            Case Else
                Return String.Empty
        End Select

    End Function


    ''' <summary>
    ''' Returns True once the write call returns. Exceptions from serializing or writing are not
    ''' caught here and reach the caller.
    ''' </summary>
    Public Shared Function MemorisePref(montypePref As typePref, dic As Dictionary(Of String, String)) As Boolean
        Dim cheminjson As String = GetCheminJson(montypePref)
        Dim contenuJson As String = Newtonsoft.Json.JsonConvert.SerializeObject(dic, Newtonsoft.Json.Formatting.Indented)
        Ralnono.Core.Fichier.EcritLigne(contenuJson, cheminjson)
        Return True
    End Function

    '**
    '** ROUTINE D'ACQUISITION DES INFORMATIONS DE L'APPLICATION 
    '*******************************************************************************************

    Public Shared Function ChargePref(montypePref As typePref, ByRef dic As Dictionary(Of String, String)) As Boolean
        Dim cheminjson As String = GetCheminJson(montypePref)

        ' dic is replaced before the existence check. A missing file therefore gives True with an
        ' empty dictionary, and whatever the caller passed in is discarded.
        dic = New Dictionary(Of String, String)
        If Not IO.File.Exists(cheminjson) Then Return True
        ' The Finally block closes the reader even when reading or deserializing throws, and the
        ' exception still goes to the caller.
        Dim stream_reader As New IO.StreamReader(cheminjson, System.Text.Encoding.Default)
        Try
            Dim content As String = stream_reader.ReadToEnd()


            ' A file holding {"DERN_LOG":"abc"} yields one entry. A file whose content is the JSON
            ' literal null leaves dic as Nothing.
            dic = Newtonsoft.Json.JsonConvert.DeserializeObject(content, GetType(Dictionary(Of String, String)))

        Finally
            stream_reader.Close()
            stream_reader.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Deletes the file named by ModMain.GlobFichierParamLog if it exists. It then writes a
    ''' one-entry dictionary, DERN_LOG set to ModMain.GlobDernLogin, to the prefLogin file. Any
    ''' exception is logged and not rethrown.
    ''' </summary>
    Public Shared Sub MemoJsonApi(ByVal uow As DevExpress.Xpo.UnitOfWork)
        Dim dic As New Dictionary(Of String, String)
        Dim xpApi As New DevExpress.Xpo.XPCollection(Of ORDER.UTILISATEUR)(uow)
        Dim token As String = ""
        Dim endeAt As String = "LOGIN"
        Dim mdp As Integer = 1
        Try
            If IO.File.Exists(ModMain.GlobFichierParamLog) Then IO.File.Delete(ModMain.GlobFichierParamLog)

            ' dic is new and empty, so this Add cannot fail on a duplicate key.
            dic.Add("DERN_LOG", ModMain.GlobDernLogin)
            MemorisePref(typePref.prefLogin, dic)

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub


End Class

''' <summary>
''' Marked non-persistent, so XPO maps no table for it even though it derives from XPBaseObject.
''' </summary>
<DevExpress.Xpo.NonPersistentAttribute()>
Public Class destinataire
    Inherits DevExpress.Xpo.XPBaseObject

    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Goes through the mail property, so the value lands in _mail just as a later set would.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session, sMail As String)
        MyBase.New(session)
        Me.mail = sMail
    End Sub

    Dim _mail As String

    <DevExpress.Xpo.NonPersistentAttribute()>
    Public Property mail() As String
        Get
            Return _mail
        End Get
        Set(value As String)
            _mail = value
        End Set
    End Property

End Class


''' <summary>
''' Binds the class to the LEXIQUE table. With XPBaseObject as base, the key is declared explicitly
''' on lex_code.
''' </summary>
<DevExpress.Xpo.PersistentAttribute("LEXIQUE")>
Public Class LEXIQUE
    Inherits XPBaseObject

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Dim _lex_code As Integer

    ''' <summary>
    ''' Key(True) marks lex_code as the primary key with the value generated automatically.
    ''' </summary>
    <Key(True)>
    <DevExpress.Xpo.PersistentAttribute("lex_code")>
    Public Property lex_code() As Integer
        Get
            Return _lex_code
        End Get
        Set(ByVal value As Integer)
            ' The early return means OnChanged fires only for a real change. OnChanged gets the
            ' old value before the field is overwritten.
            If _lex_code = value Then
                Return
            End If

            OnChanged(NameOf(lex_code), _lex_code, value)
            _lex_code = value
        End Set
    End Property

    Dim _lex_champ As String

    <DevExpress.Xpo.PersistentAttribute("lex_champ")>
    Public Property lex_champ() As String
        Get
            Return _lex_champ
        End Get
        Set(ByVal value As String)
            ' VB string = treats Nothing and "" as equal, so setting "" over Nothing, or the
            ' reverse, raises no change and keeps the old value.
            If _lex_champ = value Then
                Return
            End If

            OnChanged(NameOf(lex_champ), _lex_champ, value)
            _lex_champ = value
        End Set
    End Property

    Dim _lex_table As String

    <DevExpress.Xpo.PersistentAttribute("lex_table")>
    Public Property lex_table() As String
        Get
            Return _lex_table
        End Get
        Set(ByVal value As String)
            If _lex_table = value Then
                Return
            End If

            OnChanged(NameOf(lex_table), _lex_table, value)
            _lex_table = value
        End Set
    End Property

    Dim _lex_LibelleClair As String

    <DevExpress.Xpo.PersistentAttribute("lex_LibelleClair")>
    Public Property lex_LibelleClair() As String
        Get
            Return _lex_LibelleClair
        End Get
        Set(ByVal value As String)
            If _lex_LibelleClair = value Then
                Return
            End If

            OnChanged(NameOf(lex_LibelleClair), _lex_LibelleClair, value)
            _lex_LibelleClair = value
        End Set
    End Property

    Dim _lex_Description As String

    <DevExpress.Xpo.PersistentAttribute("lex_Description")>
    Public Property lex_Description() As String
        Get
            Return _lex_Description
        End Get
        Set(ByVal value As String)
            If _lex_Description = value Then
                Return
            End If

            OnChanged(NameOf(lex_Description), _lex_Description, value)
            _lex_Description = value
        End Set
    End Property

    Dim _lex_typechamp As String

    <DevExpress.Xpo.PersistentAttribute("lex_typechamp")>
    Public Property lex_typechamp() As String
        Get
            Return _lex_typechamp
        End Get
        Set(ByVal value As String)
            If _lex_typechamp = value Then
                Return
            End If

            OnChanged(NameOf(lex_typechamp), _lex_typechamp, value)
            _lex_typechamp = value
        End Set
    End Property

    ''' <summary>
    ''' The constants match the property names, so string-based references stay in step with them.
    ''' </summary>
    Public Class PropertyNames
        Public Const lex_code As String = "lex_code"
        Public Const lex_champ As String = "lex_champ"
        Public Const lex_table As String = "lex_table"
        Public Const lex_LibelleClair As String = "lex_LibelleClair"
        Public Const lex_typechamp As String = "lex_typechamp"
        Public Const lex_Description As String = "lex_Description"
    End Class

    ''' <summary>
    ''' Each getter returns a fresh OperandProperty for the same-named column, for use in XPO filter
    ''' criteria.
    ''' </summary>
    Public Class Fields

        Public Shared ReadOnly Property lex_code() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("lex_code")
            End Get
        End Property

        Public Shared ReadOnly Property lex_champ() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("lex_champ")
            End Get
        End Property

        Public Shared ReadOnly Property lex_table() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("lex_table")
            End Get
        End Property

        Public Shared ReadOnly Property lex_LibelleClair() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("lex_LibelleClair")
            End Get
        End Property

        Public Shared ReadOnly Property lex_Description() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("lex_Description")
            End Get
        End Property

        Public Shared ReadOnly Property lex_typechamp() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty("lex_typechamp")
            End Get
        End Property

    End Class


End Class
