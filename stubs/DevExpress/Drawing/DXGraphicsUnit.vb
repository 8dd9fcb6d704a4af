' Stands in for the DevExpress type DevExpress.Drawing.DXGraphicsUnit (plain stand-in written from the program's calls).
Namespace DevExpress.Drawing

    Public Enum DXGraphicsUnit
        World = 0
        Display = 1
        Pixel = 2
        Point = 3
        Inch = 4
        Document = 5
        Millimeter = 6
    End Enum

End Namespace
