' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.WeekNumberRule (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Enum WeekNumberRule
        [Default] = 0
        FirstDay = 1
        FirstFullWeek = 2
        FirstFourDayWeek = 3
    End Enum

End Namespace
