' Stands in for the DevExpress type DevExpress.XtraReports.UI.XRPageInfo (plain stand-in written from the program's calls).
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>Prints the page number, the page count or the date, through TextFormatString.</summary>
    Public Class XRPageInfo
        Inherits XRLabel

        Public Sub New()
        End Sub

        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        ''' <summary>
        ''' StartPageNumber is stored but never read here, so page numbers always start at 1.
        ''' DevExpress numbers pages from this value.
        ''' </summary>
        Public Property StartPageNumber As Integer = 1

        Friend Overrides Function GetPrintText(renderer As ReportRenderer) As String
            Dim fmt = TextFormatString
            Select Case PageInfo
                Case PageInfo.Number
                    If String.IsNullOrEmpty(fmt) Then fmt = "{0}"
                    ' The page number and page count go out as ReportRenderer tokens, not as
                    ' numbers. DevExpress prints the actual numbers.
                    Return String.Format(fmt, ReportRenderer.PageNumberToken)
                Case PageInfo.NumberOfTotal
                    If String.IsNullOrEmpty(fmt) Then fmt = "{0} / {1}"
                    Return String.Format(fmt, ReportRenderer.PageNumberToken, ReportRenderer.PageCountToken)
                Case PageInfo.Total
                    If String.IsNullOrEmpty(fmt) Then fmt = "{0}"
                    Return String.Format(fmt, ReportRenderer.PageCountToken)
                Case PageInfo.DateTime
                    If String.IsNullOrEmpty(fmt) Then fmt = "{0:d}"
                    Return String.Format(fmt, Now)
                Case PageInfo.UserName
                    If String.IsNullOrEmpty(fmt) Then fmt = "{0}"
                    Return String.Format(fmt, Environment.UserName)
                Case Else
                    Return If(Text, "")
            End Select
        End Function
    End Class

End Namespace
