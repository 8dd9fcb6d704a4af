' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRBinding (plain stand-in written from the program's calls).
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.UI

    ''' <summary>Binds a control property (usually Text) to a data member or a parameter, with an optional format.</summary>
    Public Class XRBinding
        Public Sub New()
        End Sub

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub

        Public Sub New(parameter As Parameter, propertyName As String, formatString As String)
            Me.Parameter = parameter
            Me.PropertyName = propertyName
            Me.FormatString = formatString
            Me.DataMember = ""
        End Sub

        Public Property PropertyName As String = "Text"
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property FormatString As String = ""
        Public Property Parameter As Parameter
    End Class

End Namespace
