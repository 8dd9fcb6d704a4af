' Stands in for the DevExpress type DevExpress.XtraPrinting.PrintingSystem (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>The printing system of a WinForms link or report.</summary>
    Public Class PrintingSystem
        Inherits PrintingSystemBase

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
