' Stands in for the DevExpress type DevExpress.Utils.Behaviors.Behavior (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils.Behaviors

    ''' <summary>A behaviour attached to a control or element (kept, not acted on, by the stand-in).</summary>
    Public Class Behavior
        Public Sub New(sourceType As Type, properties As Object)
            Me.SourceType = sourceType : Me.Properties = properties
        End Sub

        Public ReadOnly Property SourceType As Type
        Public ReadOnly Property Properties As Object
    End Class

End Namespace
