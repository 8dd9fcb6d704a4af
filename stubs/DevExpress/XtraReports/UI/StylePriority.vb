' Stands in for the DevExpress type DevExpress.XtraReports.UI.StylePriority (plain stand-in written from the program's calls).
Namespace DevExpress.XtraReports.UI

    ''' <summary>Which of a control's own appearance settings win over its style.</summary>
    Public Class StylePriority
        Public Property UseBackColor As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderDashStyle As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UsePadding As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

End Namespace
