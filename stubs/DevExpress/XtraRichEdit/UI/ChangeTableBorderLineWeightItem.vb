' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.ChangeTableBorderLineWeightItem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Ribbon editor command item of the rich text editor (a plain edit item).</summary>
    Public Class ChangeTableBorderLineWeightItem
        Inherits DevExpress.XtraBars.BarEditItem
    End Class

End Namespace
