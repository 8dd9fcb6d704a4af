' Stands in for the DevExpress type DevExpress.Utils.Behaviors.BehaviorManager (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils.Behaviors

    ''' <summary>Keeps the behaviours attached to controls and elements.</summary>
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _map As New Dictionary(Of Object, Behavior())()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetBehaviors(target As Object, behaviors As Behavior())
            _map(target) = behaviors
        End Sub

        Public Function GetBehaviors(target As Object) As Behavior()
            Dim b As Behavior() = Nothing
            Return If(_map.TryGetValue(target, b), b, New Behavior() {})
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
