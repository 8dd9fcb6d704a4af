' Stands in for the DevExpress type DevExpress.XtraBars.LinksInfo (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>The designer's list of link descriptions of a container; adding them adds the links.</summary>
    Public Class LinksInfo
        Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)

        Private ReadOnly _links As BarItemLinkCollection

        Public Sub New(links As BarItemLinkCollection)
            _links = links
        End Sub

        Public Sub AddRange(infos As LinkPersistInfo())
            For Each i In infos
                Add(i)
            Next
            _links.AddRange(infos)
        End Sub
    End Class

End Namespace
