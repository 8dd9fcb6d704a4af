' Stands in for the DevExpress type DevExpress.XtraRichEdit.RichEditControlOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit

    ''' <summary>Options of a rich text control.</summary>
    Public Class RichEditControlOptions
        Public ReadOnly Property Bookmarks As New BookmarkOptions()
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions()
        Public ReadOnly Property HorizontalRuler As New HorizontalRulerOptions()
        Public ReadOnly Property VerticalRuler As New VerticalRulerOptions()
    End Class

End Namespace
