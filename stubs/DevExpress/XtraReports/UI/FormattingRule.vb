' Stands in for the DevExpress type DevExpress.XtraReports.UI.FormattingRule (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>A condition under which the controls that list the rule change their appearance or visibility.</summary>
    Public Class FormattingRule
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Property Condition As String = ""
        Public Property DataMember As String = ""
        Public Property DataSource As Object
    End Class

End Namespace
