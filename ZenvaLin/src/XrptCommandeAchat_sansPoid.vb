' Defines a DevExpress report whose controls are declared as fields and wired to events, with two
' print-time adjustments. The constructor stores whether barcodes should be printed. When the
' report starts printing, that flag decides whether the two barcode controls stay visible. Each
' time the quantity cell prints, its text is rebuilt from the bound column value, using the number
' of decimals held in the report parameter named "ParamNbrDecimal".
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel

Partial Public Class XrptCommandeAchat_sansPoid
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' The Text of this quantity cell is overwritten in XrQte_BeforePrint on every row, so
    ''' formatting set on its own binding does not reach the output.
    ''' </summary>
    Friend WithEvents XrQte As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrBarCode1 As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents XrBarCode2 As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents CalculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrSubreport1 As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents ParamLogo As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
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
    Friend WithEvents XrTable7 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow12 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FactVilleCP As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents LivIntitule As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents LivVilleCP As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrPageInfo3 As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' XrQte_BeforePrint reads this parameter through Me.Parameters by the name "ParamNbrDecimal",
    ''' not through this field, so that Name must stay unchanged.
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
    ''' Set once in the constructor and read only in the report's BeforePrint handler.
    ''' </summary>
    Dim m_ImpCodeBarre As Boolean

#Region "Constructeur"

    ''' <summary>
    ''' InitializeComponent runs before the flag is stored; the flag has no effect until printing
    ''' starts.
    ''' </summary>
    Public Sub New(ImpCodeBarre As Boolean)
        InitializeComponent()
        m_ImpCodeBarre = ImpCodeBarre
    End Sub

#End Region

#Region "BeforePrint"

    Private Sub XrptCommandeAchat_sansPoid_BeforePrint(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        ' The barcodes are only ever hidden here, never shown, so when the flag is True they keep
        ' whatever visibility the layout gives them.
        If m_ImpCodeBarre = False Then
            Me.XrBarCode1.Visible = False
            Me.XrBarCode2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The cell is formatted in code rather than by a fixed format string because the decimal count
    ''' is only known at run time from the parameter.
    ''' </summary>
    Private Sub XrQte_BeforePrint(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles XrQte.BeforePrint
        ' This local hides the field of the same name; the value comes from the Parameters
        ' collection, and CInt throws if it cannot be converted to an integer.
        Dim ParamNbrDecimal As Integer = CInt(Me.Parameters("ParamNbrDecimal").Value)
        ' The sender is cast to XRLabel, which works because XRTableCell derives from XRLabel.
        Dim label As XRLabel = CType(sender, XRLabel)
        ' Only the first data binding is used, and its DataMember names the column that
        ' GetCurrentColumnValue reads for the current row.
        Dim expression As String = label.DataBindings(0).DataMember
        Dim value As Double = Convert.ToDouble(GetCurrentColumnValue(expression))
        ' The format string is assembled at run time, for example ParamNbrDecimal = 2 gives
        ' "{0:n2}", so 1234.5 prints as "1,234.50" under an English culture, using the current
        ' culture's group and decimal separators.
        Me.XrQte.Text = String.Format("{0:n" & ParamNbrDecimal & "}", value)
    End Sub

#End Region

End Class
