' Stands in for the DevExpress type DevExpress.XtraEditors.TileItemAppearances (plain stand-in written from the program's calls).
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Appearances of a tile in its states.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TileItemAppearances
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Normal As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Hovered As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Pressed As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Selected As New AppearanceObject()
    End Class

End Namespace
