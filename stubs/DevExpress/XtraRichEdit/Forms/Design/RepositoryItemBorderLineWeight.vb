' Stands in for the DevExpress type DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineWeight (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.Forms.Design

    ''' <summary>The border line weight editor of the rich text editor's ribbon (a plain combo box).</summary>
    Public Class RepositoryItemBorderLineWeight
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As DevExpress.XtraRichEdit.RichEditControl
    End Class

End Namespace
