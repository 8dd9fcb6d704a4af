' Before the report prints, a dossier found through UnitOfWork1 decides whether GroupHeader3 is
' shown. The quantity label and its summary take their decimal count from the ParamNbrDecimal
' parameter.
Imports DevExpress.Xpo
Imports System.ComponentModel
Public Class XrptPreparationParArticle
    Private Sub XrptPreparationParArticle_BeforePrint(sender As Object, e As CancelEventArgs) Handles Me.BeforePrint
        ' Finds a dossier whose dos_code is at least 1. If none is found, GroupHeader3 keeps its
        ' designed visibility.
        Dim ObjDossier As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

        If Not IsNothing(ObjDossier) Then
            If ObjDossier.soc_afficheSite Then
                GroupHeader3.Visible = True
            Else
                GroupHeader3.Visible = False
            End If
        End If
    End Sub

    Private Sub XrQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrQte.BeforePrint
        Dim NbrDecimal As Integer = Parameters.Item("ParamNbrDecimal").Value
        Dim xrLabel As DevExpress.XtraReports.UI.XRLabel = CType(sender, DevExpress.XtraReports.UI.XRLabel)

        Dim fieldName As String = xrLabel.DataBindings(0).DataMember
        Dim cellValue As Double = Convert.ToDouble(GetCurrentColumnValue(fieldName))

        ' With ParamNbrDecimal = 2, a value of 1234.5 prints as 1,234.50 in the current culture.
        XrQte.Text = String.Format("{0:n" & NbrDecimal & "}", cellValue)

    End Sub

    Private Sub XrSumQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrSumQte.BeforePrint
        Dim NbrDecimal As Integer = Parameters.Item("ParamNbrDecimal").Value
        ' Uses the same format as the row labels, so the total shows the same number of decimals.
        XrSumQte.Summary.FormatString = "{0:n" & NbrDecimal & "}"
    End Sub
End Class
