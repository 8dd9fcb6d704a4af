' Stands in for the DevExpress type DevExpress.XtraReports.UI.FieldType (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    Public Enum FieldType
        [None] = 0
        [String] = 1
        [DateTime] = 2
        [TimeSpan] = 3
        [Byte] = 4
        [Int16] = 5
        [Int32] = 6
        [Float] = 7
        [Double] = 8
        [Decimal] = 9
        [Boolean] = 10
        [Guid] = 11
        [Int64] = 12
    End Enum

End Namespace
