' Adjusts the report at print time: the quantity label uses a decimal count from a report
' parameter, and a group header is shown or hidden by a flag on a DOSSIER record.
Imports DevExpress.XtraReports.UI
Imports ZenvaLin.ORDER

Public Class XrptPreparationParClient_sansPoid
    Private Sub XrQte_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles XrQte.BeforePrint

        Dim lNbrDecimal As Integer = Parameters.Item("ParamNbrDecimal").Value

        Dim label As XRLabel = CType(sender, XRLabel)
        Dim fname As String = label.DataBindings(0).DataMember
        Dim fieldValue As Double
        fieldValue = Convert.ToDouble(GetCurrentColumnValue(fname))

        ' With 2 decimals the format becomes "{0:n2}", so 1234.5 prints as 1,234.50 under an
        ' English culture.
        XrQte.Text = String.Format("{0:n" & lNbrDecimal & "}", fieldValue)

    End Sub

    Private Sub XrptPreparationParClient_sansPoid_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        ' Takes one DOSSIER whose dos_code is at least 1; if none is found, the header keeps its
        ' designed visibility.
        Dim obj As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
        If Not IsNothing(obj) Then
            If obj.soc_afficheSite Then
                GroupHeader3.Visible = True
            Else

                GroupHeader3.Visible = False

            End If
        End If
    End Sub
End Class
