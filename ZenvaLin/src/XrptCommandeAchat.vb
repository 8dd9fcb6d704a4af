Imports DevExpress.XtraReports.UI

''' <summary>
''' Purchase order with weights; XrptCommandeAchat_sansPoid is the layout without them.
''' </summary>
Partial Public Class XrptCommandeAchat

    ''' <summary>
    ''' Set once by the constructor; decides for the whole report whether the two barcodes print.
    ''' </summary>
    Dim m_ImpCodeBarre As Boolean

    Public Sub New(ImpCodeBarre As Boolean)
        InitializeComponent()
        m_ImpCodeBarre = ImpCodeBarre
    End Sub

    Private Sub XrptCommandeAchat_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        ' This only ever hides the barcodes.
        If m_ImpCodeBarre = False Then
            Me.XrBarCode1.Visible = False
            Me.XrBarCode2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs for each printed row and replaces the bound quantity with the number of decimals set in
    ''' ParamNbrDecimal.
    ''' </summary>
    Private Sub XrQte_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles XrQte.BeforePrint
        Dim ParamNbrDecimal As Integer = CInt(Me.Parameters("ParamNbrDecimal").Value)
        Dim label As XRLabel = CType(sender, XRLabel)
        Dim value As Double = Convert.ToDouble(GetCurrentColumnValue(label.DataBindings(0).DataMember))
        Me.XrQte.Text = String.Format("{0:n" & ParamNbrDecimal & "}", value)
    End Sub

End Class
