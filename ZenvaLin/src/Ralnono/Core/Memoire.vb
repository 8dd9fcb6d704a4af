' Clears the default XPO session's identity map, then forces garbage collection.
Imports DevExpress.Xpo

Namespace Ralnono.Core
Public Class Memoire
    Public Shared Sub Libere()

        XpoDefault.Session.DropIdentityMap()

        GC.Collect()
    End Sub


End Class
End Namespace
