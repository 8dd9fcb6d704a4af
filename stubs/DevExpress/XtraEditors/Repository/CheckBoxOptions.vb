' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.CheckBoxOptions (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Look of a check box.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class CheckBoxOptions
        Public Property Style As DevExpress.XtraEditors.Controls.CheckBoxStyle
        Public Property SvgColorChecked As Color
        Public Property SvgColorUnchecked As Color
        Public Property SvgColorGrayed As Color
        Public Property SvgImageSize As Size
    End Class

End Namespace
