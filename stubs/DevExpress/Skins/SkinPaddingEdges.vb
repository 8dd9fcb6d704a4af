' Stands in for the DevExpress type DevExpress.Skins.SkinPaddingEdges (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Skins

    ''' <summary>Padding of a skin element.</summary>
    Public Class SkinPaddingEdges
        Public Sub New()
        End Sub

        Public Sub New(all As Integer)
            Left = all : Top = all : Right = all : Bottom = all
        End Sub

        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

End Namespace
