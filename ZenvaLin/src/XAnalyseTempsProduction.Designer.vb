<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XAnalyseTempsProduction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XAnalyseTempsProduction))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplActualiser = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.fieldempcodeKey1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldofcodeKey1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldclicodeKey1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldopecodeKey1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldproannee1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprosemaine1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprodate1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprodatedeb1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprodatefin1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprotemps1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprotype1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprocommentaire1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldpsccode1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldprotauxHoraire1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldpromontant1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.XpCollTempsPasse = New DevExpress.Xpo.XPCollection(Me.components)
        Me.FieldLibEmploye = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.FieldLibOperation = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollTempsPasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplActualiser)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.DateEdit2)
        Me.PanelControl1.Controls.Add(Me.DateEdit1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(719, 84)
        Me.PanelControl1.TabIndex = 0
        '
        'SplActualiser
        '
        Me.SplActualiser.Image = CType(resources.GetObject("SplActualiser.Image"), System.Drawing.Image)
        Me.SplActualiser.Location = New System.Drawing.Point(260, 16)
        Me.SplActualiser.Name = "SplActualiser"
        Me.SplActualiser.Size = New System.Drawing.Size(139, 35)
        Me.SplActualiser.TabIndex = 4
        Me.SplActualiser.Text = "Actualiser"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 48)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Date fin"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Date début"
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(97, 46)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Size = New System.Drawing.Size(135, 20)
        Me.DateEdit2.TabIndex = 1
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(97, 13)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Size = New System.Drawing.Size(135, 20)
        Me.DateEdit1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 314)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(719, 74)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.DataSource = Me.XpCollTempsPasse
        Me.PivotGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldempcodeKey1, Me.fieldofcodeKey1, Me.fieldclicodeKey1, Me.fieldopecodeKey1, Me.fieldproannee1, Me.fieldprosemaine1, Me.fieldprodate1, Me.fieldprodatedeb1, Me.fieldprodatefin1, Me.fieldprotemps1, Me.fieldprotype1, Me.fieldprocommentaire1, Me.fieldpsccode1, Me.fieldprotauxHoraire1, Me.fieldpromontant1, Me.FieldLibEmploye, Me.FieldLibOperation})
        Me.PivotGridControl1.Location = New System.Drawing.Point(0, 84)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.Size = New System.Drawing.Size(719, 230)
        Me.PivotGridControl1.TabIndex = 2
        '
        'fieldempcodeKey1
        '
        Me.fieldempcodeKey1.AreaIndex = 0
        Me.fieldempcodeKey1.Caption = "emp_code"
        Me.fieldempcodeKey1.FieldName = "emp_code!Key"
        Me.fieldempcodeKey1.Name = "fieldempcodeKey1"
        '
        'fieldofcodeKey1
        '
        Me.fieldofcodeKey1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldofcodeKey1.AreaIndex = 0
        Me.fieldofcodeKey1.Caption = "of_code"
        Me.fieldofcodeKey1.FieldName = "of_code!Key"
        Me.fieldofcodeKey1.Name = "fieldofcodeKey1"
        '
        'fieldclicodeKey1
        '
        Me.fieldclicodeKey1.AreaIndex = 2
        Me.fieldclicodeKey1.Caption = "cli_code"
        Me.fieldclicodeKey1.FieldName = "cli_code!Key"
        Me.fieldclicodeKey1.Name = "fieldclicodeKey1"
        '
        'fieldopecodeKey1
        '
        Me.fieldopecodeKey1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldopecodeKey1.AreaIndex = 1
        Me.fieldopecodeKey1.Caption = "ope_code"
        Me.fieldopecodeKey1.FieldName = "ope_code!Key"
        Me.fieldopecodeKey1.Name = "fieldopecodeKey1"
        '
        'fieldproannee1
        '
        Me.fieldproannee1.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldproannee1.AreaIndex = 0
        Me.fieldproannee1.Caption = "pro_annee"
        Me.fieldproannee1.FieldName = "pro_annee"
        Me.fieldproannee1.Name = "fieldproannee1"
        '
        'fieldprosemaine1
        '
        Me.fieldprosemaine1.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldprosemaine1.AreaIndex = 1
        Me.fieldprosemaine1.Caption = "pro_semaine"
        Me.fieldprosemaine1.FieldName = "pro_semaine"
        Me.fieldprosemaine1.Name = "fieldprosemaine1"
        '
        'fieldprodate1
        '
        Me.fieldprodate1.AreaIndex = 3
        Me.fieldprodate1.Caption = "pro_date"
        Me.fieldprodate1.FieldName = "pro_date"
        Me.fieldprodate1.Name = "fieldprodate1"
        '
        'fieldprodatedeb1
        '
        Me.fieldprodatedeb1.AreaIndex = 4
        Me.fieldprodatedeb1.Caption = "pro_datedeb"
        Me.fieldprodatedeb1.FieldName = "pro_datedeb"
        Me.fieldprodatedeb1.Name = "fieldprodatedeb1"
        '
        'fieldprodatefin1
        '
        Me.fieldprodatefin1.AreaIndex = 5
        Me.fieldprodatefin1.Caption = "pro_datefin"
        Me.fieldprodatefin1.FieldName = "pro_datefin"
        Me.fieldprodatefin1.Name = "fieldprodatefin1"
        '
        'fieldprotemps1
        '
        Me.fieldprotemps1.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldprotemps1.AreaIndex = 0
        Me.fieldprotemps1.Caption = "pro_temps"
        Me.fieldprotemps1.CellFormat.FormatString = "n2"
        Me.fieldprotemps1.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldprotemps1.FieldName = "pro_temps"
        Me.fieldprotemps1.Name = "fieldprotemps1"
        '
        'fieldprotype1
        '
        Me.fieldprotype1.AreaIndex = 6
        Me.fieldprotype1.Caption = "pro_type"
        Me.fieldprotype1.FieldName = "pro_type"
        Me.fieldprotype1.Name = "fieldprotype1"
        '
        'fieldprocommentaire1
        '
        Me.fieldprocommentaire1.AreaIndex = 7
        Me.fieldprocommentaire1.Caption = "pro_commentaire"
        Me.fieldprocommentaire1.FieldName = "pro_commentaire"
        Me.fieldprocommentaire1.Name = "fieldprocommentaire1"
        Me.fieldprocommentaire1.Visible = False
        '
        'fieldpsccode1
        '
        Me.fieldpsccode1.AreaIndex = 8
        Me.fieldpsccode1.Caption = "psc_code"
        Me.fieldpsccode1.FieldName = "psc_code"
        Me.fieldpsccode1.Name = "fieldpsccode1"
        Me.fieldpsccode1.Visible = False
        '
        'fieldprotauxHoraire1
        '
        Me.fieldprotauxHoraire1.AreaIndex = 9
        Me.fieldprotauxHoraire1.Caption = "pro_taux Horaire"
        Me.fieldprotauxHoraire1.FieldName = "pro_tauxHoraire"
        Me.fieldprotauxHoraire1.Name = "fieldprotauxHoraire1"
        Me.fieldprotauxHoraire1.Visible = False
        '
        'fieldpromontant1
        '
        Me.fieldpromontant1.AreaIndex = 9
        Me.fieldpromontant1.Caption = "pro_montant"
        Me.fieldpromontant1.FieldName = "pro_montant"
        Me.fieldpromontant1.Name = "fieldpromontant1"
        Me.fieldpromontant1.Visible = False
        '
        'XpCollTempsPasse
        '
        Me.XpCollTempsPasse.ObjectType = GetType(ORDER.PRODUCTION)
        Me.XpCollTempsPasse.Session = Me.UnitOfWork1
        '
        'FieldLibEmploye
        '
        Me.FieldLibEmploye.AreaIndex = 1
        Me.FieldLibEmploye.Caption = "LibEmploye"
        Me.FieldLibEmploye.FieldName = "emp_code.NomComplet"
        Me.FieldLibEmploye.Name = "FieldLibEmploye"
        '
        'FieldLibOperation
        '
        Me.FieldLibOperation.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.FieldLibOperation.AreaIndex = 2
        Me.FieldLibOperation.Caption = "Lib. Opération"
        Me.FieldLibOperation.FieldName = "ope_code.ope_libelle"
        Me.FieldLibOperation.Name = "FieldLibOperation"
        '
        'XAnalyseTempsProduction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 388)
        Me.Controls.Add(Me.PivotGridControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XAnalyseTempsProduction"
        Me.Text = "Analyse Production"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTempsPasse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplActualiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollTempsPasse As DevExpress.Xpo.XPCollection
    Friend WithEvents PivotGridControl1 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents fieldempcodeKey1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldofcodeKey1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldclicodeKey1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldopecodeKey1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldproannee1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprosemaine1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprodate1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprodatedeb1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprodatefin1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprotemps1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprotype1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprocommentaire1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldpsccode1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldprotauxHoraire1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldpromontant1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldLibEmploye As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents FieldLibOperation As DevExpress.XtraPivotGrid.PivotGridField
End Class
