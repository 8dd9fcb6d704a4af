' Supplies the folders and files the application uses, held in shared fields that start under the
' executable folder and are overwritten by later lookups. The grid-settings and photo folders come
' from a DOSSIER record when its field is filled, and the dashboard folder can come from
' InitParam.txt. Getters that return a folder create it when absent. Because the fields are
' shared, an overwritten value persists for the rest of the process, even if a later lookup finds
' nothing.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports ZenvaLin.ORDER

Namespace Ralnono.Core
Public Class cheminParametrage

    ''' <summary>
    ''' Replaced by getCheminParametrage or importerParametrage; whichever ran last decides what
    ''' getCheminParametrage returns when the record gives no folder.
    ''' </summary>
    Private Shared dossierParamGrille As String = My.Application.Info.DirectoryPath & "\ParametragesGrilles\"
    Private Shared dossierDashboard As String = My.Application.Info.DirectoryPath & "\Dashboard\"
    Private Shared cheminLexique As String = My.Application.Info.DirectoryPath & "\Lexique.csv"
    Private Shared dossierLog As String = My.Application.Info.DirectoryPath & "\LOG\"

    Private Shared cheminPhoto As String = My.Application.Info.DirectoryPath & "\PHOTOS\"


#Region "1-Récupération des chemins"
    Public Shared Function getCheminParametrage() As String
        Dim uow As New UnitOfWork
        Dim mdl_Obj As DOSSIER
        Try
            ' Takes whichever record with dos_code of at least 1 is found first; no sort order is
            ' requested.
            mdl_Obj = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(mdl_Obj) Then
                If Not String.IsNullOrEmpty(mdl_Obj.soc_repertoireGrille) Then
                    ' Used as stored, so unlike the default it may lack a trailing backslash.
                    dossierParamGrille = mdl_Obj.soc_repertoireGrille
                End If
            End If
            If Not System.IO.Directory.Exists(dossierParamGrille) Then Directory.CreateDirectory(dossierParamGrille)
            Return dossierParamGrille
        Catch ex As Exception
            Messaging.LogMsg(ex)
            ' Database or directory-creation failures are logged and give Nothing, which callers
            ' must handle.
            Return Nothing
        Finally
            uow.Dispose()
        End Try

    End Function


    Public Shared Function getCheminPhoto() As String
        Dim uow As New UnitOfWork
        Dim mdl_Obj As DOSSIER
        Try
            mdl_Obj = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(mdl_Obj) Then
                If Not String.IsNullOrEmpty(mdl_Obj.soc_repertoirePhoto) Then
                    ' Same rule as the grid folder: an empty field keeps the previous value.
                    cheminPhoto = mdl_Obj.soc_repertoirePhoto
                End If
            End If
            If Not System.IO.Directory.Exists(cheminPhoto) Then Directory.CreateDirectory(cheminPhoto)
            Return cheminPhoto
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return Nothing
        Finally
            uow.Dispose()
        End Try

    End Function


    Public Shared Function getDossierLog() As String
        If Not System.IO.Directory.Exists(dossierLog) Then Directory.CreateDirectory(dossierLog)
        Return dossierLog
    End Function

    ''' <summary>
    ''' The file's existence is not checked here.
    ''' </summary>
    Public Shared Function getCheminLexique() As String
        Return cheminLexique
    End Function

    Public Shared Function getCheminDashboard() As String
        ' InitParam.txt is reread on every call, so the grid folder also changes as a side effect.
        importerParametrage()
        If Not System.IO.Directory.Exists(dossierDashboard) Then Directory.CreateDirectory(dossierDashboard)
        Return dossierDashboard
    End Function


    ''' <summary>
    ''' Each line is "grid;dashboard" split on ';'. Lines with fewer than two fields are skipped,
    ''' and extra fields are ignored. Each valid line overwrites the last, so the final one wins;
    ''' "C:\G;C:\D" sets both folders.
    ''' </summary>
    Private Shared Sub importerParametrage()
        Dim fileExist As String = My.Application.Info.DirectoryPath & "\InitParam.txt"
        If Not File.Exists(fileExist) Then Return
        Try
            Dim sr As New StreamReader(fileExist, System.Text.Encoding.UTF8)
            Dim Line As String = sr.ReadLine
            While Not Line Is Nothing
                ' On sépare la ligne courante
                Dim tab() As String = Line.Split(";")
                If Not tab.Length < 2 Then
                    dossierParamGrille = tab(0)
                    dossierDashboard = tab(1)
                End If
                Line = sr.ReadLine()
            End While
            sr.Close()
            sr.Dispose()
        Catch ex As Exception
            ' Values set from lines read before the error are kept.
            Messaging.LogMsg(ex)
        End Try
    End Sub
#End Region


End Class
End Namespace
