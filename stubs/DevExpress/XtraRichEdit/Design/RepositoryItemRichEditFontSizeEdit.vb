' Stands in for the DevExpress type DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.Design

    ''' <summary>The font size editor of the rich text editor's ribbon (a plain combo box).</summary>
    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
    End Class

End Namespace
