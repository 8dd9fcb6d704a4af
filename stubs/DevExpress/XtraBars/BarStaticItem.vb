' Stands in for the DevExpress type DevExpress.XtraBars.BarStaticItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>A text shown on a bar or status bar.</summary>
    Public Class BarStaticItem
        Inherits BarItem

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            MyBase.New(manager, caption)
        End Sub

        Public Property TextAlignment As System.Drawing.StringAlignment
        Public Property AutoSize As Integer
        Public Property LeftIndent As Integer
        Public Property RightIndent As Integer
        Public Property ShowImageInToolbar As Boolean = True

        Public Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim l As New ToolStripLabel()
            AddHandler l.Click, Sub(s, e) PerformClick(link)
            Return l
        End Function
    End Class

End Namespace
