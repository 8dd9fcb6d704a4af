Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports ZenvaLin.ORDER

''' <summary>
''' GroupHeader1 and GroupHeader3 both group on doe_code, so each order shows the customer row
''' first, then the order number and comment.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class XrptPreparationParCommande_sansPoid
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Runs only on an explicit Dispose, not from a finalizer; components holds UnitOfWork1 and
        ' XpCollDocLigne, so both are released here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base report still releases its own bands and controls when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPrix = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrQte = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabelMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPrix = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelType = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrCriteres = New DevExpress.XtraReports.UI.XRLabel()
        Me.ParamCritere = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.ParamLogo = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.CalculatedField1 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.DesignationEtArticle = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ParamRgpType = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XpCollDocLigne = New DevExpress.Xpo.XPCollection(Me.components)
        Me.paramNbrDecimal = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamSociete = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamAdresse = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamCpVille = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamTel = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamFax = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamSiteInternet = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamMail = New DevExpress.XtraReports.Parameters.Parameter()
        Me.GroupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader4 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeader5 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeader6 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.NumCde = New DevExpress.XtraReports.UI.CalculatedField()
        Me.GroupHeader7 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDocLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrMontant, Me.XrPrix, Me.XrQte, Me.XrLabel1, Me.XrLabel7})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 64.04826!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("doe_code.doe_datelivraison", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending), New DevExpress.XtraReports.UI.GroupField("doe_code.doe_heurelivraison", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending), New DevExpress.XtraReports.UI.GroupField("doe_code.doe_date", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrMontant
        '
        Me.XrMontant.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "dol_montantHT", "{0:c2}")})
        Me.XrMontant.Dpi = 254.0!
        Me.XrMontant.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!)
        Me.XrMontant.LocationFloat = New DevExpress.Utils.PointFloat(1677.458!, 0.0!)
        Me.XrMontant.Name = "XrMontant"
        Me.XrMontant.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrMontant.SizeF = New System.Drawing.SizeF(165.7104!, 48.17329!)
        Me.XrMontant.StylePriority.UseFont = False
        Me.XrMontant.StylePriority.UsePadding = False
        Me.XrMontant.StylePriority.UseTextAlignment = False
        Me.XrMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrPrix
        '
        Me.XrPrix.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "dol_prixHT", "{0:c2}")})
        Me.XrPrix.Dpi = 254.0!
        Me.XrPrix.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!)
        Me.XrPrix.LocationFloat = New DevExpress.Utils.PointFloat(1494.894!, 0.0!)
        Me.XrPrix.Name = "XrPrix"
        Me.XrPrix.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPrix.SizeF = New System.Drawing.SizeF(164.0416!, 48.17329!)
        Me.XrPrix.StylePriority.UseFont = False
        Me.XrPrix.StylePriority.UseTextAlignment = False
        Me.XrPrix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrQte
        '
        Me.XrQte.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "dol_quantite", "{0:n2}")})
        Me.XrQte.Dpi = 254.0!
        Me.XrQte.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!)
        Me.XrQte.LocationFloat = New DevExpress.Utils.PointFloat(1068.416!, 0.0!)
        Me.XrQte.Name = "XrQte"
        Me.XrQte.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrQte.SizeF = New System.Drawing.SizeF(150.8126!, 48.17329!)
        Me.XrQte.StylePriority.UseFont = False
        Me.XrQte.StylePriority.UseTextAlignment = False
        Me.XrQte.Text = "XrQte"
        Me.XrQte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel1
        '
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DesignationEtArticle")})
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(63.5!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(960.4375!, 48.17329!)
        Me.XrLabel1.StylePriority.UseFont = False
        '
        'XrLabel7
        '
        Me.XrLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "art_code.art_unite.aru_libelle")})
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1325.561!, 0.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(156.1041!, 48.17329!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "XrLabel7"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.GroupHeader1.Dpi = 254.0!
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("doe_code.doe_code", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.GroupUnion = DevExpress.XtraReports.UI.GroupUnion.WholePage
        Me.GroupHeader1.HeightF = 88.98245!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Level = 2
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'XrTable1
        '
        Me.XrTable1.BackColor = System.Drawing.Color.Silver
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.Font = New DevExpress.Drawing.DXFont("Times New Roman", 8.0!)
        Me.XrTable1.ForeColor = System.Drawing.Color.Black
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(21.3783!, 5.291748!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1841.287!, 58.6907!)
        Me.XrTable1.StylePriority.UseBackColor = False
        Me.XrTable1.StylePriority.UseFont = False
        Me.XrTable1.StylePriority.UseForeColor = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2, Me.XrTableCell3, Me.XrTableCell4, Me.XrTableCell5, Me.XrTableCell6})
        Me.XrTableRow1.Dpi = 254.0!
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "doe_code.doe_tiers.cli_facintitule")})
        Me.XrTableCell2.Dpi = 254.0!
        Me.XrTableCell2.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell2.Multiline = True
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.StylePriority.UseTextAlignment = False
        Me.XrTableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell2.Weight = 2.6554785166393295R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "doe_code.doe_tiers.cli_telephone")})
        Me.XrTableCell3.Dpi = 254.0!
        Me.XrTableCell3.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell3.Multiline = True
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.StylePriority.UseFont = False
        Me.XrTableCell3.StylePriority.UseTextAlignment = False
        Me.XrTableCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell3.TextFormatString = "Tél: {0}"
        Me.XrTableCell3.Weight = 0.977988514648319R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "doe_code.doe_tiers.cli_portable")})
        Me.XrTableCell4.Dpi = 254.0!
        Me.XrTableCell4.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell4.Multiline = True
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.StylePriority.UseFont = False
        Me.XrTableCell4.StylePriority.UseTextAlignment = False
        Me.XrTableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell4.TextFormatString = "Port: {0}"
        Me.XrTableCell4.Weight = 1.0596416287907182R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "doe_code.doe_datelivraison")})
        Me.XrTableCell5.Dpi = 254.0!
        Me.XrTableCell5.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell5.Multiline = True
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.StylePriority.UseFont = False
        Me.XrTableCell5.StylePriority.UseTextAlignment = False
        Me.XrTableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell5.TextFormatString = "Le {0:dddd dd/MM/yy}"
        Me.XrTableCell5.Weight = 0.9889005973411537R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "doe_code.doe_heurelivraison")})
        Me.XrTableCell6.Dpi = 254.0!
        Me.XrTableCell6.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell6.Multiline = True
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StylePriority.UseFont = False
        Me.XrTableCell6.StylePriority.UseTextAlignment = False
        Me.XrTableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell6.TextFormatString = "{0:HH:mm}"
        Me.XrTableCell6.Weight = 0.3179907617855503R
        '
        'XrLabel12
        '
        Me.XrLabel12.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "doe_code.doe_commentaire")})
        Me.XrLabel12.Dpi = 254.0!
        Me.XrLabel12.Font = New DevExpress.Drawing.DXFont("Times New Roman", 9.75!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(21.3783!, 58.41996!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(1841.287!, 7.937504!)
        Me.XrLabel12.StylePriority.UseBorders = False
        Me.XrLabel12.StylePriority.UseFont = False
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelMontant, Me.XrLabelPrix, Me.XrLabel18, Me.XrLabel14, Me.XrLabelType})
        Me.GroupHeader2.Dpi = 254.0!
        Me.GroupHeader2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("art_code.art_type", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader2.GroupUnion = DevExpress.XtraReports.UI.GroupUnion.WholePage
        Me.GroupHeader2.HeightF = 58.42!
        Me.GroupHeader2.KeepTogether = True
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.RepeatEveryPage = True
        '
        'XrLabelMontant
        '
        Me.XrLabelMontant.Dpi = 254.0!
        Me.XrLabelMontant.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabelMontant.LocationFloat = New DevExpress.Utils.PointFloat(1677.458!, 0.0!)
        Me.XrLabelMontant.Multiline = True
        Me.XrLabelMontant.Name = "XrLabelMontant"
        Me.XrLabelMontant.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelMontant.SizeF = New System.Drawing.SizeF(165.7104!, 58.42!)
        Me.XrLabelMontant.StylePriority.UseFont = False
        Me.XrLabelMontant.StylePriority.UseTextAlignment = False
        Me.XrLabelMontant.Text = "Montant"
        Me.XrLabelMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelPrix
        '
        Me.XrLabelPrix.Dpi = 254.0!
        Me.XrLabelPrix.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabelPrix.LocationFloat = New DevExpress.Utils.PointFloat(1494.894!, 0.0!)
        Me.XrLabelPrix.Multiline = True
        Me.XrLabelPrix.Name = "XrLabelPrix"
        Me.XrLabelPrix.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelPrix.SizeF = New System.Drawing.SizeF(156.1041!, 58.42!)
        Me.XrLabelPrix.StylePriority.UseFont = False
        Me.XrLabelPrix.StylePriority.UseTextAlignment = False
        Me.XrLabelPrix.Text = "Prix TTC"
        Me.XrLabelPrix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel18
        '
        Me.XrLabel18.Dpi = 254.0!
        Me.XrLabel18.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(1325.561!, 0.0!)
        Me.XrLabel18.Multiline = True
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(156.1041!, 58.42!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "Unité" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel14
        '
        Me.XrLabel14.Dpi = 254.0!
        Me.XrLabel14.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(1068.417!, 0.0!)
        Me.XrLabel14.Multiline = True
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(150.8124!, 58.42!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Quantité" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelType
        '
        Me.XrLabelType.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "art_code.art_type", "Articles {0}")})
        Me.XrLabelType.Dpi = 254.0!
        Me.XrLabelType.Font = New DevExpress.Drawing.DXFont("Arial", 8.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabelType.LocationFloat = New DevExpress.Utils.PointFloat(37.04167!, 0.0!)
        Me.XrLabelType.Name = "XrLabelType"
        Me.XrLabelType.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelType.SizeF = New System.Drawing.SizeF(986.8958!, 58.42!)
        Me.XrLabelType.StylePriority.UseFont = False
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrCriteres, Me.XrPageInfo1, Me.XrPageInfo2, Me.XrLabel4, Me.XrPictureBox1})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 447.2708!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrCriteres
        '
        Me.XrCriteres.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ParamCritere, "Text", "")})
        Me.XrCriteres.Dpi = 254.0!
        Me.XrCriteres.Font = New DevExpress.Drawing.DXFont("Times New Roman", 15.75!, DevExpress.Drawing.DXFontStyle.Regular, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.XrCriteres.LocationFloat = New DevExpress.Utils.PointFloat(39.6875!, 313.5799!)
        Me.XrCriteres.Multiline = True
        Me.XrCriteres.Name = "XrCriteres"
        Me.XrCriteres.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrCriteres.SizeF = New System.Drawing.SizeF(1531.938!, 121.92!)
        Me.XrCriteres.StylePriority.UseFont = False
        '
        'ParamCritere
        '
        Me.ParamCritere.Description = "ParamCritere"
        Me.ParamCritere.Name = "ParamCritere"
        Me.ParamCritere.Visible = False
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Dpi = 254.0!
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(1608.666!, 313.5799!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrPageInfo1.TextFormatString = "Page {0} / {1}"
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Dpi = 254.0!
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(1433.205!, 226.2676!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(429.4604!, 58.41992!)
        Me.XrPageInfo2.StylePriority.UseTextAlignment = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrPageInfo2.TextFormatString = "Edité le {0}"
        '
        'XrLabel4
        '
        Me.XrLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.Font = New DevExpress.Drawing.DXFont("Times New Roman", 16.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(774.3336!, 0.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(1093.624!, 113.9825!)
        Me.XrLabel4.StylePriority.UseBorders = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "PREPARATION PAR COMMANDE"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ParamLogo, "ImageUrl", "")})
        Me.XrPictureBox1.Dpi = 254.0!
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(39.6875!, 2.645833!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(679.9792!, 260.875!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'ParamLogo
        '
        Me.ParamLogo.Description = "ParamLogo"
        Me.ParamLogo.Name = "ParamLogo"
        Me.ParamLogo.Visible = False
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 18.52083!
        Me.PageFooter.Name = "PageFooter"
        '
        'CalculatedField1
        '
        Me.CalculatedField1.Expression = "[art_code.fam_code.fam_libelle] +  ' - ' + [art_code.sfm_code.sfm_designation]"
        Me.CalculatedField1.Name = "CalculatedField1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Dpi = 254.0!
        Me.GroupFooter1.HeightF = 0!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1})
        Me.GroupFooter2.Dpi = 254.0!
        Me.GroupFooter2.HeightF = 43.79158!
        Me.GroupFooter2.KeepTogether = True
        Me.GroupFooter2.Level = 1
        Me.GroupFooter2.Name = "GroupFooter2"
        Me.GroupFooter2.Visible = False
        '
        'XrLine1
        '
        Me.XrLine1.Dpi = 254.0!
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(21.3783!, 0.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(1841.287!, 25.27084!)
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.Dpi = 254.0!
        Me.XrCrossBandBox1.EndBand = Me.PageFooter
        Me.XrCrossBandBox1.EndPointFloat = New DevExpress.Utils.PointFloat(16.08663!, 5.0!)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPointFloat = New DevExpress.Utils.PointFloat(16.08663!, 0.0!)
        Me.XrCrossBandBox1.WidthF = 1851.871!
        '
        'DesignationEtArticle
        '
        Me.DesignationEtArticle.DisplayName = "DesignationEtArticle"
        Me.DesignationEtArticle.Expression = "[dol_designation] + Iif(Not IsNullOrEmpty([dol_commentaire]),' - ' + [dol_comment" &
    "aire]  ,'' )"
        Me.DesignationEtArticle.FieldType = DevExpress.XtraReports.UI.FieldType.String
        Me.DesignationEtArticle.Name = "DesignationEtArticle"
        '
        'ParamRgpType
        '
        Me.ParamRgpType.Description = "ParamRgpType"
        Me.ParamRgpType.Name = "ParamRgpType"
        Me.ParamRgpType.Type = GetType(Boolean)
        Me.ParamRgpType.ValueInfo = "False"
        Me.ParamRgpType.Visible = False
        '
        'XpCollDocLigne
        '
        Me.XpCollDocLigne.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollDocLigne.Session = Me.UnitOfWork1
        '
        'paramNbrDecimal
        '
        Me.paramNbrDecimal.Description = "paramNbrDecimal"
        Me.paramNbrDecimal.Name = "paramNbrDecimal"
        Me.paramNbrDecimal.Type = GetType(Integer)
        Me.paramNbrDecimal.ValueInfo = "0"
        Me.paramNbrDecimal.Visible = False
        '
        'ParamSociete
        '
        Me.ParamSociete.Description = "ParamSociete"
        Me.ParamSociete.Name = "ParamSociete"
        Me.ParamSociete.Visible = False
        '
        'ParamAdresse
        '
        Me.ParamAdresse.Description = "ParamAdresse"
        Me.ParamAdresse.Name = "ParamAdresse"
        Me.ParamAdresse.Visible = False
        '
        'ParamCpVille
        '
        Me.ParamCpVille.Description = "ParamCpVille"
        Me.ParamCpVille.Name = "ParamCpVille"
        Me.ParamCpVille.Visible = False
        '
        'ParamTel
        '
        Me.ParamTel.Description = "ParamTel"
        Me.ParamTel.Name = "ParamTel"
        Me.ParamTel.Visible = False
        '
        'ParamFax
        '
        Me.ParamFax.Description = "ParamFax"
        Me.ParamFax.Name = "ParamFax"
        Me.ParamFax.Visible = False
        '
        'ParamSiteInternet
        '
        Me.ParamSiteInternet.Description = "ParamSiteInternet"
        Me.ParamSiteInternet.Name = "ParamSiteInternet"
        Me.ParamSiteInternet.Visible = False
        '
        'ParamMail
        '
        Me.ParamMail.Description = "ParamMail"
        Me.ParamMail.Name = "ParamMail"
        Me.ParamMail.Visible = False
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel12, Me.XrLabel2})
        Me.GroupHeader3.Dpi = 254.0!
        Me.GroupHeader3.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("doe_code.doe_code", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader3.HeightF = 66.35747!
        Me.GroupHeader3.KeepTogether = True
        Me.GroupHeader3.Level = 1
        Me.GroupHeader3.Name = "GroupHeader3"
        Me.GroupHeader3.RepeatEveryPage = True
        '
        'XrLabel2
        '
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NumCde")})
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(21.3783!, 0.0!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(1841.287!, 58.41996!)
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeader4
        '
        Me.GroupHeader4.Dpi = 254.0!
        Me.GroupHeader4.Expanded = False
        Me.GroupHeader4.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("doe_code.doe_datelivraison", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader4.HeightF = 254.0!
        Me.GroupHeader4.KeepTogether = True
        Me.GroupHeader4.Level = 5
        Me.GroupHeader4.Name = "GroupHeader4"
        Me.GroupHeader4.RepeatEveryPage = True
        '
        'GroupHeader5
        '
        Me.GroupHeader5.Dpi = 254.0!
        Me.GroupHeader5.Expanded = False
        Me.GroupHeader5.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("doe_code.doe_heurelivraison", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader5.HeightF = 254.0!
        Me.GroupHeader5.KeepTogether = True
        Me.GroupHeader5.Level = 4
        Me.GroupHeader5.Name = "GroupHeader5"
        Me.GroupHeader5.RepeatEveryPage = True
        '
        'GroupHeader6
        '
        Me.GroupHeader6.Dpi = 254.0!
        Me.GroupHeader6.Expanded = False
        Me.GroupHeader6.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("doe_code.doe_tiers.cli_facintitule", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader6.HeightF = 254.0!
        Me.GroupHeader6.Level = 3
        Me.GroupHeader6.Name = "GroupHeader6"
        '
        'NumCde
        '
        Me.NumCde.Expression = "'Commande : ' +[doe_code].[doe_piece] + ' ' +[doe_code].[doe_refCdeWeb]"
        Me.NumCde.Name = "NumCde"
        '
        'GroupHeader7
        '
        Me.GroupHeader7.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5})
        Me.GroupHeader7.Dpi = 254.0!
        Me.GroupHeader7.HeightF = 56.75001!
        Me.GroupHeader7.KeepTogether = True
        Me.GroupHeader7.Level = 6
        Me.GroupHeader7.Name = "GroupHeader7"
        Me.GroupHeader7.RepeatEveryPage = True
        '
        'XrLabel5
        '
        Me.XrLabel5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel5.BorderWidth = 2.0!
        Me.XrLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "doe_code.doe_site.sit_libelle")})
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New DevExpress.Drawing.DXFont("Times New Roman", 12.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(16.08663!, 0.0!)
        Me.XrLabel5.Multiline = True
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(1851.871!, 56.75001!)
        Me.XrLabel5.StylePriority.UseBorders = False
        Me.XrLabel5.StylePriority.UseBorderWidth = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrptPreparationParCommande_sansPoid
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.GroupHeader1, Me.GroupHeader2, Me.PageHeader, Me.PageFooter, Me.GroupFooter1, Me.GroupFooter2, Me.GroupHeader3, Me.GroupHeader4, Me.GroupHeader5, Me.GroupHeader6, Me.GroupHeader7})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField1, Me.DesignationEtArticle, Me.NumCde})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.DataSource = Me.XpCollDocLigne
        Me.Dpi = 254.0!
        Me.Margins = New DevExpress.Drawing.DXMargins(100.0!, 100.0!, 100.0!, 100.0!)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.ParamRgpType, Me.paramNbrDecimal, Me.ParamSociete, Me.ParamAdresse, Me.ParamCpVille, Me.ParamTel, Me.ParamFax, Me.ParamSiteInternet, Me.ParamMail, Me.ParamLogo, Me.ParamCritere})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 25.0!
        Me.Version = "19.2"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDocLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Prints one row per DOCLIGNE, sorted by the order's delivery date, then delivery hour, then
    ''' doe_date.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' The collection loads its DOCLIGNE objects through this session, and the DOSSIER lookup in
    ''' BeforePrint queries it too.
    ''' </summary>
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    ''' <summary>
    ''' This is the report DataSource, so every binding with a Nothing source, such as
    ''' doe_code.doe_tiers.cli_telephone, resolves against the current DOCLIGNE.
    ''' </summary>
    Friend WithEvents XpCollDocLigne As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' The designer binding formats with {0:n2}, but XrQte_BeforePrint overwrites Text on every
    ''' row.
    ''' </summary>
    Friend WithEvents XrQte As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Level 2 groups on doe_code and shows the customer, phones and delivery date and hour;
    ''' RepeatEveryPage repeats this row on each page an order spans.
    ''' </summary>
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Level 0 is the innermost group, on art_type; BeforePrint may clear its group field.
    ''' </summary>
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents CalculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' Frames each order from GroupHeader1 down to PageFooter, using the same left edge (16.08663)
    ''' and width (1851.871) as XrLabel5 so the borders line up.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrCriteres As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPrix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPrix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' Appends " - " and the comment only when dol_commentaire is non-empty, so "Pain" with comment
    ''' "tranché" gives "Pain - tranché", and with no comment it stays "Pain".
    ''' </summary>
    Friend WithEvents DesignationEtArticle As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Boolean parameter read in the report BeforePrint; True keeps the grouping by item type.
    ''' </summary>
    Friend WithEvents ParamRgpType As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' XrQte_BeforePrint looks this parameter up by the string "paramNbrDecimal", so Name must stay
    ''' in step with that string.
    ''' </summary>
    Friend WithEvents paramNbrDecimal As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Supplies the ImageUrl of the page header picture, which is zoomed to fit.
    ''' </summary>
    Friend WithEvents ParamLogo As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamSociete As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamAdresse As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamCpVille As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamTel As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamFax As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamSiteInternet As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamMail As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' Its value is bound to the XrCriteres text in the page header.
    ''' </summary>
    Friend WithEvents ParamCritere As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' Level 1 also groups on doe_code, so it prints inside GroupHeader1 for the same order,
    ''' showing NumCde and the order comment.
    ''' </summary>
    Friend WithEvents GroupHeader3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Levels 5, 4 and 3 group on delivery date, delivery hour and customer name, but they hold no
    ''' controls. They set the nesting order: site, then date, hour, customer and order.
    ''' </summary>
    Friend WithEvents GroupHeader4 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader5 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader6 As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' For doe_piece "C12" and doe_refCdeWeb "W9", this gives "Commande : C12 W9".
    ''' </summary>
    Friend WithEvents NumCde As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Level 6 is the outermost band and has no group field; its visibility is set from
    ''' DOSSIER.soc_afficheSite in BeforePrint.
    ''' </summary>
    Friend WithEvents GroupHeader7 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Runs before the data is laid out, so the grouping and band visibility set here apply to the
    ''' whole document.
    ''' </summary>
    Private Sub XrptPreparationParCommande_sansPoid_BeforePrint(sender As Object, e As CancelEventArgs) Handles Me.BeforePrint

        ' ParamRgpType defaults to False. Clearing the group fields then drops the grouping by
        ' item type, and the "Articles {0}" label is hidden so no empty type title prints.
        If ParamRgpType.Value = False Then
            GroupHeader2.GroupFields.Clear()
            XrLabelType.Visible = False
        End If

        ' Takes the first DOSSIER whose dos_code is 1 or more. If none is found, the site header
        ' keeps its designer visibility.
        Dim p_dos As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
        If Not IsNothing(p_dos) Then
            ' soc_afficheSite decides whether the site name band (GroupHeader7) prints above the
            ' orders.
            If p_dos.soc_afficheSite Then
                GroupHeader7.Visible = True
            Else
                GroupHeader7.Visible = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Reformats the quantity at print time, replacing the designer's fixed two decimals with the
    ''' paramNbrDecimal count.
    ''' </summary>
    Private Sub XrQte_BeforePrint(sender As Object, e As CancelEventArgs) Handles XrQte.BeforePrint

        ' With no parameter value, quantities print with no decimals.
        Dim nbDec As Integer = 0
        If Not IsNothing(Parameters("paramNbrDecimal")) Then
            nbDec = Parameters("paramNbrDecimal").Value
        End If

        ' The handler is attached only to XrQte.BeforePrint, so sender is always that label.
        Dim xrLab As XRLabel = CType(sender, XRLabel)
        ' Reads the column of the label's first binding, so the quantity binding must stay first
        ' in DataBindings.
        Dim BindPropertyName As String = xrLab.DataBindings(0).DataMember
        ' A Nothing value converts to 0, so an empty quantity prints as zero.
        Dim res As Double = Convert.ToDouble(GetCurrentColumnValue(BindPropertyName))

        ' Example: nbDec = 3 builds "{0:n3}", so 2.5 prints as 2.500 with the current culture's
        ' separators.
        XrQte.Text = String.Format("{0:n" & nbDec & "}", res)

    End Sub
End Class
