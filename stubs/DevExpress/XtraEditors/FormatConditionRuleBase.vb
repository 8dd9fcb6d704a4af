' Stands in for the DevExpress type DevExpress.XtraEditors.FormatConditionRuleBase (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Base of conditional formatting rules.</summary>
    Public Class FormatConditionRuleBase
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class

End Namespace
