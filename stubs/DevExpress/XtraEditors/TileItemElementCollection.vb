' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemElementCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Elements of a tile.</summary>
    Public Class TileItemElementCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileItemElement)
    End Class

End Namespace
