' Stands in for the DevExpress type DevExpress.XtraLayout.LayoutControlItem (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>A layout cell holding a control and its caption.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private _control As Control

        Public Sub New()
        End Sub

        Public Sub New(owner As LayoutControl, control As Control)
            Me.Control = control
            If owner IsNot Nothing AndAlso owner.Root IsNot Nothing Then owner.Root.Items.Add(Me)
        End Sub

        Public Property TextAlignMode As TextAlignModeItem
        Public Property ControlAlignment As System.Drawing.ContentAlignment
        Public Property FillControlToClientArea As Boolean = True

        Protected Overrides Sub ApplyEnabled(value As Boolean)
            If _control IsNot Nothing Then _control.Enabled = value
        End Sub

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value : OnLayoutChanged()
            End Set
        End Property
    End Class

End Namespace
