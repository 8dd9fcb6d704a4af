' Stands in for the DevExpress type DevExpress.XtraRichEdit.UI.RichEditBarController (plain stand-in written from the program's calls).
Namespace DevExpress.XtraRichEdit.UI

    ''' <summary>Links the rich text editor's bar items to the editor.</summary>
    Public Class RichEditBarController
        Inherits DevExpress.XtraBars.Commands.ControlCommandBarControllerBase(Of RichEditControl, Integer)

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
