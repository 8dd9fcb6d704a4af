' Declares, as fields of the partial class XrptAccuseRecpPRO, the bands, tables, labels,
' cross-band lines, picture box, page info field, report parameters, formatting rules and XPO data
' objects that make up a DevExpress XtraReport. The fields let code reach each layout element by
' name. Four Parameter fields carry values given to the report when it is run. A UnitOfWork with
' two XPCollection fields offers a way to load persistent objects. Every element field is
' WithEvents, so methods of this class can attach to their events with Handles clauses.
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports System.Windows.Forms.AxHost
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports ZenvaLin.XDataSource

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class XrptAccuseRecpPRO
	Inherits DevExpress.XtraReports.UI.XtraReport

	''' <summary>
	''' IContainer is the usual place where the designer gathers non-visual components so they can
	''' be disposed together with the report.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' The detail band repeats once for each data record, while the page header and page footer
	''' print once on every page.
	''' </summary>
	Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
	Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
	Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
	Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
	Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
	Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
	Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
	Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
	Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
	Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
	Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
	Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
	Friend WithEvents XrPanel1 As XRPanel
	Friend WithEvents XrLabel10 As XRLabel
	Friend WithEvents XrLabel1 As XRLabel
	Friend WithEvents XrLabel2 As XRLabel
	Friend WithEvents XrLabel3 As XRLabel
	Friend WithEvents XrLabel4 As XRLabel
	Friend WithEvents XrTable1 As XRTable
	Friend WithEvents XrTableRow2 As XRTableRow
	Friend WithEvents XrTableCell11 As XRTableCell
	Friend WithEvents XrTableCell9 As XRTableCell
	Friend WithEvents XrTableCell7 As XRTableCell
	Friend WithEvents XrTableCell5 As XRTableCell
	Friend WithEvents XrTableRow1 As XRTableRow
	Friend WithEvents XrTableCell12 As XRTableCell
	Friend WithEvents XrTableCell8 As XRTableCell
	Friend WithEvents XrTableCell27 As XRTableCell
	Friend WithEvents XrPageInfo1 As XRPageInfo
	Friend WithEvents XrLabel7 As XRLabel
	Friend WithEvents XrLabel9 As XRLabel
	Friend WithEvents XrLabel8 As XRLabel
	Friend WithEvents XrLabel6 As XRLabel
	Friend WithEvents XrLabel5 As XRLabel
	Friend WithEvents XrTableCell10 As XRTableCell
	Friend WithEvents XrLabel20 As XRLabel
	Friend WithEvents XrLabel27 As XRLabel
	''' <summary>
	''' Report parameter whose value is supplied when the report is created or previewed;
	''' expressions and code can read it like a fixed input.
	''' </summary>
	Friend WithEvents vte_code As DevExpress.XtraReports.Parameters.Parameter
	Friend WithEvents XrLabel As XRLabel
	Friend WithEvents XrLabel26 As XRLabel
	Friend WithEvents XrLabel31 As XRLabel
	Friend WithEvents XrLabel41 As XRLabel
	Friend WithEvents XrLabel42 As XRLabel
	Friend WithEvents XrLabel45 As XRLabel
	Friend WithEvents XrLabel46 As XRLabel
	Friend WithEvents XrLabel47 As XRLabel
	Friend WithEvents XrLabel48 As XRLabel
	Friend WithEvents XrLabel49 As XRLabel
	Friend WithEvents XrLabel50 As XRLabel
	Friend WithEvents XrLabel53 As XRLabel
	Friend WithEvents XrLabel54 As XRLabel
	Friend WithEvents XrLabel40 As XRLabel
	Friend WithEvents XrLabel34 As XRLabel
	Friend WithEvents XrLabel35 As XRLabel
	Friend WithEvents ParamModeReglement As DevExpress.XtraReports.Parameters.Parameter
	Friend WithEvents XrLabel21 As XRLabel
	Friend WithEvents XrLabel22 As XRLabel
	Friend WithEvents XrLabelSemaine As XRLabel
	Friend WithEvents xrLblInfoDoc As XRLabel
	Friend WithEvents XrLabel37 As XRLabel
	Friend WithEvents XrLabel38 As XRLabel
	Friend WithEvents XrLabel55 As XRLabel
	Friend WithEvents XrLabel11 As XRLabel
	Friend WithEvents XrLabel12 As XRLabel
	Friend WithEvents XrLabel13 As XRLabel
	Friend WithEvents XrLabel14 As XRLabel
	Friend WithEvents XrLabel44 As XRLabel
	Friend WithEvents XrLabel59 As XRLabel
	Friend WithEvents XrLabel56 As XRLabel
	Friend WithEvents XrLabel15 As XRLabel
	Friend WithEvents XrTable3 As XRTable
	Friend WithEvents XrTableRow4 As XRTableRow
	Friend WithEvents XrLabel16 As XRLabel
	Friend WithEvents XrTableCell29 As XRTableCell
	Friend WithEvents XrTableCell2 As XRTableCell
	Friend WithEvents XrTableCell23 As XRTableCell
	Friend WithEvents XrTableCell25 As XRTableCell
	Friend WithEvents XrTableCell3 As XRTableCell
	Friend WithEvents XrTableCell4 As XRTableCell
	Friend WithEvents XrTableRow5 As XRTableRow
	Friend WithEvents XrLabel32 As XRLabel
	Friend WithEvents XrTableCell30 As XRTableCell
	Friend WithEvents XrTableCell21 As XRTableCell
	Friend WithEvents XrTableCell24 As XRTableCell
	Friend WithEvents XrTableCell26 As XRTableCell
	Friend WithEvents XrTableCell28 As XRTableCell
	Friend WithEvents XrTableCell22 As XRTableCell
	''' <summary>
	''' Eight cross-band lines, each drawn from a point in one band to a point in another so that
	''' one line spans several bands.
	''' </summary>
	Friend WithEvents XrCrossBandLine1 As XRCrossBandLine
	Friend WithEvents XrCrossBandLine2 As XRCrossBandLine
	Friend WithEvents XrCrossBandLine3 As XRCrossBandLine
	Friend WithEvents XrCrossBandLine4 As XRCrossBandLine
	Friend WithEvents XrCrossBandLine5 As XRCrossBandLine
	Friend WithEvents XrCrossBandLine6 As XRCrossBandLine
	Friend WithEvents XrCrossBandLine7 As XRCrossBandLine
	Friend WithEvents XrCrossBandLine8 As XRCrossBandLine
	Friend WithEvents XrLabel17 As XRLabel
	Friend WithEvents XrLabel18 As XRLabel
	Friend WithEvents XrLabel57 As XRLabel
	Friend WithEvents XrLabel19 As XRLabel
	Friend WithEvents XrLabel24 As XRLabel
	Friend WithEvents XrLabel25 As XRLabel
	Friend WithEvents XrLabel28 As XRLabel
	Friend WithEvents XrLabel36 As XRLabel
	''' <summary>
	''' Margin bands fill the page's top and bottom margins, so their height follows the margin
	''' settings.
	''' </summary>
	Friend WithEvents TopMarginBand1 As TopMarginBand
	Friend WithEvents BottomMarginBand1 As BottomMarginBand
	Friend WithEvents XrLabel29 As XRLabel
	Friend WithEvents XrTableCell6 As XRTableCell
	Friend WithEvents XrTableCell31 As XRTableCell
	''' <summary>
	''' The report footer prints once, after the last detail record.
	''' </summary>
	Friend WithEvents ReportFooter As ReportFooterBand
	Friend WithEvents XrLine1 As XRLine
	Friend WithEvents CellTxRemise As XRTableCell
	Friend WithEvents CellRemise As XRTableCell
	Friend WithEvents XrLabel30 As XRLabel
	Friend WithEvents XrLabel33 As XRLabel
	Friend WithEvents ParamContrat As DevExpress.XtraReports.Parameters.Parameter
	''' <summary>
	''' A group header prints before each group of detail rows, with groups formed by its grouping
	''' fields.
	''' </summary>
	Friend WithEvents GroupHeader1 As GroupHeaderBand
	Friend WithEvents XrLabelSemaineDepart As XRLabel
	Friend WithEvents XrlDateLivraison As XRLabel
	''' <summary>
	''' A formatting rule pairs a condition with formatting; controls linked to it take that
	''' formatting only when the condition is true for the current record.
	''' </summary>
	Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
	Friend WithEvents XrLabel39 As XRLabel
	Friend WithEvents FormattingRule2 As DevExpress.XtraReports.UI.FormattingRule
	Friend WithEvents XrPictureLogo As XRPictureBox
	Friend WithEvents paramReseau As DevExpress.XtraReports.Parameters.Parameter
	''' <summary>
	''' UnitOfWork is an XPO session that tracks changes to persistent objects until they are
	''' committed.
	''' </summary>
	Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
	''' <summary>
	''' Each XPCollection loads persistent objects of its class through its session.
	''' </summary>
	Friend WithEvents XpCollVuePiece As DevExpress.Xpo.XPCollection
	Friend WithEvents XpCollDossier As DevExpress.Xpo.XPCollection

	''' <summary>
	''' A plain String, not a control or component, so it is declared Private and without
	''' WithEvents.
	''' </summary>
	Private demoADX As String
End Class
