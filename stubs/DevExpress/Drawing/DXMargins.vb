' Stands in for the DevExpress type DevExpress.Drawing.DXMargins (plain stand-in written from the program's calls).
Namespace DevExpress.Drawing

    ''' <summary>Page margins in report units.</summary>
    Public Class DXMargins
        Public Sub New()
        End Sub

        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub

        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single

        Public Shared Widening Operator CType(m As System.Drawing.Printing.Margins) As DXMargins
            If m Is Nothing Then Return Nothing
            Return New DXMargins(m.Left, m.Right, m.Top, m.Bottom)
        End Operator
    End Class

End Namespace
