Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ZenvaLin.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property accountingnumberformat() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("accountingnumberformat", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Achat() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Achat", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Achat_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Achat_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_addcircled() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_addcircled", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_addcircled1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_addcircled1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_addcircled2() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_addcircled2", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_addcircled3() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_addcircled3", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_checkcircled() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_checkcircled", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_deletecircled() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_deletecircled", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_deletecircled1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_deletecircled1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_removecircled() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_removecircled", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property actions_zoom() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("actions_zoom", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icône).
        '''</summary>
        Friend ReadOnly Property alimentations_icone_090() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("alimentations_icone_090", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Allergene_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Allergene_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Allergenel() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Allergenel", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property AnalyseCdes_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalyseCdes_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property AnalyseDispo() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalyseDispo", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property AnalyseDispo_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalyseDispo_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property AnalysePrepaCommande() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalysePrepaCommande", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property AnalyseRentabilite() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalyseRentabilite", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property AnalyseTdb() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalyseTdb", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property AnalyseTdbCreation() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("AnalyseTdbCreation", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Appro_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Appro_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Approv() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Approv", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Article() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Article", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Attribut() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Attribut", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property automaticupdates() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("automaticupdates", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Avoir() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Avoir", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Avoir_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Avoir_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property blood_drop_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blood_drop_icon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_contact() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_contact", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_contract() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_contract", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_contract1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_contract1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_country_v92() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_country_v92", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_customer() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_customer", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_employee() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_employee", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_note() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_note", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_price() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_price", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_product() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_product", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_product_group() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_product_group", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property bo_report() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("bo_report", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property boundimage() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("boundimage", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cfb_2099_haut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cfb_2099_haut", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cfb_2103_haut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cfb_2103_haut", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property changeview() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("changeview", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property clear_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clear_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property clearheaderandfooter() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("clearheaderandfooter", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Client() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Client", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Client_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Client_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property close() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("close", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property close1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("close1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property close2() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("close2", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property close3() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("close3", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Commande() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Commande", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property copy() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("copy", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property createfromselection() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("createfromselection", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property customerquicksales() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("customerquicksales", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property database_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("database_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property databaseSave() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("databaseSave", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property definename() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("definename", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property definename1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("definename1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Devis() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Devis", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Devis_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Devis_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property electronics_phoneiphone() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("electronics_phoneiphone", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property export() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("export", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Factur_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Factur_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Factures() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Factures", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property FamilleArticle() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("FamilleArticle", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property FamilleArticle1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("FamilleArticle1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Fournisseur() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Fournisseur", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Fournisseur_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Fournisseur_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Fruits_Vegetables_icon__1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fruits_Vegetables_icon__1_", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Fruits_Vegetables_icon24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fruits_Vegetables_icon24px", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property functionsweb() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("functionsweb", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property gaugestylerightquartercircular() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("gaugestylerightquartercircular", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property gettingstarted() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("gettingstarted", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property HistoSms_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("HistoSms_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property home_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property home_16x161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home_16x161", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property horizontalmode() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("horizontalmode", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property IconeRGPD() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("IconeRGPD", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icône).
        '''</summary>
        Friend ReadOnly Property icons_03() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icons_03", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property insertcolumnbreak() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("insertcolumnbreak", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property itemtypechecked() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("itemtypechecked", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property itemtypechecked1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("itemtypechecked1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property listbullets() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("listbullets", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Logo_RALNONO_carré() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Logo_RALNONO_carré", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logo_lanlevel6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logo-lanlevel6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logos_LumisSolution() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logos_LumisSolution", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Lumis_Traiteurs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lumis_Traiteurs", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property managequeries() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("managequeries", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property medicine_drop_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("medicine_drop_icon", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property monthview_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("monthview_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Nutritionnel() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Nutritionnel", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property open_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("open_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property open_16x161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("open_16x161", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property open2() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("open2", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Prepa() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Prepa", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property PrepaCde_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("PrepaCde_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property preview() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("preview", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property print_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property printlayoutview() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("printlayoutview", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property printtitles() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("printtitles", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property properties_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("properties_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property removedataitems() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("removedataitems", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property removedataitems1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("removedataitems1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property removedataitems10() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("removedataitems10", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property removedataitems2() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("removedataitems2", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property removedataitems3() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("removedataitems3", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property removedataitems4() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("removedataitems4", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property removedataitems5() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("removedataitems5", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property salesanalysis() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("salesanalysis", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Sauvegarde_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Sauvegarde_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property saveas() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("saveas", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property show_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("show_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Sms() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Sms", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property SmsHisto() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("SmsHisto", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property SmsHisto1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("SmsHisto1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property technology_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("technology_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property Telemaintenance() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("Telemaintenance", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Telemaintenance_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Telemaintenance_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TreeView_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TreeView_16x16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Unite() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Unite", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Unite_xmdi() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Unite_xmdi", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Unite1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Unite1", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property Unite2() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("Unite2", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[].
        '''</summary>
        Friend ReadOnly Property update() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject("update", resourceCulture)
                Return CType(obj, Byte())
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type DevExpress.Utils.Svg.SvgImage.
        '''</summary>
        Friend ReadOnly Property weekview() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Dim obj As Object = ResourceManager.GetObject("weekview", resourceCulture)
                Return CType(obj, Global.DevExpress.Utils.Svg.SvgImage)
            End Get
        End Property
    End Module
End Namespace
