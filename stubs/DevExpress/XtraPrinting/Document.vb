' Stands in for the DevExpress type DevExpress.XtraPrinting.Document (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>The built document of a printing system.</summary>
    Public Class Document
        Private ReadOnly _ps As PrintingSystemBase

        Friend Sub New(ps As PrintingSystemBase)
            _ps = ps
        End Sub

        ''' <summary>Pages wide the content is fitted to (0 = as laid out); the text pages keep their lines.</summary>
        Public Property AutoFitToPagesWidth As Integer

        Public ReadOnly Property Pages As PageList
            Get
                Return _ps.Pages
            End Get
        End Property

        Public ReadOnly Property PageCount As Integer
            Get
                Return _ps.Pages.Count
            End Get
        End Property
    End Class

End Namespace
