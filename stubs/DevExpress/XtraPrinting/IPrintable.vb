' Stands in for the DevExpress type DevExpress.XtraPrinting.IPrintable (plain stand-in written from the program's calls).
Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' A control that a PrintableComponentLink can print. The link prints the control's DataSource
    ''' rows; a control that implements this gives its own lines instead.
    ''' </summary>
    Public Interface IPrintable
        ''' <summary>The control's content as text lines, header first.</summary>
        Function GetPrintLines() As IList(Of String)
    End Interface

End Namespace
