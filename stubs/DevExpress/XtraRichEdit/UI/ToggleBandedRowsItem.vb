' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.ToggleBandedRowsItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon toggle command item of the rich text editor (a plain check item).</summary>
    Public Class ToggleBandedRowsItem
        Inherits DevExpress.XtraBars.BarCheckItem
    End Class

End Namespace
