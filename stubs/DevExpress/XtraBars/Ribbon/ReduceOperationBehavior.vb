' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.ReduceOperationBehavior (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    Public Enum ReduceOperationBehavior
        [Default] = 0
        [Single] = 1
        UntilAvailable = 2
    End Enum

End Namespace
