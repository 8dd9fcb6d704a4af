' Stand-in for the Brother b-PAC COM component bpac.Document (label printer driver; a device that
' can't be had here). CreateObject finds this class by its ProgId attribute. Only the members 001
' calls. Instead of printing, each PrintOut appends what the label would carry to
' Document.PrintFile: template, copies and each named object's text.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace bpac

    ''' <summary>Print options (only the default is used).</summary>
    Public Enum PrintOptionConstants
        bpoDefault = 0
    End Enum

    ''' <summary>A named text object of the open template.</summary>
    Public Class LabelObject
        Public Property Name As String
        Public Property Text As String = ""
    End Class

    ''' <summary>A label template opened from a file, filled in and printed.</summary>
    <ProgId("bpac.Document")>
    Public Class Document
        Private m_template As String
        Private ReadOnly m_objects As New List(Of LabelObject)
        Private m_job As String

        ''' <summary>The file the printed labels go to, under the user's local application data.</summary>
        Public Shared ReadOnly Property PrintFile As String
            Get
                Dim root As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
                If String.IsNullOrEmpty(root) Then root = Path.GetTempPath()
                Return Path.Combine(root, "bpac", "printed.txt")
            End Get
        End Property

        Public Function Open(templatePath As String) As Boolean
            If Not File.Exists(templatePath) Then Return False
            m_template = templatePath
            m_objects.Clear()
            Return True
        End Function

        ''' <summary>The object of that name in the template (made on first use).</summary>
        Public Function GetObject(name As String) As LabelObject
            If m_template Is Nothing Then Return Nothing
            Dim o As LabelObject = m_objects.FirstOrDefault(Function(x) x.Name = name)
            If o Is Nothing Then
                o = New LabelObject With {.Name = name}
                m_objects.Add(o)
            End If
            Return o
        End Function

        Public Function StartPrint(documentName As String, options As PrintOptionConstants) As Boolean
            If m_template Is Nothing Then Return False
            m_job = documentName
            Return True
        End Function

        Public Function PrintOut(copyCount As Integer, options As PrintOptionConstants) As Boolean
            If m_template Is Nothing OrElse m_job Is Nothing Then Return False
            Dim lines As New List(Of String) From {Date.Now.ToString("s") & vbTab & m_template & vbTab & "copies=" & copyCount}
            lines.AddRange(m_objects.Select(Function(o) o.Name & "=" & o.Text))
            Directory.CreateDirectory(Path.GetDirectoryName(PrintFile))
            File.AppendAllLines(PrintFile, lines)
            Return True
        End Function

        Public Function EndPrint() As Boolean
            m_job = Nothing
            Return True
        End Function

        Public Function Close() As Boolean
            m_template = Nothing
            m_objects.Clear()
            Return True
        End Function
    End Class

End Namespace
