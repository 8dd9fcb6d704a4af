' Holds the ORDER database connection string and builds XPO data stores or data layers from it, or
' installs a data layer as the process-wide default. Each method passes the same string and the
' caller's AutoCreateOption, which decides whether XPO may create or update the schema. Connect
' changes global state, while the other methods return new objects and leave the defaults alone.
Namespace ORDER
Public Class ConnectionHelper
    ''' <summary>
    ''' Integrated security means the connection authenticates as the Windows account of the running
    ''' process.
    ''' </summary>
    Const ConnectionString As String = "XpoProvider=MSSqlServer;data source=dbserver.example\SQL2008;integrated security=SSPI;initial catalog=ORDER"

    ''' <summary>
    ''' The constructor does nothing, since every other member is Shared.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Shared Sub Connect(ByVal autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption)
        ' This replaces the global default data layer. Clearing XpoDefault.Session afterwards
        ' makes XPO create a fresh default session on the new layer instead of keeping one bound
        ' to the old connection. Call it before any code uses the default session.
        DevExpress.Xpo.XpoDefault.DataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
        DevExpress.Xpo.XpoDefault.Session = Nothing
    End Sub
    Public Shared Function GetConnectionProvider(ByVal autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption) As DevExpress.Xpo.DB.IDataStore
        ' This returns a new data store without changing XpoDefault, leaving the caller to build a
        ' data layer on top of it.
        Return DevExpress.Xpo.XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
    End Function
    ''' <summary>
    ''' The ByRef array receives the objects created for this connection. The caller owns them and
    ''' disposes them when disconnecting.
    ''' </summary>
    Public Shared Function GetConnectionProvider(ByVal autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As System.IDisposable) As DevExpress.Xpo.DB.IDataStore
        Return DevExpress.Xpo.XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption, objectsToDisposeOnDisconnect)
    End Function
    ''' <summary>
    ''' This returns a new data layer without installing it as the default, for callers that create
    ''' their own sessions over it.
    ''' </summary>
    Public Shared Function GetDataLayer(ByVal autoCreationOption As DevExpress.Xpo.DB.AutoCreateOption) As DevExpress.Xpo.IDataLayer
        Return DevExpress.Xpo.XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
    End Function
End Class
End Namespace
