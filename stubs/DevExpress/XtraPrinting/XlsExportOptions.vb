' Stands in for the DevExpress type DevExpress.XtraPrinting.XlsExportOptions (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>Options of an .xls export: whether cells keep values or their display text.</summary>
    Public Class XlsExportOptions
        Public Sub New()
        End Sub

        Public Sub New(textExportMode As TextExportMode)
            Me.TextExportMode = textExportMode
        End Sub

        Public Property TextExportMode As TextExportMode = TextExportMode.Value
        Public Property SheetName As String = "Sheet"
        Public Property ShowGridLines As Boolean
    End Class

End Namespace
