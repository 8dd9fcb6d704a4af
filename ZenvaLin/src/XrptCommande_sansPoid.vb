Imports DevExpress.XtraReports.UI

Partial Public Class XrptCommande_sansPoid

    ''' <summary>
    ''' Same choice as XrptCommande: the flag only decides, at print time, whether the two barcodes
    ''' stay on the page.
    ''' </summary>
    Sub New(ImpCodeBarre As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        m_ImpCodeBarre = ImpCodeBarre

    End Sub

    ''' <summary>
    ''' This only ever hides the barcodes; with the flag set they keep the designer visibility.
    ''' </summary>
    Private Sub XrptCommande_sansPoid_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        If m_ImpCodeBarre = False Then
            XrBarCode1.Visible = False
            XrBarCode2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once per printed row and replaces the bound quantity with the number of decimals set in
    ''' ParamNbrDecimal.
    ''' </summary>
    Private Sub XrQte_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles XrQte.BeforePrint
        Dim DecimalNumber As Integer = CInt(Me.Parameters("ParamNbrDecimal").Value)
        Dim XamountLabel As XRLabel = CType(sender, XRLabel)
        Dim FieldName As String = XamountLabel.DataBindings(0).DataMember
        Dim NumberToFormat As Double = Convert.ToDouble(GetCurrentColumnValue(FieldName))
        XrQte.Text = String.Format("{0:n" & DecimalNumber & "}", NumberToFormat)
    End Sub

End Class
