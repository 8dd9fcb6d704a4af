' Stands in for the DevExpress type DevExpress.XtraLayout.LayoutAppearanceCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Appearances of a layout control.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class LayoutAppearanceCollection
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ControlFocused As New DevExpress.Utils.AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Control As New DevExpress.Utils.AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ControlReadOnly As New DevExpress.Utils.AppearanceObject()
    End Class

End Namespace
