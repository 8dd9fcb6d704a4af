' Stands in for the DevExpress type DevExpress.XtraPrinting.PaddingInfo (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>Inner spacing of a report control.</summary>
    Public Structure PaddingInfo
        Public Sub New(all As Integer)
            Me.New(all, all, all, all, 100.0!)
        End Sub

        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.New(left, right, top, bottom, 100.0!)
        End Sub

        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom : Me.Dpi = dpi
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Dpi As Single

        Public Property All As Integer
            Get
                Return If(Left = Right AndAlso Right = Top AndAlso Top = Bottom, Left, -1)
            End Get
            Set(value As Integer)
                Left = value : Right = value : Top = value : Bottom = value
            End Set
        End Property
    End Structure

End Namespace
