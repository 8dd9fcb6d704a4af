' Stands in for the DevExpress type DevExpress.Utils.ToolTipControlInfo (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>What a tooltip controller shows for the object under the mouse.</summary>
    Public Class ToolTipControlInfo
        Public Sub New()
        End Sub

        Public Sub New([object] As Object, text As String)
            Me.Object = [object] : Me.Text = text
        End Sub

        Public Sub New([object] As Object, text As String, title As String)
            Me.New([object], text)
            Me.Title = title
        End Sub

        Public Property [Object] As Object
        Public Property Text As String
        Public Property Title As String
        Public Property IconType As ToolTipIconType
    End Class

End Namespace
