' Stands in for the DevExpress type DevExpress.XtraRichEdit.HorizontalRulerOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    ''' <summary>Whether the control shows this element.</summary>
    Public Class HorizontalRulerOptions
        Public Property Visibility As RichEditRulerVisibility = RichEditRulerVisibility.Auto
    End Class

End Namespace
