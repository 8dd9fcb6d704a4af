' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.CalendarControlBase (plain stand-in written from the program's calls).
Imports System.Globalization
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Calendar helpers.</summary>
    Public Class CalendarControlBase
        Inherits Control

        Public Shared Function GetPreferredCulture() As CultureInfo
            Return CultureInfo.CurrentCulture
        End Function
    End Class

End Namespace
