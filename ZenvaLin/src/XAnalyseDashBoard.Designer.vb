<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XAnalyseDashBoard
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XAnalyseDashBoard))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Spl_DashboardCreator = New DevExpress.XtraEditors.SimpleButton()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.SplActualiser = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.DashboardViewer1 = New DevExpress.DashboardWin.DashboardViewer(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpVwLigne = New DevExpress.Xpo.XPView(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Spl_DashboardCreator)
        Me.PanelControl1.Controls.Add(Me.DateEdit2)
        Me.PanelControl1.Controls.Add(Me.SplActualiser)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.DateEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(825, 55)
        Me.PanelControl1.TabIndex = 0
        '
        'Spl_DashboardCreator
        '
        Me.Spl_DashboardCreator.ImageOptions.Image = CType(resources.GetObject("Spl_DashboardCreator.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_DashboardCreator.Location = New System.Drawing.Point(680, 5)
        Me.Spl_DashboardCreator.Name = "Spl_DashboardCreator"
        Me.Spl_DashboardCreator.Size = New System.Drawing.Size(133, 35)
        Me.Spl_DashboardCreator.TabIndex = 12
        Me.Spl_DashboardCreator.Text = "Dashboard Creator"
        Me.Spl_DashboardCreator.Visible = False
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(292, 9)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit2.Size = New System.Drawing.Size(120, 20)
        Me.DateEdit2.TabIndex = 9
        '
        'SplActualiser
        '
        Me.SplActualiser.ImageOptions.Image = CType(resources.GetObject("SplActualiser.ImageOptions.Image"), System.Drawing.Image)
        Me.SplActualiser.Location = New System.Drawing.Point(438, 5)
        Me.SplActualiser.Name = "SplActualiser"
        Me.SplActualiser.Size = New System.Drawing.Size(140, 36)
        Me.SplActualiser.TabIndex = 0
        Me.SplActualiser.Text = "Actualiser"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(238, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "Date fin"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(84, 9)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(136, 20)
        Me.DateEdit1.TabIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "Date début"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 225)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(825, 47)
        Me.PanelControl2.TabIndex = 1
        '
        'DashboardViewer1
        '
        Me.DashboardViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DashboardViewer1.Location = New System.Drawing.Point(0, 55)
        Me.DashboardViewer1.Name = "DashboardViewer1"
        Me.DashboardViewer1.PdfExportOptions.PageLayout = DevExpress.DashboardCommon.DashboardExportPageLayout.Landscape
        Me.DashboardViewer1.PdfExportOptions.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DashboardViewer1.PrintPreviewOptions.PageLayout = DevExpress.DashboardCommon.DashboardExportPageLayout.Landscape
        Me.DashboardViewer1.PrintPreviewOptions.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DashboardViewer1.Size = New System.Drawing.Size(825, 170)
        Me.DashboardViewer1.TabIndex = 2
        '
        'XpVwLigne
        '
        Me.XpVwLigne.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpVwLigne.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("MontanTTC", DevExpress.Xpo.SortDirection.None, "[dol_montantHT]", False, True), New DevExpress.Xpo.ViewProperty("Quantite", DevExpress.Xpo.SortDirection.None, "[dol_quantite]", False, True), New DevExpress.Xpo.ViewProperty("NumCommande", DevExpress.Xpo.SortDirection.None, "[doe_piece]", False, True), New DevExpress.Xpo.ViewProperty("DateLivraison", DevExpress.Xpo.SortDirection.None, "[doe_code.doe_datelivraison]", False, True), New DevExpress.Xpo.ViewProperty("Famille", DevExpress.Xpo.SortDirection.None, "[art_code.fam_code.fam_libelle]", False, True), New DevExpress.Xpo.ViewProperty("article", DevExpress.Xpo.SortDirection.None, "[art_code.art_libelle]", False, True), New DevExpress.Xpo.ViewProperty("Sous-famille", DevExpress.Xpo.SortDirection.None, "[art_code.sfm_code.sfm_designation]", False, True), New DevExpress.Xpo.ViewProperty("Client", DevExpress.Xpo.SortDirection.None, "[doe_code.doe_tiers.cli_facintitule]", False, True), New DevExpress.Xpo.ViewProperty("Poids", DevExpress.Xpo.SortDirection.None, "[dol_qtepoids]", False, True), New DevExpress.Xpo.ViewProperty("Site", DevExpress.Xpo.SortDirection.None, "[doe_code.doe_site.sit_libelle]", False, True)})
        Me.XpVwLigne.Session = Me.UnitOfWork1
        '
        'XAnalyseDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(825, 272)
        Me.Controls.Add(Me.DashboardViewer1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XAnalyseDashBoard"
        Me.Text = "Suivi de commandes - Tableau de bord"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwLigne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DashboardViewer1 As DevExpress.DashboardWin.DashboardViewer
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents SplActualiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XpVwLigne As DevExpress.Xpo.XPView
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Spl_DashboardCreator As DevExpress.XtraEditors.SimpleButton
End Class
