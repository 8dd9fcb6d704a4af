' Stands in for the DevExpress type DevExpress.XtraEditors.FormatConditionRuleExpression (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Formats the rows where an expression holds.</summary>
    Public Class FormatConditionRuleExpression
        Inherits FormatConditionRuleBase

        Public Property Expression As String = ""
        Public Property PredefinedName As String
    End Class

End Namespace
