' Stands in for the DevExpress type DevExpress.Drawing.DXFontStyle (plain stand-in written from the program's calls).
Namespace DevExpress.Drawing

    <Flags()>
    Public Enum DXFontStyle
        Regular = 0
        Bold = 1
        Italic = 2
        Underline = 4
        Strikeout = 8
    End Enum

End Namespace
