' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonOptionsAnimation (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>Animation options of a ribbon.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class RibbonOptionsAnimation
        Public Property PageCategoryShowAnimation As DevExpress.Utils.DefaultBoolean
    End Class

End Namespace
