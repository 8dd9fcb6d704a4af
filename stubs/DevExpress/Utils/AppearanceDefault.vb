' Stands in for the DevExpress type DevExpress.Utils.AppearanceDefault (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Default colours of an element.</summary>
    Public Class AppearanceDefault
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Font As Font

        Public Sub New()
        End Sub

        Public Sub New(foreColor As Color, backColor As Color)
            Me.ForeColor = foreColor : Me.BackColor = backColor
        End Sub
    End Class

End Namespace
