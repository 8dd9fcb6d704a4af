' Stands in for the DevExpress type DevExpress.XtraEditors.Drawing.ButtonEditPainter (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Drawing

    ''' <summary>Painter of button editors (the stand-in's editors draw as WinForms controls).</summary>
    Public Class ButtonEditPainter
    End Class

End Namespace
