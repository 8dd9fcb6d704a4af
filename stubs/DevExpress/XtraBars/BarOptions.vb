' Stands in for the DevExpress type DevExpress.XtraBars.BarOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>Behaviour options of a bar.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
        Public Property DrawSizeGrip As Boolean
        Public Property AllowDelete As Boolean
        Public Property AllowRename As Boolean
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
    End Class

End Namespace
