<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Xcapacite
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Xcapacite))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LkpAnnee = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollAnnee = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.SplInitAnnee = New DevExpress.XtraEditors.SimpleButton()
        Me.SplMajGlobal = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtTemps = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XpCollCapacite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlCapacite = New DevExpress.XtraGrid.GridControl()
        Me.GrvCapacite = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcap_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcap_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcap_datefin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcap_annee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcap_semaine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colope_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpOperation = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollOperation = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colcap_temps = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcap_tempsOF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcap_tempsProd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpsc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LkpAnnee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollAnnee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTemps.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCapacite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlCapacite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvCapacite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LkpAnnee)
        Me.PanelControl1.Controls.Add(Me.SplInitAnnee)
        Me.PanelControl1.Controls.Add(Me.SplMajGlobal)
        Me.PanelControl1.Controls.Add(Me.TxtTemps)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(907, 71)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(584, 24)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Temps"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Année"
        '
        'LkpAnnee
        '
        Me.LkpAnnee.Location = New System.Drawing.Point(64, 21)
        Me.LkpAnnee.Name = "LkpAnnee"
        Me.LkpAnnee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpAnnee.Properties.DataSource = Me.XpCollAnnee
        Me.LkpAnnee.Properties.DisplayMember = "can_annee"
        Me.LkpAnnee.Properties.NullText = "--"
        Me.LkpAnnee.Properties.ValueMember = "can_annee"
        Me.LkpAnnee.Size = New System.Drawing.Size(181, 20)
        Me.LkpAnnee.TabIndex = 2
        '
        'XpCollAnnee
        '
        Me.XpCollAnnee.ObjectType = GetType(ZenvaLin.ORDER.P_ANNEE)
        Me.XpCollAnnee.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'SplInitAnnee
        '
        Me.SplInitAnnee.Image = CType(resources.GetObject("SplInitAnnee.Image"), System.Drawing.Image)
        Me.SplInitAnnee.Location = New System.Drawing.Point(251, 12)
        Me.SplInitAnnee.Name = "SplInitAnnee"
        Me.SplInitAnnee.Size = New System.Drawing.Size(203, 37)
        Me.SplInitAnnee.TabIndex = 1
        Me.SplInitAnnee.Text = "Initialisation / Recalcul des temps"
        '
        'SplMajGlobal
        '
        Me.SplMajGlobal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplMajGlobal.Image = CType(resources.GetObject("SplMajGlobal.Image"), System.Drawing.Image)
        Me.SplMajGlobal.Location = New System.Drawing.Point(727, 16)
        Me.SplMajGlobal.Name = "SplMajGlobal"
        Me.SplMajGlobal.Size = New System.Drawing.Size(168, 33)
        Me.SplMajGlobal.TabIndex = 0
        Me.SplMajGlobal.Text = "Maj globale des capacités "
        '
        'TxtTemps
        '
        Me.TxtTemps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTemps.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTemps.Location = New System.Drawing.Point(630, 21)
        Me.TxtTemps.Name = "TxtTemps"
        Me.TxtTemps.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtTemps.Properties.DisplayFormat.FormatString = "n2"
        Me.TxtTemps.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTemps.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.TxtTemps.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.TxtTemps.Size = New System.Drawing.Size(91, 20)
        Me.TxtTemps.TabIndex = 4
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 317)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(907, 58)
        Me.PanelControl2.TabIndex = 1
        '
        'XpCollCapacite
        '
        Me.XpCollCapacite.ObjectType = GetType(ZenvaLin.ORDER.CAPACITE)
        Me.XpCollCapacite.Session = Me.UnitOfWork1
        '
        'GrdCtlCapacite
        '
        Me.GrdCtlCapacite.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlCapacite.DataSource = Me.XpCollCapacite
        Me.GrdCtlCapacite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlCapacite.Location = New System.Drawing.Point(0, 71)
        Me.GrdCtlCapacite.MainView = Me.GrvCapacite
        Me.GrdCtlCapacite.Name = "GrdCtlCapacite"
        Me.GrdCtlCapacite.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpOperation})
        Me.GrdCtlCapacite.Size = New System.Drawing.Size(907, 246)
        Me.GrdCtlCapacite.TabIndex = 2
        Me.GrdCtlCapacite.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvCapacite})
        Me.GrdCtlCapacite.Visible = False
        '
        'GrvCapacite
        '
        Me.GrvCapacite.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcap_code, Me.colcap_date, Me.colcap_datefin, Me.colcap_annee, Me.colcap_semaine, Me.colope_code, Me.colcap_temps, Me.colcap_tempsOF, Me.colcap_tempsProd, Me.colpsc_code})
        Me.GrvCapacite.CustomizationFormBounds = New System.Drawing.Rectangle(644, 374, 216, 187)
        Me.GrvCapacite.GridControl = Me.GrdCtlCapacite
        Me.GrvCapacite.Name = "GrvCapacite"
        '
        'colcap_code
        '
        Me.colcap_code.FieldName = "cap_code"
        Me.colcap_code.Name = "colcap_code"
        '
        'colcap_date
        '
        Me.colcap_date.FieldName = "cap_date"
        Me.colcap_date.Name = "colcap_date"
        Me.colcap_date.Visible = True
        Me.colcap_date.VisibleIndex = 0
        '
        'colcap_datefin
        '
        Me.colcap_datefin.FieldName = "cap_datefin"
        Me.colcap_datefin.Name = "colcap_datefin"
        Me.colcap_datefin.Visible = True
        Me.colcap_datefin.VisibleIndex = 1
        '
        'colcap_annee
        '
        Me.colcap_annee.FieldName = "cap_annee"
        Me.colcap_annee.Name = "colcap_annee"
        Me.colcap_annee.Visible = True
        Me.colcap_annee.VisibleIndex = 2
        '
        'colcap_semaine
        '
        Me.colcap_semaine.FieldName = "cap_semaine"
        Me.colcap_semaine.Name = "colcap_semaine"
        Me.colcap_semaine.Visible = True
        Me.colcap_semaine.VisibleIndex = 3
        '
        'colope_code
        '
        Me.colope_code.ColumnEdit = Me.RptLkpOperation
        Me.colope_code.FieldName = "ope_code"
        Me.colope_code.Name = "colope_code"
        Me.colope_code.Tag = "Opération"
        Me.colope_code.Visible = True
        Me.colope_code.VisibleIndex = 4
        '
        'RptLkpOperation
        '
        Me.RptLkpOperation.AutoHeight = False
        Me.RptLkpOperation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpOperation.DataSource = Me.XpCollOperation
        Me.RptLkpOperation.DisplayMember = "ope_libelle"
        Me.RptLkpOperation.Name = "RptLkpOperation"
        Me.RptLkpOperation.ValueMember = "ope_code"
        '
        'XpCollOperation
        '
        Me.XpCollOperation.DisplayableProperties = "This;ope_code;ope_libelle"
        Me.XpCollOperation.ObjectType = GetType(ZenvaLin.ORDER.OPERATION)
        Me.XpCollOperation.Session = Me.UnitOfWork1
        '
        'colcap_temps
        '
        Me.colcap_temps.DisplayFormat.FormatString = "n2"
        Me.colcap_temps.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colcap_temps.FieldName = "cap_temps"
        Me.colcap_temps.Name = "colcap_temps"
        Me.colcap_temps.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "cap_temps", "{0:n2}")})
        Me.colcap_temps.Visible = True
        Me.colcap_temps.VisibleIndex = 5
        '
        'colcap_tempsOF
        '
        Me.colcap_tempsOF.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colcap_tempsOF.AppearanceCell.Options.UseBackColor = True
        Me.colcap_tempsOF.DisplayFormat.FormatString = "n2"
        Me.colcap_tempsOF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colcap_tempsOF.FieldName = "cap_tempsOF"
        Me.colcap_tempsOF.Name = "colcap_tempsOF"
        Me.colcap_tempsOF.OptionsColumn.ReadOnly = True
        Me.colcap_tempsOF.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "cap_tempsOF", "{0:n2}")})
        Me.colcap_tempsOF.Visible = True
        Me.colcap_tempsOF.VisibleIndex = 6
        '
        'colcap_tempsProd
        '
        Me.colcap_tempsProd.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colcap_tempsProd.AppearanceCell.Options.UseBackColor = True
        Me.colcap_tempsProd.DisplayFormat.FormatString = "n2"
        Me.colcap_tempsProd.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colcap_tempsProd.FieldName = "cap_tempsProd"
        Me.colcap_tempsProd.Name = "colcap_tempsProd"
        Me.colcap_tempsProd.OptionsColumn.ReadOnly = True
        Me.colcap_tempsProd.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "cap_tempsProd", "{0:n2}")})
        Me.colcap_tempsProd.Visible = True
        Me.colcap_tempsProd.VisibleIndex = 7
        '
        'colpsc_code
        '
        Me.colpsc_code.FieldName = "psc_code"
        Me.colpsc_code.Name = "colpsc_code"
        '
        'Xcapacite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(907, 375)
        Me.Controls.Add(Me.GrdCtlCapacite)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "Xcapacite"
        Me.Text = "Capacité"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LkpAnnee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAnnee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTemps.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCapacite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlCapacite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvCapacite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollCapacite As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlCapacite As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvCapacite As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcap_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcap_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcap_annee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcap_semaine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcap_temps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpsc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpCollOperation As DevExpress.Xpo.XPCollection
    Friend WithEvents colcap_datefin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkpOperation As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SplInitAnnee As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplMajGlobal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XpCollAnnee As DevExpress.Xpo.XPCollection
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LkpAnnee As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTemps As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents colcap_tempsOF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcap_tempsProd As DevExpress.XtraGrid.Columns.GridColumn
End Class
