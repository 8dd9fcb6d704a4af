' Stands in for the DevExpress type DevExpress.XtraBars.BarManagerProperties (plain stand-in written from the program's calls).
Namespace DevExpress.XtraBars

    ''' <summary>Bar display settings of a controller.</summary>
    Public Class BarManagerProperties
        Public Property AllowLinkLighting As Boolean = True
    End Class

End Namespace
