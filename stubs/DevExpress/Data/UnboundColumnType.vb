' Stands in for the DevExpress type DevExpress.Data.UnboundColumnType (plain stand-in written from the program's calls).
Namespace DevExpress.Data

    Public Enum UnboundColumnType
        Bound = 0
        [Integer] = 1
        [Decimal] = 2
        DateTime = 3
        [String] = 4
        [Boolean] = 5
        [Object] = 6
    End Enum

End Namespace
