' Stand-in for the Windows COM objects MSXML2.ServerXMLHTTP and Msxml2.DOMDocument.3.0 (no COM here).
' CreateObject finds these classes by their ProgId attribute. Only the members 001 calls; the work
' is done with HttpWebRequest and XmlDocument.
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Xml

Namespace ComObjects

    ''' <summary>Synchronous HTTP request: open, set headers, send, read the reply text.</summary>
    <ProgId("MSXML2.ServerXMLHTTP")>
    Public Class ServerXMLHTTP
        Private m_method As String
        Private m_url As String
        Private ReadOnly m_headers As New List(Of KeyValuePair(Of String, String))

        Public ReadOnly Property responseText As String = ""

        ''' <summary>Only synchronous requests (async False) are made.</summary>
        Public Sub open(method As String, url As String, async As Boolean)
            m_method = method
            m_url = url
            m_headers.Clear()
        End Sub

        Public Sub setRequestHeader(name As String, value As String)
            m_headers.Add(New KeyValuePair(Of String, String)(name, value))
        End Sub

        ''' <summary>Sends the request; an HTTP error status still gives its reply text.</summary>
        Public Sub send()
            Dim request As HttpWebRequest = CType(WebRequest.Create(m_url), HttpWebRequest)
            request.Method = m_method
            For Each h In m_headers
                Select Case h.Key.ToLowerInvariant()
                    Case "host" : request.Host = h.Value
                    Case "content-type" : request.ContentType = h.Value
                    Case Else : request.Headers(h.Key) = h.Value
                End Select
            Next
            Dim response As HttpWebResponse
            Try
                response = CType(request.GetResponse(), HttpWebResponse)
            Catch ex As WebException When ex.Response IsNot Nothing
                response = CType(ex.Response, HttpWebResponse)
            End Try
            Using response
                Using reader As New StreamReader(response.GetResponseStream())
                    _responseText = reader.ReadToEnd()
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>XML document; 001 only makes elements in it to turn bytes into base64 text.</summary>
    <ProgId("Msxml2.DOMDocument.3.0")>
    Public Class DOMDocument30
        Private ReadOnly m_doc As New XmlDocument()

        Public Function createElement(tagName As String) As XmlElementNode
            Return New XmlElementNode(m_doc.CreateElement(tagName))
        End Function
    End Class

    ''' <summary>An element whose typed value follows its data type (bin.base64, bin.hex or text).</summary>
    Public Class XmlElementNode
        Private ReadOnly m_element As XmlElement

        Friend Sub New(element As XmlElement)
            m_element = element
        End Sub

        Public Property dataType As String

        Public Property text As String
            Get
                Return m_element.InnerText
            End Get
            Set(value As String)
                m_element.InnerText = value
            End Set
        End Property

        Public WriteOnly Property nodeTypedValue As Object
            Set(value As Object)
                Select Case dataType
                    Case "bin.base64" : m_element.InnerText = Convert.ToBase64String(CType(value, Byte()))
                    Case "bin.hex" : m_element.InnerText = String.Concat(CType(value, Byte()).Select(Function(b) b.ToString("x2")))
                    Case Else : m_element.InnerText = Convert.ToString(value)
                End Select
            End Set
        End Property
    End Class

End Namespace
