' Stands in for the DevExpress type DevExpress.Drawing.DXFontAdditionalProperty (plain stand-in written from the program's calls).
Namespace DevExpress.Drawing

    ''' <summary>A named extra font setting (for example GdiCharSet) kept as given.</summary>
    Public Class DXFontAdditionalProperty
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
    End Class

End Namespace
