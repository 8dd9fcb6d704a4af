' Formats each quantity with a decimal count taken from a report parameter, and before printing
' shows or hides GroupHeader4 from a flag on a DOSSIER record.
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI

Public Class XrptPreparationParClient

    Private Sub XrQte_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles XrQte.BeforePrint

        Dim NbrDecimal As Integer = Parameters("ParamNbrDecimal").Value
        Dim xr As XRLabel = DirectCast(sender, XRLabel)
        ' The field name comes from the label's first data binding, so the label needs at least
        ' one binding.
        Dim fi As String = xr.DataBindings(0).DataMember
        Dim qte As Double = Convert.ToDouble(Me.GetCurrentColumnValue(fi))
        ' With ParamNbrDecimal 2 the format is "{0:n2}", so 1234.5 prints as 1,234.50 (separators
        ' follow the current culture).
        XrQte.Text = String.Format("{0:n" & NbrDecimal & "}", qte)
    End Sub


    Private Sub XrptPreparationParClient_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint

        Dim dossier As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))

        ' If no DOSSIER with dos_code of at least 1 is found, GroupHeader4 keeps its designed
        ' visibility.
        If Not IsNothing(dossier) Then
            If dossier.soc_afficheSite Then
                GroupHeader4.Visible = True
            Else
                GroupHeader4.Visible = False
            End If
        End If
    End Sub
End Class
