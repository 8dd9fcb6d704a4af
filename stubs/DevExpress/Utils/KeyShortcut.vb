' Stands in for the DevExpress type DevExpress.Utils.KeyShortcut (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>A keyboard shortcut of a bar item.</summary>
    Public Class KeyShortcut
        Public Shared ReadOnly Empty As New KeyShortcut(Keys.None)

        Public Sub New()
            Me.New(Keys.None)
        End Sub

        Public Sub New(key As Keys)
            Me.Key = key
        End Sub

        Public Property Key As Keys

        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return If(IsExist, Key.ToString(), "")
        End Function
    End Class

End Namespace
