Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports System.Drawing.Printing


Partial Public Class XrptAccuseRecpPRO
    Inherits DevExpress.XtraReports.UI.XtraReport


    Private Sub XtraReport1_ParametersRequestBeforeShow(sender As Object, e As DevExpress.XtraReports.Parameters.ParametersRequestEventArgs)


    End Sub

    ''' <summary>
    ''' Shows XrLabel35's text only while XrLabel34 is empty. When XrLabel34 has text, this label
    ''' keeps its own text unchanged.
    ''' </summary>
    Private Sub XrLabelSemaine_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles XrLabelSemaine.BeforePrint
        Dim currentLabel As XRLabel = sender
        Dim strSemaine As String
        strSemaine = ""

        ' An empty XrLabel35 leaves strSemaine empty, so the label is cleared.
        If XrLabel35.Text.Length > 0 Then
            strSemaine = " - " & XrLabel35.Text
        End If


        If XrLabel34.Text.Length > 0 Then
        Else
            ' Only the leading " - " is dropped; any " - " inside XrLabel35's own text is kept,
            ' so "A - B" prints as "A - B".
            currentLabel.Text = If(strSemaine.StartsWith(" - "), strSemaine.Substring(3), strSemaine)
        End If

    End Sub
    Private Sub GroupHeader1_BeforePrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint

        If Not GetCurrentColumnValue("vtl_dateLivraison") Is Nothing Then

            If IsDate(GetCurrentColumnValue("vtl_dateLivraison")) = True Then

            End If

        End If

    End Sub

    Private Sub xrLblInfoDoc_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles xrLblInfoDoc.BeforePrint

        ' Export orders leave here, before any further handling of the document note.
        Select Case Me.paramReseau.Value
            Case "EXPORT"
                Exit Sub
        End Select

    End Sub

    Private Sub XrLabel18_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles XrLabel18.BeforePrint
        ' A zero quantity always blanks the note, whatever the code. CDec turns Nothing into 0 but
        ' throws on DBNull.
        If CDec(GetCurrentColumnValue("vtl_quantite")) = 0 Then
            XrLabel18.Text = ""
        Else
            If CStr(GetCurrentColumnValue("vlt_code")) = "A" Then
                ' Only lines with code "A" that have nothing left to deliver get the shipped mark.
                ' Lines with code "A" and a quantity still to deliver get a blank note.
                If CDec(GetCurrentColumnValue("vtl_quantiteResteAlivrer")) = 0 Then
                    ' n0 prints the quantity rounded to a whole number, with the current culture's
                    ' thousands separator; 12.6 prints as 13.
                    XrLabel18.Text = "(expédié) " & CDec(GetCurrentColumnValue("vtl_quantite")).ToString("n0")
                Else
                    XrLabel18.Text = ""
                End If
            Else
                ' Any code other than "A" blanks the note, so a text left over from an earlier
                ' line is not carried onto this one.
                XrLabel18.Text = ""
            End If
        End If


    End Sub

End Class
