' Formats the quantity labels of this DevExpress report with the number of decimals given by the
' ParamNbrDecimal report parameter, for both each detail row and the summary total.
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI

Public Class XrptPreparationParArticleBarquette_sansPoid

    Private Sub XrQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrQte.BeforePrint
        Dim nbrDecimal As Integer = CInt(Me.Parameters("ParamNbrDecimal").Value)

        Dim label As XRLabel = CType(sender, XRLabel)
        ' The first data binding of the label names the column to read for the current row.
        Dim fieldName = label.DataBindings(0).DataMember

        Dim objCurrentDetailValue = Convert.ToDouble(GetCurrentColumnValue(fieldName))

        ' With nbrDecimal 2 the format is "{0:n2}", so 1234.5 prints as 1,234.50 under the current
        ' culture's separators.
        XrQte.Text = String.Format("{0:n" & nbrDecimal & "}", objCurrentDetailValue)
    End Sub

    Private Sub XrSumQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrSumQte.BeforePrint
        Dim nbrDecimal As Integer = CInt(Me.Parameters("ParamNbrDecimal").Value)
        ' Sets the summary format before it prints, so the total uses the same decimals as the
        ' rows.
        XrSumQte.Summary.FormatString = "{0:n" & nbrDecimal & "}"
    End Sub

End Class
