' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbar (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>The quick access toolbar of a ribbon.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
    End Class

End Namespace
