' Formats quantities with the decimal count from the ParamNbrDecimal parameter, per row and in the
' summary, and sets GroupHeader3's visibility from soc_afficheSite on the first DOSSIER whose
' dos_code is at least 1.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

Public Class XrptPreparationParArticle_sansPoid

    Private Sub XrQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrQte.BeforePrint
        ' A ParamNbrDecimal of 2 gives "{0:n2}", so 1234.5 prints as 1,234.50 in an English
        ' culture.
        Dim formatString As String = "{0:n" & CType(Parameters("ParamNbrDecimal").Value, Integer) & "}"
        Dim label As XRLabel = CType(sender, XRLabel)
        ' The field is taken from the label's first binding, so the label must have at least one.
        Dim sFieldKey As String = label.DataBindings(0).DataMember

        Dim fieldValue As Double = Convert.ToDouble(GetCurrentColumnValue(sFieldKey))
        XrQte.Text = String.Format(formatString, fieldValue)
    End Sub

    Private Sub XrSumQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrSumQte.BeforePrint
        Dim formatString As String = "{0:n" & CType(Parameters("ParamNbrDecimal").Value, Integer) & "}"
        XrSumQte.Summary.FormatString = formatString
    End Sub



    Private Sub XrptPreparationParArticle_sansPoid_BeforePrint(sender As Object, e As CancelEventArgs) Handles Me.BeforePrint
        Dim oSearchDossier As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
        ' With no matching dossier, the header keeps its designed visibility.
        If Not IsNothing(oSearchDossier) Then
            If oSearchDossier.soc_afficheSite Then
                GroupHeader3.Visible = True
            Else
                GroupHeader3.Visible = False
            End If
        End If

    End Sub
End Class
