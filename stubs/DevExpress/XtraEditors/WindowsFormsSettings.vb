' Stands in for the DevExpress type DevExpress.XtraEditors.WindowsFormsSettings (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Application-wide editor settings.</summary>
    Public NotInheritable Class WindowsFormsSettings
        Private Sub New()
        End Sub

        Public Shared Property AllowAutoScale As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Shared Property AllowDpiScale As Boolean = True
        Public Shared Property DefaultFont As System.Drawing.Font
        Public Shared Property TouchUIMode As DevExpress.LookAndFeel.TouchUIMode
        Public Shared Property DirectXPaint As Boolean

        Public Shared Sub ForceDirectXPaint()
            DirectXPaint = True
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, while the DevExpress call makes the process DPI-aware.
        ''' </summary>
        Public Shared Sub SetDPIAware()
        End Sub

        Public Shared Sub SetPerMonitorDpiAware()
        End Sub

        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

End Namespace
