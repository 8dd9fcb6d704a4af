' Stand-in for the PrestaSharp web-shop client's entity classes (the shop's web service can't be
' reached here). Only the members 001 calls (RalnonoPrestaShop.vb, RalnonoPrestaExtended.vb).
' The factories (Factories.vb) keep these objects in a local store; see there.
Imports System.Xml.Serialization
Imports Bukimedia.PrestaSharp.Entities.AuxEntities

Namespace Bukimedia.PrestaSharp.Entities

    ''' <summary>What every shop object has: the id the shop gives it.</summary>
    Public MustInherit Class PrestaShopEntity
        Public Property id As Long?
    End Class

    ''' <summary>
    ''' Only the fields the calling code uses are here; PrestaSharp's product carries many more,
    ''' such as quantity, wholesale_price and description.
    ''' </summary>
    Public Class product
        Inherits PrestaShopEntity
        Public Property reference As String
        Public Property active As Integer
        Public Property id_shop_default As Long?
        Public Property id_category_default As Long?
        Public Property id_tax_rules_group As Long?
        Public Property id_default_image As Long?
        Public Property price As Decimal
        Public Property unity As String
        Public Property show_price As Integer
        Public Property is_virtual As Integer
        Public Property minimal_quantity As Integer
        Public Property available_for_order As Integer
        Public Property advanced_stock_management As Integer
        Public Property visibility As String
        Public Property state As Integer
        Public Property customizable As Integer
        Public Property condition As String
        Public Property position_in_category As Long?
        Public Property name As New List(Of language)
        Public Property link_rewrite As New List(Of language)
        Public Property description_short As New List(Of language)
        Public Property meta_title As New List(Of language)
        Public Property meta_description As New List(Of language)
        Public Property associations As New AssociationsProduct

        Public Sub AddName(value As language)
            name.Add(value)
        End Sub

        Public Sub AddLinkRewrite(value As language)
            link_rewrite.Add(value)
        End Sub
    End Class

    Public Class category
        Inherits PrestaShopEntity
        Public Property active As Integer
        Public Property id_parent As Long?
        Public Property is_root_category As Integer
        Public Property id_shop_default As Long?
        Public Property position As Long?
        Public Property name As New List(Of language)
        Public Property link_rewrite As New List(Of language)

        Public Sub AddName(value As language)
            name.Add(value)
        End Sub

        Public Sub AddLinkRewrite(value As language)
            link_rewrite.Add(value)
        End Sub
    End Class

    ''' <summary>An attribute group (size, weight...).</summary>
    Public Class product_option
        Inherits PrestaShopEntity
        Public Property group_type As String
        Public Property name As New List(Of language)
        Public Property public_name As New List(Of language)
        Public Property associations As New AssociationsProductOption
    End Class

    ''' <summary>One value of an attribute group.</summary>
    Public Class product_option_value
        Inherits PrestaShopEntity
        Public Property id_attribute_group As Long?
        Public Property position As Long?
        Public Property name As New List(Of language)
    End Class

    ''' <summary>A product variant made of option values, with its price impact.</summary>
    Public Class combination
        Inherits PrestaShopEntity
        Public Property id_product As Long?
        Public Property minimal_quantity As Integer
        Public Property default_on As Integer?
        Public Property price As Decimal
        Public Property associations As New AssociationsCombination
    End Class

    Public Class tax
        Inherits PrestaShopEntity
        Public Property rate As Decimal
        Public Property active As Integer
    End Class

    Public Class tax_rule
        Inherits PrestaShopEntity
        Public Property id_tax_rules_group As Long?
        Public Property id_country As Long?
        Public Property id_tax As Long?
        Public Property description As String
    End Class

    ''' <summary>
    ''' Only the inherited id is kept here, while PrestaSharp's tax_rule_group also has name and
    ''' active.
    ''' </summary>
    Public Class tax_rule_group
        Inherits PrestaShopEntity
    End Class

    Public Class order
        Inherits PrestaShopEntity
        Public Property reference As String
        Public Property id_customer As Long?
        Public Property id_carrier As Long?
        Public Property id_address_invoice As Long?
        Public Property id_address_delivery As Long?
        Public Property current_state As Long?
        Public Property date_add As String
        Public Property delivery_date As String = "0000-00-00 00:00:00"
        Public Property payment As String
        Public Property total_paid As Decimal
        Public Property total_discounts_tax_incl As Decimal
        Public Property total_shipping_tax_incl As Decimal
        ''' <summary>Delivery day ("yyyy-MM-dd 00:00:00") and slot ("09:00 - 12:00") chosen by the customer.</summary>
        Public Property ddw_order_date As String
        ''' <summary>
        ''' PrestaSharp's order class has neither this field nor ddw_order_date above.
        ''' </summary>
        Public Property ddw_order_time As String
    End Class

    Public Class order_detail
        Inherits PrestaShopEntity
        Public Property id_order As Long?
        Public Property product_id As Long?
        Public Property product_attribute_id As Long?
        Public Property product_reference As String
        Public Property product_quantity As Long?
        Public Property id_customization As Long
    End Class

    Public Class customer
        Inherits PrestaShopEntity
        Public Property email As String
        Public Property lastname As String
        Public Property firstname As String
        Public Property birthday As String = "0000-00-00"
        Public Property newsletter As Integer
    End Class

    Public Class address
        Inherits PrestaShopEntity
        Public Property [alias] As String
        Public Property address1 As String
        Public Property address2 As String
        Public Property postcode As String
        Public Property city As String
        Public Property phone As String
        Public Property phone_mobile As String
    End Class

    Public Class carrier
        Inherits PrestaShopEntity
        Public Property name As String
        Public Property active As Integer
        Public Property delay As New List(Of language)
    End Class

    ''' <summary>A customer message attached to an order.</summary>
    Public Class message
        Inherits PrestaShopEntity
        Public Property id_order As Long?
        <XmlElement("message")>
        Public Property Text As String

        ''' <summary>The message text.</summary>
        <XmlIgnore>
        Public Property [Message] As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Only the inherited id is kept here, while PrestaSharp's shop also has a name.
    ''' </summary>
    Public Class shop
        Inherits PrestaShopEntity
    End Class

    ''' <summary>
    ''' Only the inherited id is kept here, while PrestaSharp's product_feature also has a
    ''' translated name and a position.
    ''' </summary>
    Public Class product_feature
        Inherits PrestaShopEntity
    End Class

    ''' <summary>
    ''' Only the inherited id is kept here, while PrestaSharp's product_feature_value also has
    ''' id_feature and a translated value.
    ''' </summary>
    Public Class product_feature_value
        Inherits PrestaShopEntity
    End Class

End Namespace

Namespace Bukimedia.PrestaSharp.Entities.AuxEntities

    ''' <summary>A translated text: language id and value.</summary>
    Public Class language
        ''' <summary>
        ''' PrestaSharp marks id as an XML attribute and Value as the element text, giving language
        ''' elements of the form id attribute plus text. This stub has neither mark, so an
        ''' XmlSerializer would write both as child elements.
        ''' </summary>
        Public Property id As Long
        Public Property Value As String

        Public Sub New()
        End Sub

        Public Sub New(id As Long, value As String)
            Me.id = id
            Me.Value = value
        End Sub
    End Class

    ''' <summary>A product's link to a category.</summary>
    <XmlType("association_category")>
    Public Class category
        Public Property id As Long?

        Public Sub New()
        End Sub

        Public Sub New(id As Long?)
            Me.id = id
        End Sub
    End Class

    ''' <summary>A link to an option value.</summary>
    <XmlType("association_product_option_value")>
    Public Class product_option_value
        Public Property id As Long?
    End Class

    ''' <summary>A product's link to one of its combinations.</summary>
    <XmlType("association_combination")>
    Public Class combinations
        Public Property id As Long?
    End Class

    ''' <summary>A product variant (the caller only declares a list of them).</summary>
    Public Class declination
    End Class

    Public Class AssociationsProduct
        Public Property categories As New List(Of category)
        Public Property combinations As New List(Of combinations)
        Public Property product_option_values As New List(Of product_option_value)
    End Class

    Public Class AssociationsProductOption
        Public Property product_option_values As New List(Of product_option_value)
    End Class

    Public Class AssociationsCombination
        Public Property product_option_values As New List(Of product_option_value)
    End Class

End Namespace
