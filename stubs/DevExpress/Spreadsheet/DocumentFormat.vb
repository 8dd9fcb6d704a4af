' Stands in for the DevExpress type DevExpress.Spreadsheet.DocumentFormat (plain stand-in written from the program's calls).
Namespace DevExpress.Spreadsheet

    Public Enum DocumentFormat
        [Undefined] = 0
        [Xlsx] = 1
        [Xls] = 2
        [Csv] = 3
        [Text] = 4
    End Enum

End Namespace
