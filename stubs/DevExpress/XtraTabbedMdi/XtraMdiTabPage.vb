' Stands in for the DevExpress type DevExpress.XtraTabbedMdi.XtraMdiTabPage (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTabbedMdi

    ''' <summary>The tab of an MDI child form.</summary>
    Public Class XtraMdiTabPage
        Private ReadOnly _tab As TabPage

        Public Sub New(form As Form, tab As TabPage)
            MdiChild = form : _tab = tab
        End Sub

        Public ReadOnly Property MdiChild As Form

        Public Property Text As String
            Get
                Return _tab.Text
            End Get
            Set(value As String)
                _tab.Text = value
            End Set
        End Property

        Public Property Image As System.Drawing.Image
        Public Property Tooltip As String
        Public Property ShowCloseButton As DevExpress.Utils.DefaultBoolean

        Friend ReadOnly Property Tab As TabPage
            Get
                Return _tab
            End Get
        End Property
    End Class

End Namespace
