' Stands in for the DevExpress type DevExpress.XtraPrinting.Page (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>One page of a built document: its text lines, top to bottom.</summary>
    Public Class Page
        Public Sub New()
        End Sub

        Public ReadOnly Property Lines As New List(Of String)
        Public Property Landscape As Boolean
        ''' <summary>Characters a line of this page may hold.</summary>
        Public Property Width As Integer = 100
        ''' <summary>The paper size in points (1/72 inch); empty for A4.</summary>
        Public Property SizeInPoints As SizeF
        ''' <summary>Where the first line starts, in points from the top edge.</summary>
        Public Property TopMarginInPoints As Single = 28

        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Lines)
        End Function
    End Class

End Namespace
