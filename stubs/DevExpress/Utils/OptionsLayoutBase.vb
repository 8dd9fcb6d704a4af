' Stands in for the DevExpress type DevExpress.Utils.OptionsLayoutBase (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Which parts of a layout are saved and restored.</summary>
    Public Class OptionsLayoutBase
        Private Shared ReadOnly _full As New OptionsLayoutBase()

        Public Shared ReadOnly Property FullLayout As OptionsLayoutBase
            Get
                Return _full
            End Get
        End Property

        Public Property LayoutVersion As String = ""
    End Class

End Namespace
