' Stands in for the DevExpress type DevExpress.Utils.PointFloat (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>A point with single-precision coordinates.</summary>
    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single

        Public Shared ReadOnly Property Empty As PointFloat
            Get
                Return New PointFloat(0, 0)
            End Get
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return X = 0 AndAlso Y = 0
            End Get
        End Property
    End Structure

End Namespace
