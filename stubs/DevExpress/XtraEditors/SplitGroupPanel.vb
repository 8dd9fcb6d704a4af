' Stands in for the DevExpress type DevExpress.XtraEditors.SplitGroupPanel (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A side of a split container.</summary>
    Public Class SplitGroupPanel
        Inherits PanelControl

        Public Property ShowCaption As Boolean
    End Class

End Namespace
