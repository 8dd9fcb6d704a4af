' Stands in for the DevExpress type DevExpress.XtraEditors.BaseControl (plain stand-in written from the program's calls).
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Base of the stand-in's controls: style controller, tooltips, look and feel.</summary>
    <DesignerCategory("Code")>
    Public Class BaseControl
        Inherits Control
        Implements ISupportInitialize

        Private _toolTipController As ToolTipController

        ''' <summary>
        ''' Only stored by this stub; in DevExpress a style controller applies its appearance and
        ''' border settings to the control.
        ''' </summary>
        Public Property StyleController As Object
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property SuperTip As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        ''' <summary>Controller whose GetActiveObjectInfo gives this control's tooltip.</summary>
        Public Property ToolTipController As ToolTipController
            Get
                Return _toolTipController
            End Get
            Set(value As ToolTipController)
                If _toolTipController IsNot Nothing Then
                    _toolTipController.Detach(Me)
                    For Each c As Control In Controls
                        _toolTipController.Detach(c)
                    Next
                End If
                _toolTipController = value
                If value IsNot Nothing Then
                    value.Attach(Me)
                    For Each c As Control In Controls
                        value.Attach(c)
                    Next
                End If
            End Set
        End Property

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
