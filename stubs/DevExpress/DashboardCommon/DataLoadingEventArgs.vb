' Stands in for the DevExpress type DevExpress.DashboardCommon.DataLoadingEventArgs (plain stand-in written from the program's calls).
Namespace DevExpress.DashboardCommon

    ''' <summary>Asks the program for the data of a dashboard data source, by its name.</summary>
    Public Class DataLoadingEventArgs
        Inherits EventArgs

        Public Sub New(dataSourceName As String, dataSourceComponentName As String)
            Me.DataSourceName = dataSourceName
            Me.DataSourceComponentName = dataSourceComponentName
        End Sub

        Public ReadOnly Property DataSourceName As String
        Public ReadOnly Property DataSourceComponentName As String
        ''' <summary>The rows to show: a list, an XPO collection or view, or a DataTable.</summary>
        Public Property Data As Object
    End Class

End Namespace
