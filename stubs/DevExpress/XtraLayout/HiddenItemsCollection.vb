' Stands in for the DevExpress type DevExpress.XtraLayout.HiddenItemsCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Items kept out of the layout.</summary>
    Public Class HiddenItemsCollection
        Inherits DevExpress.Utils.StandInCollection(Of BaseLayoutItem)
    End Class

End Namespace
