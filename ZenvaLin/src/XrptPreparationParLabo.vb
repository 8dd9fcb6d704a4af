' Before printing, shows or hides a group header based on a DOSSIER flag, and formats the quantity
' label to a parameter-set number of decimals.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Public Class XrptPreparationParLabo

    Private Sub XrptPreparationParLabo_BeforePrint(sender As Object, e As CancelEventArgs) Handles Me.BeforePrint
        Dim dossier As ORDER.DOSSIER
        ' Takes whichever DOSSIER with dos_code of at least 1 is found; if none exists, the header
        ' keeps its designed visibility.
        dossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
        If Not IsNothing(dossier) Then
            If (dossier.soc_afficheSite = True) Then
                GroupHeader4.Visible = True
            Else
                GroupHeader4.Visible = False
            End If
        End If
    End Sub

    Private Sub XrQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrQte.BeforePrint
        Dim nbrDecimal As Integer = CInt(Me.Parameters("ParamNbrDecimal").Value)
        Dim lab As XRLabel
        Dim strColumnDataMember As String
        Dim fieldValue As Double
        lab = CType(sender, XRLabel)
        strColumnDataMember = lab.DataBindings(0).DataMember
        ' Reads the current row's value for the label's first binding, so the label needs at least
        ' one binding.
        fieldValue = Convert.ToDouble(GetCurrentColumnValue(strColumnDataMember))
        ' With nbrDecimal 2 the format is "{0:n2}", so 1234.5 prints as 1,234.50 under an English
        ' culture.
        Me.XrQte.Text = String.Format("{0:n" & nbrDecimal & "}", fieldValue)
    End Sub

End Class
