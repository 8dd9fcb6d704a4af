' Stands in for the DevExpress type DevExpress.XtraLayout.OptionsView (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>View options of a layout.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsView
        Public Property HighlightFocusedItem As Boolean
        Public Property UseDefaultDragAndDropRendering As Boolean = True
        Public Property AlwaysScrollActiveControlIntoView As Boolean = True
    End Class

End Namespace
