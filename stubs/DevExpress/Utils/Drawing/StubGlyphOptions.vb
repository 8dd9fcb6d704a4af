' Stands in for the DevExpress type DevExpress.Utils.Drawing.StubGlyphOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils.Drawing

    ''' <summary>Options of a placeholder glyph.</summary>
    Public Class StubGlyphOptions
        Public Property ColorMode As Integer
        Public Property CaseMode As Integer
        Public Property Type As Integer
        Public Property CornerRadius As Integer
        Public Property RandomizeColors As Boolean
        Public Property TextMode As Integer
    End Class

End Namespace
