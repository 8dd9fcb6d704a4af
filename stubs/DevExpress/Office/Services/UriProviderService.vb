' Stands in for the URI provider service of DevExpress Office (DevExpress.Office.Services) (plain stand-in written from the program's calls).
Namespace DevExpress.Office.Services

    ''' <summary>Keeps the providers registered on a rich text control; the last registered one is used first.</summary>
    Friend Class UriProviderService
        Implements IUriProviderService

        Public ReadOnly Property Providers As New List(Of IUriProvider)

        Public Sub RegisterProvider(provider As IUriProvider) Implements IUriProviderService.RegisterProvider
            If provider IsNot Nothing Then Providers.Insert(0, provider)
        End Sub

        Public Sub UnregisterProvider(provider As IUriProvider) Implements IUriProviderService.UnregisterProvider
            Providers.Remove(provider)
        End Sub
    End Class

End Namespace
