' Stands in for the DevExpress type DevExpress.XtraPrinting.EmailOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>Recipient and subject offered when the preview sends the document by mail.</summary>
    Public Class EmailOptions
        Public Property RecipientAddress As String = ""
        Public Property RecipientName As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
    End Class

End Namespace
