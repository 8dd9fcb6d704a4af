' Stand-in for the Windows COM object ADODB.Stream (no COM here). CreateObject finds this class by
' its ProgId attribute. Only the members 001 calls: text written in a charset, read back as bytes, then closed.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace ComObjects

    ''' <summary>A byte stream that is written as text (Type 2) and read as binary (Type 1).</summary>
    <ProgId("ADODB.Stream")>
    Public Class AdoStream
        Private m_stream As MemoryStream
        Private m_type As Integer = 2

        Public Property Charset As String = "unicode"

        ''' <summary>1 = binary, 2 = text; can only change at position 0.</summary>
        Public Property Type As Integer
            Get
                Return m_type
            End Get
            Set(value As Integer)
                If m_stream IsNot Nothing AndAlso m_stream.Position <> 0 Then
                    Throw New InvalidOperationException("The stream type can only change at position 0.")
                End If
                m_type = value
            End Set
        End Property

        Public Property Position As Long
            Get
                Return m_stream.Position
            End Get
            Set(value As Long)
                m_stream.Position = value
            End Set
        End Property

        Public Sub Open()
            m_stream = New MemoryStream()
        End Sub

        ''' <summary>Text written at the start of the stream is preceded by the charset's byte order mark, as ADODB does
        ''' (EF BB BF for utf-8, FF FE for unicode, none for us-ascii).</summary>
        Public Sub WriteText(text As String)
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(Charset)
            If m_stream.Length = 0 Then
                Dim bom As Byte() = enc.GetPreamble()
                m_stream.Write(bom, 0, bom.Length)
            End If
            Dim data As Byte() = enc.GetBytes(text)
            m_stream.Write(data, 0, data.Length)
        End Sub

        ''' <summary>Reads the bytes from the position to the end.</summary>
        Public Function Read() As Byte()
            Dim data(CInt(m_stream.Length - m_stream.Position) - 1) As Byte
            m_stream.Read(data, 0, data.Length)
            Return data
        End Function

        Public Sub Close()
            m_stream.Dispose()
            m_stream = Nothing
        End Sub
    End Class

End Namespace
