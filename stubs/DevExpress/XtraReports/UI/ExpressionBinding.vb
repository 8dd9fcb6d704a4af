' Stands in for the DevExpress type DevExpress.XtraReports.UI.ExpressionBinding (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Sets a control property from an expression when the control is printed.</summary>
    Public Class ExpressionBinding
        Public Sub New()
        End Sub

        Public Sub New(propertyName As String, expression As String)
            Me.New("BeforePrint", propertyName, expression)
        End Sub

        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName
            Me.PropertyName = propertyName
            Me.Expression = expression
        End Sub

        Public Property EventName As String = "BeforePrint"
        Public Property PropertyName As String = "Text"
        Public Property Expression As String = ""
    End Class

End Namespace
