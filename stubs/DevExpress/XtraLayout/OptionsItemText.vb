' Stands in for the DevExpress type DevExpress.XtraLayout.OptionsItemText (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Caption options of a layout.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsItemText
        Public Property TextAlignMode As TextAlignMode
        Public Property TextToControlDistance As Integer = 5
    End Class

End Namespace
