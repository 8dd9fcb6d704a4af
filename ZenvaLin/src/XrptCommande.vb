' Lays out an order report and adjusts it at print time from a constructor flag and report
' parameters. The constructor stores whether barcodes should print. The report's BeforePrint
' handler reads that flag and hides both barcode controls when it is False. Before the quantity
' label prints, its handler formats the label's bound value with the number of decimals held in
' the ParamNbrDecimal parameter.
Imports DevExpress.XtraReports.UI

Partial Public Class XrptCommande
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Report controls, calculated fields and parameters are declared WithEvents so that Handles
    ''' clauses can attach print-time handlers to them.
    ''' </summary>
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable11 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow19 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable10 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow15 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow16 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow18 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FactVilleCP As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents LivVilleCP As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents LivIntitule As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrPageInfo3 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrSubAccessoire As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents XrPictureBox3 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo4 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo5 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents SubBand1 As DevExpress.XtraReports.UI.SubBand
    Friend WithEvents SubBand2 As DevExpress.XtraReports.UI.SubBand
    Friend WithEvents XrPictureBox2 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrBarCode2 As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents SubBand3 As DevExpress.XtraReports.UI.SubBand
    Friend WithEvents XrSubPageInfo As DevExpress.XtraReports.UI.XRSubreport
    ''' <summary>
    ''' ParamNbrDecimal is looked up by the string "ParamNbrDecimal" in XrQte_BeforePrint, so that
    ''' string and this parameter's name must stay identical.
    ''' </summary>
    Friend WithEvents ParamNbrDecimal As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamSociete As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamAdresse As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamCpVille As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamTel As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamFax As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamMail As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamSiteInternet As DevExpress.XtraReports.Parameters.Parameter

    ''' <summary>
    ''' Set once in the constructor and only read when the report prints, so it decides barcode
    ''' visibility for every print of this instance.
    ''' </summary>
    Dim m_ImpCodeBarre As Boolean

    ''' <summary>
    ''' The caller chooses barcode printing here, and there is no parameterless overload in this
    ''' class. InitializeComponent runs first so the controls exist before any later setup.
    ''' </summary>
    Sub New(ImpCodeBarre As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        m_ImpCodeBarre = ImpCodeBarre
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This handler only ever hides the barcodes. When the flag is True it leaves them untouched,
    ''' so they keep whatever visibility they already had.
    ''' </summary>
    Private Sub XrptCommande_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        If m_ImpCodeBarre = False Then
            XrBarCode1.Visible = False
            XrBarCode2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs for each printed instance of the quantity label, so each row is formatted from that
    ''' row's own value.
    ''' </summary>
    Private Sub XrQte_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles XrQte.BeforePrint
        'Format des décimales d'un nombre
        Dim DecimalNumber As Integer = CInt(Me.Parameters("ParamNbrDecimal").Value)

        ' The sender is the label being printed. Its first data binding gives the name of the data
        ' column to read, so the label must have at least one binding.
        Dim XamountLabel As XRLabel = CType(sender, XRLabel)
        Dim FieldName As String = XamountLabel.DataBindings(0).DataMember
        Dim NumberToFormat As Double = Convert.ToDouble(GetCurrentColumnValue(FieldName))
        ' Builds the format from the parameter. For example, 2 decimals gives "{0:n2}", and 1234.5
        ' then prints as 1,234.50 under an English culture, with group and decimal separators
        ' taken from the current culture. Setting Text here replaces the bound text for this
        ' print.
        XrQte.Text = String.Format("{0:n" & DecimalNumber & "}", NumberToFormat)
    End Sub

End Class
