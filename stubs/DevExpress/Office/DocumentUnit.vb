' Stands in for the DevExpress type DevExpress.Office.DocumentUnit (plain stand-in written from the program's calls).
Namespace DevExpress.Office

    Public Enum DocumentUnit
        [Document] = 0
        [Inch] = 1
        [Millimeter] = 2
        [Centimeter] = 3
        [Point] = 4
    End Enum

End Namespace
