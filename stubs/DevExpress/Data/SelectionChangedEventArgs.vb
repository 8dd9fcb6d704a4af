' Stands in for the DevExpress type DevExpress.Data.SelectionChangedEventArgs (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.Data

    ''' <summary>Tells which row's selection changed (Refresh when the whole selection did).</summary>
    Public Class SelectionChangedEventArgs
        Inherits EventArgs

        Public Sub New()
            Me.New(CollectionChangeAction.Refresh, Integer.MinValue)
        End Sub

        Public Sub New(action As CollectionChangeAction, controllerRow As Integer)
            Me.Action = action
            Me.ControllerRow = controllerRow
        End Sub

        Public ReadOnly Property Action As CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
    End Class

End Namespace
