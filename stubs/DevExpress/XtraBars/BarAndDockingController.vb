' Stands in for the DevExpress type DevExpress.XtraBars.BarAndDockingController (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    ''' <summary>Shared look settings of bars and dock panels.</summary>
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PropertiesBar As New BarManagerProperties()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
