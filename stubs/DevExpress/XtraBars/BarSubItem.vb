' Stands in for the DevExpress type DevExpress.XtraBars.BarSubItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A sub-menu: clicking shows its links.</summary>
    Public Class BarSubItem
        Inherits BarLinkContainerItem

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            Me.New()
            Me.Caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub

        Public Property MenuDrawMode As Integer
        Public Property ShowMenuCaption As Boolean
        Public Property MenuCaption As String
    End Class

End Namespace
