' Stands in for the DevExpress type DevExpress.XtraPrinting.PageList (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>The pages of a document; pages of other documents can be appended to merge them.</summary>
    Public Class PageList
        Inherits System.Collections.ObjectModel.Collection(Of Page)

        Public Sub AddRange(pages As IEnumerable(Of Page))
            If pages Is Nothing Then Return
            For Each p In pages.ToList()
                Add(p)
            Next
        End Sub

        ''' <summary>Every page's lines, a form-feed marker between pages.</summary>
        Public Function ToText() As String
            Dim sb As New Text.StringBuilder()
            For i = 0 To Count - 1
                If i > 0 Then sb.AppendLine(ChrW(12))
                For Each line In Item(i).Lines
                    sb.AppendLine(line)
                Next
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
