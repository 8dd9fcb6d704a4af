<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XPointageSaisie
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
    'Ne la modifiez pas à l'aide de l'éditeur de codes.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XPointageSaisie))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplActualiser = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollProd = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlProd = New DevExpress.XtraGrid.GridControl()
        Me.GrvProd = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colpro_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpEmploye = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpVwEmploye = New DevExpress.Xpo.XPView(Me.components)
        Me.GrdNom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdOf = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpOF = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpvOF = New DevExpress.Xpo.XPView(Me.components)
        Me.GrdOfLibelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpOperation = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpvwOperation = New DevExpress.Xpo.XPView(Me.components)
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_annee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_semaine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_datedeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colpro_datefin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_temps = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpsc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_userCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_dateModification = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_userModification = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_tauxHoraire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_montant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxtTemps = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpEmploye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwEmploye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpOF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpvOF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpvwOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtTemps, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl1.Size = New System.Drawing.Size(749, 68)
        Me.PanelControl1.TabIndex = 0
        '
        'SplActualiser
        '
        Me.SplActualiser.Image = CType(resources.GetObject("SplActualiser.Image"), System.Drawing.Image)
        Me.SplActualiser.Location = New System.Drawing.Point(224, 12)
        Me.SplActualiser.Name = "SplActualiser"
        Me.SplActualiser.Size = New System.Drawing.Size(135, 41)
        Me.SplActualiser.TabIndex = 4
        Me.SplActualiser.Text = "Actualiser"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Date fin"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Date Début"
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(73, 37)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.ShowWeekNumbers = True
        Me.DateEdit2.Properties.WeekNumberRule = DevExpress.XtraEditors.Controls.WeekNumberRule.FirstFourDayWeek
        Me.DateEdit2.Size = New System.Drawing.Size(128, 20)
        Me.DateEdit2.TabIndex = 1
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(73, 9)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.ShowWeekNumbers = True
        Me.DateEdit1.Properties.WeekNumberRule = DevExpress.XtraEditors.Controls.WeekNumberRule.FirstFourDayWeek
        Me.DateEdit1.Size = New System.Drawing.Size(128, 20)
        Me.DateEdit1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 404)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(749, 70)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollProd
        '
        Me.XpCollProd.DeleteObjectOnRemove = True
        Me.XpCollProd.ObjectType = GetType(ZenvaLin.ORDER.PRODUCTION)
        Me.XpCollProd.Session = Me.UnitOfWork1
        '
        'GrdCtlProd
        '
        Me.GrdCtlProd.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlProd.DataSource = Me.XpCollProd
        Me.GrdCtlProd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlProd.Location = New System.Drawing.Point(0, 68)
        Me.GrdCtlProd.MainView = Me.GrvProd
        Me.GrdCtlProd.Name = "GrdCtlProd"
        Me.GrdCtlProd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpEmploye, Me.RptLkpOF, Me.RptLkpOperation, Me.RptDateEdit, Me.RptTxtTemps})
        Me.GrdCtlProd.Size = New System.Drawing.Size(749, 336)
        Me.GrdCtlProd.TabIndex = 2
        Me.GrdCtlProd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvProd})
        '
        'GrvProd
        '
        Me.GrvProd.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colpro_code, Me.colEmpCode, Me.GrdNom, Me.GrdOf, Me.GrdOfLibelle, Me.GridColumn5, Me.GridColumn6, Me.GridColumn8, Me.GridColumn7, Me.colpro_annee, Me.colpro_semaine, Me.colpro_date, Me.colpro_datedeb, Me.colpro_datefin, Me.colpro_temps, Me.colpro_type, Me.colpro_commentaire, Me.colpsc_code, Me.colpro_userCreation, Me.colpro_dateCreation, Me.colpro_dateModification, Me.colpro_userModification, Me.colpro_tauxHoraire, Me.colpro_montant})
        Me.GrvProd.GridControl = Me.GrdCtlProd
        Me.GrvProd.Name = "GrvProd"
        '
        'colpro_code
        '
        Me.colpro_code.FieldName = "pro_code"
        Me.colpro_code.Name = "colpro_code"
        '
        'colEmpCode
        '
        Me.colEmpCode.ColumnEdit = Me.RptLkpEmploye
        Me.colEmpCode.FieldName = "emp_code!Key"
        Me.colEmpCode.Name = "colEmpCode"
        Me.colEmpCode.Visible = True
        Me.colEmpCode.VisibleIndex = 0
        Me.colEmpCode.Width = 57
        '
        'RptLkpEmploye
        '
        Me.RptLkpEmploye.AllowMouseWheel = False
        Me.RptLkpEmploye.AutoHeight = False
        Me.RptLkpEmploye.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpEmploye.DataSource = Me.XpVwEmploye
        Me.RptLkpEmploye.DisplayMember = "emp_code"
        Me.RptLkpEmploye.Name = "RptLkpEmploye"
        Me.RptLkpEmploye.ValueMember = "emp_code"
        '
        'XpVwEmploye
        '
        Me.XpVwEmploye.ObjectType = GetType(ZenvaLin.ORDER.EMPLOYE)
        Me.XpVwEmploye.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("emp_code", DevExpress.Xpo.SortDirection.None, "[emp_code]", False, True), New DevExpress.Xpo.ViewProperty("LibelleEmploye", DevExpress.Xpo.SortDirection.Ascending, "[emp_prenom] + ' ' + [emp_nom]", False, True)})
        Me.XpVwEmploye.Session = Me.UnitOfWork1
        '
        'GrdNom
        '
        Me.GrdNom.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdNom.AppearanceCell.Options.UseBackColor = True
        Me.GrdNom.FieldName = "emp_code.NomComplet"
        Me.GrdNom.Name = "GrdNom"
        Me.GrdNom.Tag = "Nom"
        Me.GrdNom.Visible = True
        Me.GrdNom.VisibleIndex = 1
        Me.GrdNom.Width = 109
        '
        'GrdOf
        '
        Me.GrdOf.ColumnEdit = Me.RptLkpOF
        Me.GrdOf.FieldName = "of_code!Key"
        Me.GrdOf.Name = "GrdOf"
        Me.GrdOf.Tag = "OF"
        Me.GrdOf.Visible = True
        Me.GrdOf.VisibleIndex = 2
        Me.GrdOf.Width = 60
        '
        'RptLkpOF
        '
        Me.RptLkpOF.AutoHeight = False
        Me.RptLkpOF.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpOF.DataSource = Me.XpvOF
        Me.RptLkpOF.DisplayMember = "of_code"
        Me.RptLkpOF.Name = "RptLkpOF"
        Me.RptLkpOF.ValueMember = "of_code"
        '
        'XpvOF
        '
        Me.XpvOF.ObjectType = GetType(ZenvaLin.ORDER.OFAB)
        Me.XpvOF.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("of_code", DevExpress.Xpo.SortDirection.Ascending, "[of_code]", False, True), New DevExpress.Xpo.ViewProperty("of_libelle", DevExpress.Xpo.SortDirection.None, "[of_libelle]", False, True)})
        Me.XpvOF.Session = Me.UnitOfWork1
        '
        'GrdOfLibelle
        '
        Me.GrdOfLibelle.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdOfLibelle.AppearanceCell.Options.UseBackColor = True
        Me.GrdOfLibelle.FieldName = "of_code.of_libelle"
        Me.GrdOfLibelle.Name = "GrdOfLibelle"
        Me.GrdOfLibelle.Tag = "Libellé"
        Me.GrdOfLibelle.Width = 79
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "cli_code!"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "cli_code!Key"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn8
        '
        Me.GridColumn8.ColumnEdit = Me.RptLkpOperation
        Me.GridColumn8.FieldName = "ope_code!Key"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Tag = "Operation"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        Me.GridColumn8.Width = 52
        '
        'RptLkpOperation
        '
        Me.RptLkpOperation.AutoHeight = False
        Me.RptLkpOperation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpOperation.DataSource = Me.XpvwOperation
        Me.RptLkpOperation.DisplayMember = "ope_code"
        Me.RptLkpOperation.Name = "RptLkpOperation"
        Me.RptLkpOperation.ValueMember = "ope_code"
        '
        'XpvwOperation
        '
        Me.XpvwOperation.ObjectType = GetType(ZenvaLin.ORDER.OPERATION)
        Me.XpvwOperation.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("ope_code", DevExpress.Xpo.SortDirection.Ascending, "[ope_code]", False, True), New DevExpress.Xpo.ViewProperty("ope_libelle", DevExpress.Xpo.SortDirection.None, "[ope_libelle]", False, True)})
        Me.XpvwOperation.Session = Me.UnitOfWork1
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.FieldName = "ope_code.ope_libelle"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Tag = "Lib. Opération"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 65
        '
        'colpro_annee
        '
        Me.colpro_annee.FieldName = "pro_annee"
        Me.colpro_annee.Name = "colpro_annee"
        '
        'colpro_semaine
        '
        Me.colpro_semaine.FieldName = "pro_semaine"
        Me.colpro_semaine.Name = "colpro_semaine"
        '
        'colpro_date
        '
        Me.colpro_date.FieldName = "pro_date"
        Me.colpro_date.Name = "colpro_date"
        Me.colpro_date.Width = 62
        '
        'colpro_datedeb
        '
        Me.colpro_datedeb.ColumnEdit = Me.RptDateEdit
        Me.colpro_datedeb.DisplayFormat.FormatString = "dd/MM/yyyy hh:mm:ss"
        Me.colpro_datedeb.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colpro_datedeb.FieldName = "pro_datedeb"
        Me.colpro_datedeb.Name = "colpro_datedeb"
        Me.colpro_datedeb.Visible = True
        Me.colpro_datedeb.VisibleIndex = 5
        Me.colpro_datedeb.Width = 107
        '
        'RptDateEdit
        '
        Me.RptDateEdit.AllowMouseWheel = False
        Me.RptDateEdit.AutoHeight = False
        Me.RptDateEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateEdit.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateEdit.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.RptDateEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RptDateEdit.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.RptDateEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RptDateEdit.Mask.EditMask = "dd/MM/yyyy HH:mm:ss"
        Me.RptDateEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RptDateEdit.Mask.UseMaskAsDisplayFormat = True
        Me.RptDateEdit.Name = "RptDateEdit"
        '
        'colpro_datefin
        '
        Me.colpro_datefin.ColumnEdit = Me.RptDateEdit
        Me.colpro_datefin.DisplayFormat.FormatString = "dd/MM/yyyy hh:mm:ss"
        Me.colpro_datefin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colpro_datefin.FieldName = "pro_datefin"
        Me.colpro_datefin.Name = "colpro_datefin"
        Me.colpro_datefin.Visible = True
        Me.colpro_datefin.VisibleIndex = 6
        Me.colpro_datefin.Width = 112
        '
        'colpro_temps
        '
        Me.colpro_temps.FieldName = "pro_temps"
        Me.colpro_temps.Name = "colpro_temps"
        Me.colpro_temps.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "pro_temps", "{0:n2}")})
        Me.colpro_temps.Visible = True
        Me.colpro_temps.VisibleIndex = 7
        Me.colpro_temps.Width = 90
        '
        'colpro_type
        '
        Me.colpro_type.FieldName = "pro_type"
        Me.colpro_type.Name = "colpro_type"
        '
        'colpro_commentaire
        '
        Me.colpro_commentaire.FieldName = "pro_commentaire"
        Me.colpro_commentaire.Name = "colpro_commentaire"
        '
        'colpsc_code
        '
        Me.colpsc_code.FieldName = "psc_code"
        Me.colpsc_code.Name = "colpsc_code"
        '
        'colpro_userCreation
        '
        Me.colpro_userCreation.FieldName = "pro_userCreation"
        Me.colpro_userCreation.Name = "colpro_userCreation"
        '
        'colpro_dateCreation
        '
        Me.colpro_dateCreation.FieldName = "pro_dateCreation"
        Me.colpro_dateCreation.Name = "colpro_dateCreation"
        '
        'colpro_dateModification
        '
        Me.colpro_dateModification.FieldName = "pro_dateModification"
        Me.colpro_dateModification.Name = "colpro_dateModification"
        '
        'colpro_userModification
        '
        Me.colpro_userModification.FieldName = "pro_userModification"
        Me.colpro_userModification.Name = "colpro_userModification"
        '
        'colpro_tauxHoraire
        '
        Me.colpro_tauxHoraire.FieldName = "pro_tauxHoraire"
        Me.colpro_tauxHoraire.Name = "colpro_tauxHoraire"
        '
        'colpro_montant
        '
        Me.colpro_montant.FieldName = "pro_montant"
        Me.colpro_montant.Name = "colpro_montant"
        '
        'RptTxtTemps
        '
        Me.RptTxtTemps.AllowMouseWheel = False
        Me.RptTxtTemps.AutoHeight = False
        Me.RptTxtTemps.DisplayFormat.FormatString = "n2"
        Me.RptTxtTemps.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RptTxtTemps.EditFormat.FormatString = "n2"
        Me.RptTxtTemps.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RptTxtTemps.Mask.EditMask = "n2"
        Me.RptTxtTemps.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptTxtTemps.Mask.UseMaskAsDisplayFormat = True
        Me.RptTxtTemps.Name = "RptTxtTemps"
        '
        'XPointageSaisie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(749, 474)
        Me.Controls.Add(Me.GrdCtlProd)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XPointageSaisie"
        Me.Text = "Saisie Pointage"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpEmploye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwEmploye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpOF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpvOF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpvwOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtTemps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollProd As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlProd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvProd As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colpro_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdNom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdOfLibelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdOf As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_annee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_semaine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_datedeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_datefin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_temps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpsc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_userCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_dateModification As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_userModification As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_tauxHoraire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_montant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplActualiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XpVwEmploye As DevExpress.Xpo.XPView
    Friend WithEvents XpvwOperation As DevExpress.Xpo.XPView
    Friend WithEvents XpvOF As DevExpress.Xpo.XPView
    Friend WithEvents colEmpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkpEmploye As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkpOF As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkpOperation As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptDateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RptTxtTemps As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
