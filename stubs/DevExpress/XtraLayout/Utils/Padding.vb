' Stands in for the DevExpress type DevExpress.XtraLayout.Utils.Padding (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout.Utils

    ''' <summary>Padding or spacing of a layout item.</summary>
    Public Structure Padding
        Public Sub New(all As Integer)
            Left = all : Right = all : Top = all : Bottom = all
        End Sub

        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace
