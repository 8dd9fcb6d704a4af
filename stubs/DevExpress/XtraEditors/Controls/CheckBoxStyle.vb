' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.CheckBoxStyle (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    Public Enum CheckBoxStyle
        [Default] = 0
        CheckBox = 1
        CheckBox2 = 2
        Radio = 3
        Style1 = 4
        Style2 = 5
        Style3 = 6
        Style12 = 7
        SvgCheckBox1 = 8
        SvgCheckBox2 = 9
        SvgToggle1 = 10
        SvgToggle2 = 11
        SvgToggle3 = 12
        SvgToggleSwitch = 13
        SvgToggleSwitch1 = 14
        SvgYesNo1 = 15
        SvgAdvancedSwitch2 = 16
        Custom = 17
    End Enum

End Namespace
