' Holds static file-system helpers: counting a file's lines by reading to the end, appending one
' line in Windows-1252 encoding, loading an image without holding the file open, and checking a
' bare file name for forbidden characters. It can also save a camera photo as a timestamped JPEG
' and split a full path at its last backslash. Errors in the line count and in the capture are
' logged and turned into 0 or an empty string.
#Region "Imports"

Imports System.Text
Imports DevExpress.XtraEditors.Camera
Imports System.Drawing.Imaging


#End Region
Namespace Ralnono.Core

Public Class Fichier

    Public Shared Function NombreLigne(ByVal nomfichier As String) As Integer
        Try
            Dim l_ligne As String
            Dim fi As New IO.StreamReader(nomfichier)
            Dim l_liginlue As Integer = 0
            Do
                l_ligne = fi.ReadLine()
                l_liginlue = l_liginlue + 1
            Loop Until l_ligne Is Nothing
            fi.Close()
            fi.Dispose()
            Return l_liginlue
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return 0
        End Try

    End Function

    '*************************************************************************************************
    'Ajout d'une ligne dans le fichier, le fichier n'est pas effacé ,la ligne est mis à la suite
    '************************************************************************************************
    Public Shared Sub EcritLigne(ByVal Ligne As String, ByVal nomfichier As String)
        Dim fs As System.IO.StreamWriter
        ' True opens the file in append mode and creates it if absent. Code page 1252 fixes the
        ' byte encoding whatever the machine default is.
        fs = New System.IO.StreamWriter(nomfichier, True, System.Text.Encoding.GetEncoding(1252))
        fs.WriteLine(Ligne)
        fs.Close()
        fs.Dispose()

    End Sub

    Public Shared Function GetImage(ByVal nomfichier As String) As Image
        If IO.File.Exists(nomfichier) Then

            Using fs As New System.IO.FileStream(nomfichier, IO.FileMode.Open)
                ' GDI+ needs the source stream to stay open for the image's lifetime, so the bytes
                ' are copied to a memory stream and the file can be closed. Position is reset so
                ' FromStream reads from the start.
                Dim ms As New IO.MemoryStream()
                fs.CopyTo(ms)
                ms.Position = 0
                Dim returnimage = Image.FromStream(ms)
                fs.Close()
                Return returnimage
            End Using
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function isFichierSansExtentionValide(ByVal nomFichierSansExtention As String) As Boolean

        ' Only these eight characters are rejected, so "rapport:1" is refused while "rapport 1"
        ' passes.
        If nomFichierSansExtention.Contains("?") Or nomFichierSansExtention.Contains("\") Or nomFichierSansExtention.Contains("/") Or nomFichierSansExtention.Contains("*") Or nomFichierSansExtention.Contains("|") Or nomFichierSansExtention.Contains(">") Or nomFichierSansExtention.Contains("<") Or nomFichierSansExtention.Contains(":") Then
            Return False
        End If

        Return True
    End Function

    Public Shared Function capture(ByVal m_repDoc As String) As String


        Dim dialog As New TakePictureDialog
        Try

            If dialog.ShowDialog() = DialogResult.OK Then
                Dim m_img As Image
                m_img = dialog.Image()

                If Not String.IsNullOrEmpty(m_repDoc) Then

                    ' The directory is expected to end with a backslash, so "D:\Docs\" gives
                    ' "D:\Docs\PHOTOS\". With an empty directory the photo is saved under a bare
                    ' relative name.
                    m_repDoc = m_repDoc + "PHOTOS\"
                    If Not IO.Directory.Exists(m_repDoc) Then IO.Directory.CreateDirectory(m_repDoc)

                End If

                m_repDoc = m_repDoc + "PHOTO_" + Now.ToString("yyyyMMdd_HHmmss") + ".jpeg"

                m_img.Save(m_repDoc, ImageFormat.Jpeg)
                m_img.Dispose()
                Return m_repDoc
            End If
            Return ""
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return ""
        Finally
            dialog.Dispose()
        End Try

    End Function

    Public Shared Function getRepertoire(ByVal cheminCompletFichier As String) As String

        If cheminCompletFichier Is Nothing Then Return ""

        ' Index 0 counts as no backslash. "C:\a\b.txt" gives "C:\a", while "b.txt" or "\b.txt"
        ' give an empty string.
        Dim indlast = cheminCompletFichier.LastIndexOf("\")
        If indlast > 0 Then
            Return cheminCompletFichier.Substring(0, indlast)
        End If

        Return ""
    End Function

    Public Shared Function getNomFichier(ByVal cheminCompletFichier As String) As String

        If cheminCompletFichier Is Nothing Then Return ""

        ' Same rule as getRepertoire: "C:\a\b.txt" gives "b.txt", but a name with no backslash
        ' returns an empty string, not the name.
        Dim indlast = cheminCompletFichier.LastIndexOf("\")
        If indlast > 0 Then
            Return cheminCompletFichier.Substring(indlast + 1)
        End If

        Return ""
    End Function

End Class
End Namespace
