Imports DevExpress.XtraReports.UI
Imports System.ComponentModel

Public Class XrptPreparationParArticleBarquette

    ''' <summary>
    ''' Reads the label's first data binding, which must stay the quantity field. A null value
    ''' converts to 0.
    ''' </summary>
    Private Sub XrQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrQte.BeforePrint
        Dim ParamNbrDecimal As Integer = Parameters.Item("ParamNbrDecimal").Value

        ' Get the label from the sender
        Dim label As XRLabel = CType(sender, XRLabel)
        ' Get the name of the bound field from the XRLabel.DataBindings property
        Dim fieldName As String = label.DataBindings(0).DataMember
        ' Get the field value according to the specified field name
        Dim fieldValue As Double = Convert.ToDouble(GetCurrentColumnValue(fieldName))
        ' Set the label text
        XrQte.Text = String.Format("{0:n" & ParamNbrDecimal & "}", fieldValue)
    End Sub

    Private Sub XrSumQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrSumQte.BeforePrint
        Dim ParamNbrDecimal As Integer = Parameters.Item("ParamNbrDecimal").Value
        ' Replaces the designer's {0:n2} so the group total uses the same number of decimals as
        ' each line; with ParamNbrDecimal 3, 12.5 prints as 12.500.
        XrSumQte.Summary.FormatString = "{0:n" & ParamNbrDecimal & "}"
    End Sub


End Class
