''' <summary>
''' Before printing, fills one label with a line per collection item, showing quantity without
''' decimals and the article's label.
''' </summary>
Public Class XSsRptEtiquette

    Private Sub XSsRptEtiquette_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        Dim vTexte As String = ""

        ' An empty collection leaves the label's existing text untouched.
        If XpCollDocLigne.Count > 0 Then

            For Each vLig As ORDER.DOCLIGNE In XpCollDocLigne
                vTexte += vLig.dol_quantite.ToString("n0") & " - " & vLig.art_code.art_libelle & vbCrLf
            Next

            XrLabel1.Text = vTexte
            vTexte = ""
        End If
    End Sub
End Class
