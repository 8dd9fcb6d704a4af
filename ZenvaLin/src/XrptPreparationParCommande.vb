''' <summary>
''' Adjusts the report just before it prints: it removes GroupHeader2's grouping when ParamRgpType
''' is false, shows or hides GroupHeader6 from a dossier's soc_afficheSite flag, and formats XrQte.
''' </summary>
Public Class XrptPreparationParCommande
    Private Sub XrptPreparationParCommande_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        If Me.ParamRgpType.Value = False Then
            Me.GroupHeader2.GroupFields.Clear()
        End If

        ' If no dossier has a dos_code of 1 or more, GroupHeader6 keeps the visibility set at
        ' design time.
        Dim oDossier As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
        If Not IsNothing(oDossier) Then
            If oDossier.soc_afficheSite Then
                Me.GroupHeader6.Visible = True
            Else
                Me.GroupHeader6.Visible = False
            End If
        End If
    End Sub
    Private Sub XrQte_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles XrQte.BeforePrint
        Dim NbrDecimal As Integer = Parameters.Item("ParamNbrDecimal").Value
        Dim label As DevExpress.XtraReports.UI.XRLabel = sender
        Dim fieldName As String = label.DataBindings(0).DataMember
        Dim dblVal As Double = Convert.ToDouble(GetCurrentColumnValue(fieldName))
        ' With ParamNbrDecimal set to 2, the pattern becomes {0:n2}, so 1234.5 shows as 1,234.50
        ' in an English culture.
        Me.XrQte.Text = String.Format("{0:n" & NbrDecimal & "}", dblVal)
    End Sub

End Class
