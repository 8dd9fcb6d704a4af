' Stands in for the DevExpress type DevExpress.XtraEditors.IStyleController (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Something that gives editors a common style (a layout control or a style controller).</summary>
    Public Interface IStyleController
    End Interface

End Namespace
