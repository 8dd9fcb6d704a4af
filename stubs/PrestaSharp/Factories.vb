' Stand-in for the PrestaSharp web-shop client's factories (the shop's web service can't be
' reached here). Only the members 001 calls. Instead of HTTP, each factory keeps the entities it
' is sent in a local store named by the base URL: one XML file per resource under
' <local application data>/PrestaSharp/<base URL>/ (the temp folder when there is none). Add gives
' the next id, Update replaces the stored entity, and Get/GetAll/GetByFilter answer from the store.
' On a loopback http:// base URL the first factory also starts the shop's web service there (WebService.vb).
Imports System.IO
Imports System.Reflection
Imports System.Xml.Serialization
Imports Bukimedia.PrestaSharp.Entities

Namespace Bukimedia.PrestaSharp.Factories

    ''' <summary>The store of one shop: a folder named by its base URL.</summary>
    Public NotInheritable Class ShopStore
        Private Shared ReadOnly s_lock As New Object

        Public Shared Function Folder(baseUrl As String) As String
            Dim root As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
            If String.IsNullOrEmpty(root) Then root = Path.GetTempPath()
            Dim name As String = String.Concat(If(baseUrl, "").Select(Function(c) If(Char.IsLetterOrDigit(c) OrElse c = "."c OrElse c = "-"c, c, "_"c)))
            Return Path.Combine(root, "PrestaSharp", name)
        End Function

        Friend Shared Function Load(Of T)(baseUrl As String, resource As String) As List(Of T)
            SyncLock s_lock
                Dim file As String = Path.Combine(Folder(baseUrl), resource & ".xml")
                If Not IO.File.Exists(file) Then Return New List(Of T)
                Using s As New FileStream(file, FileMode.Open, FileAccess.Read)
                    Return CType(New XmlSerializer(GetType(List(Of T))).Deserialize(s), List(Of T))
                End Using
            End SyncLock
        End Function

        Friend Shared Sub Save(Of T)(baseUrl As String, resource As String, items As List(Of T))
            SyncLock s_lock
                Directory.CreateDirectory(Folder(baseUrl))
                Dim file As String = Path.Combine(Folder(baseUrl), resource & ".xml")
                Using s As New FileStream(file, FileMode.Create, FileAccess.Write)
                    Call New XmlSerializer(GetType(List(Of T))).Serialize(s, items)
                End Using
            End SyncLock
        End Sub
    End Class

    ''' <summary>Add/Update/Get/GetAll/GetByFilter over one resource of the store.</summary>
    Public MustInherit Class GenericFactory(Of T As {PrestaShopEntity, New})
        Protected ReadOnly m_baseUrl As String
        Private ReadOnly m_resource As String

        ''' <summary>
        ''' In this stub the account and password are ignored, unlike PrestaSharp, which sends the
        ''' account as the web service key with every request. Building any factory here also starts
        ''' the local web service for a loopback base URL, which no PrestaSharp factory does.
        ''' </summary>
        Protected Sub New(baseUrl As String, account As String, password As String, resource As String)
            m_baseUrl = baseUrl
            m_resource = resource
            WebService.ShopWebService.Serve(baseUrl)
        End Sub

        ''' <summary>Stores the entity with the next id and returns the stored entity.</summary>
        Public Function Add(entity As T) As T
            Dim items As List(Of T) = ShopStore.Load(Of T)(m_baseUrl, m_resource)
            ' The id is set here to one more than the largest stored id, so an empty store gives 1
            ' and stored ids 3 and 7 give 8. In PrestaSharp the shop's server assigns the id, and
            ' Add returns the entity from the server's reply.
            entity.id = If(items.Count = 0, 0, items.Max(Function(x) x.id.GetValueOrDefault())) + 1
            Dim dateAdd As PropertyInfo = GetType(T).GetProperty("date_add")
            ' Here the stub fills an empty date_add with the local time. In PrestaSharp nothing is
            ' filled on the client side, and the shop's server sets the date.
            If dateAdd IsNot Nothing AndAlso String.IsNullOrEmpty(CStr(dateAdd.GetValue(entity))) Then
                dateAdd.SetValue(entity, Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
            End If
            items.Add(entity)
            ShopStore.Save(m_baseUrl, m_resource, items)
            Return [Get](entity.id.Value)
        End Function

        ''' <summary>Replaces the stored entity of the same id; an unknown id is refused.</summary>
        Public Sub Update(entity As T)
            Dim items As List(Of T) = ShopStore.Load(Of T)(m_baseUrl, m_resource)
            Dim index As Integer = items.FindIndex(Function(x) Nullable.Equals(x.id, entity.id))
            If entity.id Is Nothing OrElse index < 0 Then
                Throw New InvalidOperationException(m_resource & ": no entity with id " & entity.id.ToString())
            End If
            items(index) = entity
            ShopStore.Save(m_baseUrl, m_resource, items)
        End Sub

        ''' <summary>The stored entity with this id; an unknown id is refused.</summary>
        Public Function [Get](id As Long) As T
            Dim found As T = ShopStore.Load(Of T)(m_baseUrl, m_resource).FirstOrDefault(Function(x) x.id.GetValueOrDefault() = id)
            If found Is Nothing Then Throw New InvalidOperationException(m_resource & ": no entity with id " & id)
            Return found
        End Function

        Public Function GetAll() As List(Of T)
            Return ShopStore.Load(Of T)(m_baseUrl, m_resource)
        End Function

        ''' <summary>
        ''' The entities whose fields match every filter: a value "[from,to]" is an interval, any
        ''' other value (with or without brackets) must be equal, without regard to case; a
        ''' translated field matches when one of its languages does. sort is "field_ASC" or
        ''' "field_DESC"; limit is "count" or "offset,count".
        ''' </summary>
        Public Function GetByFilter(filter As Dictionary(Of String, String), Optional sort As String = Nothing, Optional limit As String = Nothing) As List(Of T)
            Dim result As IEnumerable(Of T) = ShopStore.Load(Of T)(m_baseUrl, m_resource)
            If filter IsNot Nothing Then
                For Each f As KeyValuePair(Of String, String) In filter
                    Dim prop As PropertyInfo = GetType(T).GetProperty(f.Key)
                    If prop Is Nothing Then Throw New ArgumentException(m_resource & ": unknown filter field " & f.Key)
                    Dim wanted As String = f.Value
                    result = result.Where(Function(x) Matches(prop.GetValue(x), wanted)).ToList()
                Next
            End If
            If Not String.IsNullOrEmpty(sort) Then
                Dim parts As String() = sort.Split("_"c)
                Dim field As String = String.Join("_", parts.Take(parts.Length - 1))
                Dim prop As PropertyInfo = GetType(T).GetProperty(field)
                If prop IsNot Nothing Then
                    If parts.Last().ToUpperInvariant() = "DESC" Then
                        result = result.OrderByDescending(Function(x) prop.GetValue(x))
                    Else
                        result = result.OrderBy(Function(x) prop.GetValue(x))
                    End If
                End If
            End If
            If Not String.IsNullOrEmpty(limit) Then
                Dim parts As String() = limit.Split(","c)
                If parts.Length = 2 Then
                    result = result.Skip(CInt(parts(0))).Take(CInt(parts(1)))
                Else
                    result = result.Take(CInt(parts(0)))
                End If
            End If
            Return result.ToList()
        End Function

        ''' <summary>Only the ids of the entities GetByFilter gives.</summary>
        Public Function GetIdsByFilter(filter As Dictionary(Of String, String), Optional sort As String = Nothing, Optional limit As String = Nothing) As List(Of Long)
            Return GetByFilter(filter, sort, limit).Select(Function(x) x.id.GetValueOrDefault()).ToList()
        End Function

        Private Shared Function Matches(value As Object, wanted As String) As Boolean
            If wanted Is Nothing Then Return value Is Nothing
            Dim languages = TryCast(value, List(Of AuxEntities.language))
            If languages IsNot Nothing Then Return languages.Any(Function(l) Matches(l.Value, wanted))
            If wanted.StartsWith("[") AndAlso wanted.EndsWith("]") Then
                wanted = wanted.Substring(1, wanted.Length - 2)
                Dim bounds As String() = wanted.Split(","c)
                If bounds.Length = 2 Then
                    Return value IsNot Nothing AndAlso Compare(value, bounds(0)) >= 0 AndAlso Compare(value, bounds(1)) <= 0
                End If
            End If
            Return value IsNot Nothing AndAlso Compare(value, wanted) = 0
        End Function

        ''' <summary>Numbers compare as numbers, anything else as text without regard to case.</summary>
        Private Shared Function Compare(value As Object, text As String) As Integer
            Dim number As Decimal
            If (TypeOf value Is Long OrElse TypeOf value Is Integer OrElse TypeOf value Is Decimal) AndAlso
               Decimal.TryParse(text.Trim(), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, number) Then
                Return Convert.ToDecimal(value).CompareTo(number)
            End If
            Return String.Compare(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), text.Trim(), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class ProductFactory
        Inherits GenericFactory(Of product)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "products")
        End Sub
    End Class

    Public Class CategoryFactory
        Inherits GenericFactory(Of category)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "categories")
            ' A shop always holds its root category (1) and, under it, its home category (2).
            If GetAll().Count = 0 Then
                Dim root As New category With {.active = 1, .id_parent = 0, .id_shop_default = 1}
                root.AddName(New AuxEntities.language(1, "Root"))
                Dim home As New category With {.active = 1, .id_parent = Add(root).id, .is_root_category = 1, .id_shop_default = 1}
                home.AddName(New AuxEntities.language(1, "Home"))
                Add(home)
            End If
        End Sub
    End Class

    Public Class ProductOptionFactory
        Inherits GenericFactory(Of product_option)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "product_options")
        End Sub
    End Class

    Public Class ProductOptionValueFactory
        Inherits GenericFactory(Of Entities.product_option_value)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "product_option_values")
        End Sub
    End Class

    Public Class CombinationFactory
        Inherits GenericFactory(Of combination)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "combinations")
        End Sub
    End Class

    Public Class ProductFeatureFactory
        Inherits GenericFactory(Of product_feature)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "product_features")
        End Sub
    End Class

    Public Class ProductFeatureValueFactory
        Inherits GenericFactory(Of product_feature_value)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "product_feature_values")
        End Sub
    End Class

    Public Class TaxFactory
        Inherits GenericFactory(Of tax)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "taxes")
        End Sub
    End Class

    Public Class TaxRuleFactory
        Inherits GenericFactory(Of tax_rule)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "tax_rules")
        End Sub
    End Class

    Public Class TaxRuleGroupFactory
        Inherits GenericFactory(Of tax_rule_group)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "tax_rule_groups")
        End Sub
    End Class

    Public Class OrderFactory
        Inherits GenericFactory(Of order)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "orders")
        End Sub
    End Class

    Public Class OrderDetailFactory
        Inherits GenericFactory(Of order_detail)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "order_details")
        End Sub
    End Class

    Public Class MessageFactory
        Inherits GenericFactory(Of message)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "messages")
        End Sub
    End Class

    Public Class CustomerFactory
        Inherits GenericFactory(Of customer)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "customers")
        End Sub
    End Class

    Public Class AddressFactory
        Inherits GenericFactory(Of address)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "addresses")
        End Sub
    End Class

    Public Class CarrierFactory
        Inherits GenericFactory(Of carrier)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "carriers")
        End Sub
    End Class

    Public Class ShopFactory
        Inherits GenericFactory(Of shop)
        Public Sub New(baseUrl As String, account As String, password As String)
            MyBase.New(baseUrl, account, password, "shops")
        End Sub
    End Class

    ''' <summary>
    ''' Product images, kept as files images/&lt;product id&gt;/&lt;image id&gt;.jpg in the store.
    ''' The first image of a product becomes its default image.
    ''' </summary>
    Public Class ImageFactory
        Private ReadOnly m_baseUrl As String
        Private ReadOnly m_products As ProductFactory

        Public Sub New(baseUrl As String, account As String, password As String)
            m_baseUrl = baseUrl
            m_products = New ProductFactory(baseUrl, account, password)
        End Sub

        Private ReadOnly Property ImageFolder As String
            Get
                Return Path.Combine(ShopStore.Folder(m_baseUrl), "images")
            End Get
        End Property

        ''' <summary>Stores the image of an existing product and returns its id.</summary>
        Public Function AddProductImage(productId As Long?, image As Byte()) As Long
            ' In PrestaSharp the image is uploaded over HTTP and the shop sets the product's
            ' default image. Here the bytes go to a local file, and the stub itself sets
            ' id_default_image through the product factory's Update. An unknown product id throws
            ' from Get before any file is written.
            Dim product As product = m_products.Get(productId.Value)
            Dim existing = If(Directory.Exists(ImageFolder), Directory.GetFiles(ImageFolder, "*.jpg", SearchOption.AllDirectories), New String() {})
            Dim imageId As Long = If(existing.Length = 0, 0, existing.Max(Function(f) CLng(Path.GetFileNameWithoutExtension(f)))) + 1
            Directory.CreateDirectory(Path.Combine(ImageFolder, productId.ToString()))
            File.WriteAllBytes(Path.Combine(ImageFolder, productId.ToString(), imageId & ".jpg"), image)
            If product.id_default_image Is Nothing Then
                product.id_default_image = imageId
                m_products.Update(product)
            End If
            Return imageId
        End Function

        Public Sub DeleteProductImage(productId As Long?, imageId As Long?)
            Dim file As String = Path.Combine(ImageFolder, productId.ToString(), imageId.ToString() & ".jpg")
            If Not IO.File.Exists(file) Then Throw New InvalidOperationException("images: no image " & imageId.ToString() & " for product " & productId.ToString())
            IO.File.Delete(file)
            Dim product As product = m_products.Get(productId.Value)
            If Nullable.Equals(product.id_default_image, imageId) Then
                product.id_default_image = Nothing
                m_products.Update(product)
            End If
        End Sub

        Public Function GetProductImage(productId As Long?, imageId As Long?) As Byte()
            Return File.ReadAllBytes(Path.Combine(ImageFolder, productId.ToString(), imageId.ToString() & ".jpg"))
        End Function
    End Class

End Namespace

Namespace Bukimedia.PrestaSharp.Lib

    Public NotInheritable Class Functions
        ''' <summary>
        ''' The URL part made from a name: accents dropped, lower case, every run of other
        ''' characters turned into one "-". "Pâtes fraîches 1kg" gives "pates-fraiches-1kg".
        ''' </summary>
        Public Shared Function GetLinkRewrite(text As String) As String
            Dim decomposed As String = If(text, "").Normalize(System.Text.NormalizationForm.FormD)
            Dim sb As New System.Text.StringBuilder()
            For Each c As Char In decomposed
                If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) = Globalization.UnicodeCategory.NonSpacingMark Then Continue For
                If Char.IsLetterOrDigit(c) AndAlso c < ChrW(128) Then
                    sb.Append(Char.ToLowerInvariant(c))
                ElseIf sb.Length > 0 AndAlso sb(sb.Length - 1) <> "-"c Then
                    sb.Append("-"c)
                End If
            Next
            Return sb.ToString().TrimEnd("-"c)
        End Function
    End Class

End Namespace
