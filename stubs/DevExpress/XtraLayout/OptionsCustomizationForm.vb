' Stands in for the DevExpress type DevExpress.XtraLayout.OptionsCustomizationForm (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Options of a layout's customization form.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As System.Nullable(Of System.Drawing.Rectangle)
        Public Property ShowLoadButton As Boolean = True
        Public Property ShowSaveButton As Boolean = True
    End Class

End Namespace
