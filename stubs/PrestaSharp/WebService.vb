' Stand-in for the web shop's own web service (its HTTP API under the shop URL, e.g. http://127.0.0.1:8720/api/),
' which 001 also calls directly (RalnonoPrestaShop.vb: product_customization_fields GET/POST, order_details,
' customizations, orders). It answers over HTTP on loopback from the store that the client factories keep
' (Factories.vb), so what the client adds is what these requests find, and the reverse. Only those resources and the
' query forms 001 sends: ws_key (the store keeps no keys), display=full or display=[field,...], filter[field]=[value]
' or [from,to]. Replies are the shop's XML: <prestashop><orders><order><id><![CDATA[1]]></id>...
' The first client factory made for a loopback http:// shop URL starts it in that program (ShopWebService.Serve).
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports System.Xml.Serialization
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports Bukimedia.PrestaSharp.Factories

Namespace Bukimedia.PrestaSharp.WebService

    ''' <summary>A product's customization field (resource product_customization_fields).</summary>
    Public Class customization_field
        Inherits PrestaShopEntity
        Public Property id_product As Long?
        Public Property type As Integer
        Public Property required As Integer
        Public Property is_module As Integer
        Public Property is_deleted As Integer
        Public Property name As New List(Of language)
    End Class

    ''' <summary>What a customer typed into a product's customization fields for an order line.</summary>
    Public Class customization
        Inherits PrestaShopEntity
        Public Property id_product As Long?
        Public Property quantity As Integer
        Public Property associations As New AssociationsCustomization
    End Class

    Public Class AssociationsCustomization
        Public Property customized_data_text_fields As New List(Of customized_data_text_field)
    End Class

    Public Class customized_data_text_field
        Public Property id_customization_field As Long?
        Public Property value As String
    End Class

    ''' <summary>The HTTP side of one shop: a listener on its base URL answering from its store.</summary>
    Public NotInheritable Class ShopWebService
        Private Shared ReadOnly s_served As New HashSet(Of String)

        Private Class Resource(Of T As {PrestaShopEntity, New})
            Inherits GenericFactory(Of T)
            Public Sub New(baseUrl As String, name As String)
                MyBase.New(baseUrl, "", "", name)
            End Sub
        End Class

        ''' <summary>
        ''' Starts answering on baseUrl (once per program) when it is an http:// URL on loopback. When another program
        ''' already listens there, that one answers from the same store.
        ''' </summary>
        Public Shared Sub Serve(baseUrl As String)
            Dim uri As Uri = Nothing
            If Not Uri.TryCreate(baseUrl, UriKind.Absolute, uri) OrElse uri.Scheme <> "http" OrElse Not uri.IsLoopback Then Return
            SyncLock s_served
                If Not s_served.Add(baseUrl) Then Return
            End SyncLock
            Dim listener As New HttpListener
            listener.Prefixes.Add(baseUrl)
            Try
                listener.Start()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is Sockets.SocketException
                Return
            End Try
            Dim worker As New Thread(Sub()
                                         Do
                                             Answer(baseUrl, listener.GetContext())
                                         Loop
                                     End Sub) With {.IsBackground = True, .Name = "shop web service " & baseUrl}
            worker.Start()
        End Sub

        Private Shared Sub Answer(baseUrl As String, context As HttpListenerContext)
            Dim status As Integer = 200
            Dim reply As XElement
            Try
                Dim resource As String = context.Request.Url.AbsolutePath.Substring(New Uri(baseUrl).AbsolutePath.Length).Trim("/"c)
                Select Case resource
                    Case "orders"
                        reply = AnswerFrom(Of order)(baseUrl, resource, "orders", "order", context.Request, status)
                    Case "order_details"
                        reply = AnswerFrom(Of order_detail)(baseUrl, resource, "order_details", "order_detail", context.Request, status)
                    Case "product_customization_fields"
                        reply = AnswerFrom(Of customization_field)(baseUrl, resource, "customization_fields", "customization_field", context.Request, status)
                    Case "customizations"
                        reply = AnswerFrom(Of customization)(baseUrl, resource, "customizations", "customization", context.Request, status)
                    Case Else
                        Throw New ArgumentException("Resource of type """ & resource & """ is not allowed")
                End Select
            Catch ex As Exception
                status = If(TypeOf ex Is ArgumentException, 400, 500)
                reply = New XElement("errors", New XElement("error", New XElement("message", New XCData(ex.Message))))
            End Try
            Dim doc As New XDocument(New XDeclaration("1.0", "UTF-8", Nothing),
                                     New XElement("prestashop", New XAttribute(XNamespace.Xmlns + "xlink", "http://www.w3.org/1999/xlink"), reply))
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(doc.Declaration.ToString() & vbLf & doc.ToString())
            context.Response.StatusCode = status
            context.Response.ContentType = "text/xml;charset=utf-8"
            context.Response.ContentLength64 = body.Length
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        End Sub

        ''' <summary>GET: the entities matching the filter[...] parameters; POST: stores the entity sent.</summary>
        Private Shared Function AnswerFrom(Of T As {PrestaShopEntity, New})(baseUrl As String, resource As String, listName As String, itemName As String,
                                                                      request As HttpListenerRequest, ByRef status As Integer) As XElement
            Dim store As New Resource(Of T)(baseUrl, resource)
            If request.HttpMethod = "POST" Then
                Dim sent As XElement
                Using reader As New StreamReader(request.InputStream, Text.Encoding.UTF8)
                    sent = XElement.Parse(reader.ReadToEnd()).Elements().First()
                End Using
                Dim entity As New T
                For Each field As XElement In sent.Elements()
                    Dim prop As PropertyInfo = GetType(T).GetProperty(field.Name.LocalName)
                    If prop Is Nothing OrElse prop.Name = "id" Then Continue For
                    If prop.PropertyType Is GetType(List(Of language)) Then
                        prop.SetValue(entity, field.Elements("language").Select(Function(l) New language(CLng(l.Attribute("id").Value), l.Value)).ToList())
                    ElseIf field.Value <> "" Then
                        Dim target As Type = If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType)
                        prop.SetValue(entity, Convert.ChangeType(field.Value, target, Globalization.CultureInfo.InvariantCulture))
                    End If
                Next
                status = 201
                Return ToXml(itemName, store.Add(entity))
            End If
            Dim filter As New Dictionary(Of String, String)
            For Each key As String In request.QueryString.AllKeys
                If key IsNot Nothing AndAlso key.StartsWith("filter[") AndAlso key.EndsWith("]") Then filter.Add(key.Substring(7, key.Length - 8), request.QueryString(key))
            Next
            Dim display As String = If(request.QueryString("display"), "")
            Dim shown As String() = display.Trim("["c, "]"c).Split(","c)
            Return New XElement(listName, store.GetByFilter(filter).Select(
                Function(e)
                    Dim item As XElement = ToXml(itemName, e)
                    If display = "" Then Return New XElement(itemName, New XAttribute("id", e.id))
                    If display <> "full" Then item.Elements().Where(Function(x) Not shown.Contains(x.Name.LocalName)).Remove()
                    Return item
                End Function))
        End Function

        ''' <summary>An object as the shop writes it: fields in order, values in CDATA, texts per language.</summary>
        Private Shared Function ToXml(name As String, value As Object) As XElement
            If value Is Nothing Then Return New XElement(name)
            Dim languages = TryCast(value, List(Of language))
            If languages IsNot Nothing Then
                Return New XElement(name, languages.Select(Function(l) New XElement("language", New XAttribute("id", l.id), New XCData(If(l.Value, "")))))
            End If
            If TypeOf value Is IList Then Return New XElement(name, CType(value, IList).Cast(Of Object)().Select(Function(v) ToXml(v.GetType().Name, v)))
            If TypeOf value Is String OrElse value.GetType().IsValueType Then
                Return New XElement(name, New XCData(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)))
            End If
            Return New XElement(name, value.GetType().GetProperties().
                                Where(Function(p) Not p.IsDefined(GetType(XmlIgnoreAttribute), True)).
                                OrderBy(Function(p) If(p.DeclaringType Is GetType(PrestaShopEntity), 0, 1)).
                                Select(Function(p) ToXml(p.Name, p.GetValue(value))))
        End Function
    End Class

End Namespace
