' Stands in for the DevExpress type DevExpress.Office.Services.IUriProviderService (plain stand-in written from the program's calls).
Namespace DevExpress.Office.Services

    ''' <summary>The registered URI providers of a rich text control.</summary>
    Public Interface IUriProviderService
        Sub RegisterProvider(provider As IUriProvider)
        Sub UnregisterProvider(provider As IUriProvider)
    End Interface

End Namespace
