' Stands in for the DevExpress type DevExpress.Utils.DirectXPaint.DirectXDeviceManager (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils.DirectXPaint

    ''' <summary>DirectX device settings (no DirectX under Mono: plain settings).</summary>
    Public Class DirectXDeviceManager
        Private Shared ReadOnly _default As New DirectXDeviceManager()

        Public Shared ReadOnly Property [Default] As DirectXDeviceManager
            Get
                Return _default
            End Get
        End Property

        Public Property DeviceLimit As Integer
    End Class

End Namespace
