Imports DevExpress.XtraReports.UI
Imports ZenvaLin.ORDER

''' <summary>
''' Quote with weights; XrptDevis_sansPoid is the layout without them.
''' </summary>
Partial Public Class XrptDevis

    ''' <summary>
    ''' Copied from soc_imprCodeBarre of the dossier given to the constructor.
    ''' </summary>
    Dim m_ImpCodeBarre As Boolean

    ''' <summary>
    ''' The dossier decides whether the barcodes print, as the order reports' flag does.
    ''' </summary>
    Public Sub New(odoss As DOSSIER)
        InitializeComponent()
        m_ImpCodeBarre = odoss.soc_imprCodeBarre
    End Sub

    Private Sub XrptDevis_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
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
