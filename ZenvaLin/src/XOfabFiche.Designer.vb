<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XOfabFiche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XOfabFiche))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colofl_tempsProd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.SplValider = New DevExpress.XtraEditors.SimpleButton()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.GrdLignes = New DevExpress.XtraGrid.GridControl()
        Me.XpCollLignes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvLignes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colofl_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpOperation = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpVwOperation = New DevExpress.Xpo.XPView(Me.components)
        Me.colofl_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_dateDemarrage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_temps = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_tempsBrut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_tauxHoraire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_montant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_montantProd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.of_codeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.XpCollOFfab = New DevExpress.Xpo.XPCollection(Me.components)
        Me.of_libelleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.of_clotureCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.of_dateLancementDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.of_datedelaiDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.of_commentaireTextEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LookUpClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpVwClient = New DevExpress.Xpo.XPView(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForof_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForof_dateLancement = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForof_commentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForof_datedelai = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForof_libelle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForof_cloture = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.GrdLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollOFfab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_libelleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_clotureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_dateLancementDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_dateLancementDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_datedelaiDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_datedelaiDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.of_commentaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForof_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForof_dateLancement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForof_commentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForof_datedelai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForof_libelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForof_cloture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colofl_tempsProd
        '
        Me.colofl_tempsProd.DisplayFormat.FormatString = "n2"
        Me.colofl_tempsProd.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colofl_tempsProd.FieldName = "ofl_tempsProd"
        Me.colofl_tempsProd.Name = "colofl_tempsProd"
        Me.colofl_tempsProd.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ofl_tempsProd", "{0:n2}")})
        Me.colofl_tempsProd.Visible = True
        Me.colofl_tempsProd.VisibleIndex = 5
        Me.colofl_tempsProd.Width = 96
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(963, 33)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.SplAnnuler)
        Me.PanelControl2.Controls.Add(Me.SplValider)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 591)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(963, 52)
        Me.PanelControl2.TabIndex = 1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(354, 6)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(180, 36)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "Charge pour l'opération"
        '
        'SplAnnuler
        '
        Me.SplAnnuler.Image = CType(resources.GetObject("SplAnnuler.Image"), System.Drawing.Image)
        Me.SplAnnuler.Location = New System.Drawing.Point(172, 6)
        Me.SplAnnuler.Name = "SplAnnuler"
        Me.SplAnnuler.Size = New System.Drawing.Size(140, 36)
        Me.SplAnnuler.TabIndex = 4
        Me.SplAnnuler.Text = "Annuler"
        '
        'SplValider
        '
        Me.SplValider.Image = CType(resources.GetObject("SplValider.Image"), System.Drawing.Image)
        Me.SplValider.Location = New System.Drawing.Point(12, 6)
        Me.SplValider.Name = "SplValider"
        Me.SplValider.Size = New System.Drawing.Size(140, 36)
        Me.SplValider.TabIndex = 3
        Me.SplValider.Text = "Valider"
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.GrdLignes)
        Me.DataLayoutControl1.Controls.Add(Me.of_codeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.of_libelleTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.of_clotureCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.of_dateLancementDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.of_datedelaiDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.of_commentaireTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpClient)
        Me.DataLayoutControl1.DataSource = Me.XpCollOFfab
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 33)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(963, 558)
        Me.DataLayoutControl1.TabIndex = 2
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'GrdLignes
        '
        Me.GrdLignes.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdLignes.DataSource = Me.XpCollLignes
        Me.GrdLignes.Location = New System.Drawing.Point(36, 276)
        Me.GrdLignes.MainView = Me.GrvLignes
        Me.GrdLignes.Name = "GrdLignes"
        Me.GrdLignes.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpOperation})
        Me.GrdLignes.Size = New System.Drawing.Size(877, 246)
        Me.GrdLignes.TabIndex = 10
        Me.GrdLignes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLignes})
        '
        'XpCollLignes
        '
        Me.XpCollLignes.ObjectType = GetType(ZenvaLin.ORDER.OFAB_LIGNE)
        Me.XpCollLignes.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvLignes
        '
        Me.GrvLignes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colofl_code, Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.colofl_libelle, Me.GridColumn3, Me.colofl_dateDemarrage, Me.colofl_temps, Me.colofl_tempsProd, Me.colofl_tempsBrut, Me.colofl_tauxHoraire, Me.colofl_montant, Me.colofl_montantProd, Me.colofl_ordre})
        Me.GrvLignes.CustomizationFormBounds = New System.Drawing.Rectangle(980, 350, 227, 201)
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colofl_tempsProd
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Greater
        StyleFormatCondition1.Value1 = "0"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colofl_tempsProd
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition2.Expression = "[ofl_tempsProd]>[ofl_temps]"
        Me.GrvLignes.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GrvLignes.GridControl = Me.GrdLignes
        Me.GrvLignes.Name = "GrvLignes"
        '
        'colofl_code
        '
        Me.colofl_code.FieldName = "ofl_code"
        Me.colofl_code.Name = "colofl_code"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "of_code!"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "of_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn4
        '
        Me.GridColumn4.ColumnEdit = Me.RptLkpOperation
        Me.GridColumn4.FieldName = "ope_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Tag = "Operation"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 61
        '
        'RptLkpOperation
        '
        Me.RptLkpOperation.AutoHeight = False
        Me.RptLkpOperation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpOperation.DataSource = Me.XpVwOperation
        Me.RptLkpOperation.DisplayMember = "ope_code"
        Me.RptLkpOperation.DropDownRows = 20
        Me.RptLkpOperation.Name = "RptLkpOperation"
        Me.RptLkpOperation.ValueMember = "ope_code"
        '
        'XpVwOperation
        '
        Me.XpVwOperation.ObjectType = GetType(ZenvaLin.ORDER.OPERATION)
        Me.XpVwOperation.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("ope_code", DevExpress.Xpo.SortDirection.None, "[ope_code]", False, True), New DevExpress.Xpo.ViewProperty("ope_libelle", DevExpress.Xpo.SortDirection.None, "[ope_libelle]", False, True)})
        Me.XpVwOperation.Session = Me.UnitOfWork1
        '
        'colofl_libelle
        '
        Me.colofl_libelle.FieldName = "ofl_libelle"
        Me.colofl_libelle.Name = "colofl_libelle"
        Me.colofl_libelle.Visible = True
        Me.colofl_libelle.VisibleIndex = 1
        Me.colofl_libelle.Width = 172
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "ope_code!"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'colofl_dateDemarrage
        '
        Me.colofl_dateDemarrage.FieldName = "ofl_dateDemarrage"
        Me.colofl_dateDemarrage.Name = "colofl_dateDemarrage"
        Me.colofl_dateDemarrage.Visible = True
        Me.colofl_dateDemarrage.VisibleIndex = 2
        Me.colofl_dateDemarrage.Width = 110
        '
        'colofl_temps
        '
        Me.colofl_temps.DisplayFormat.FormatString = "n2"
        Me.colofl_temps.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colofl_temps.FieldName = "ofl_temps"
        Me.colofl_temps.Name = "colofl_temps"
        Me.colofl_temps.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ofl_temps", "{0:n2}")})
        Me.colofl_temps.Visible = True
        Me.colofl_temps.VisibleIndex = 4
        Me.colofl_temps.Width = 100
        '
        'colofl_tempsBrut
        '
        Me.colofl_tempsBrut.DisplayFormat.FormatString = "n2"
        Me.colofl_tempsBrut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colofl_tempsBrut.FieldName = "ofl_tempsBrut"
        Me.colofl_tempsBrut.Name = "colofl_tempsBrut"
        Me.colofl_tempsBrut.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ofl_tempsBrut", "{0:n2}")})
        Me.colofl_tempsBrut.Visible = True
        Me.colofl_tempsBrut.VisibleIndex = 3
        Me.colofl_tempsBrut.Width = 115
        '
        'colofl_tauxHoraire
        '
        Me.colofl_tauxHoraire.FieldName = "ofl_tauxHoraire"
        Me.colofl_tauxHoraire.Name = "colofl_tauxHoraire"
        '
        'colofl_montant
        '
        Me.colofl_montant.FieldName = "ofl_montant"
        Me.colofl_montant.Name = "colofl_montant"
        '
        'colofl_montantProd
        '
        Me.colofl_montantProd.FieldName = "ofl_montantProd"
        Me.colofl_montantProd.Name = "colofl_montantProd"
        '
        'colofl_ordre
        '
        Me.colofl_ordre.FieldName = "ofl_ordre"
        Me.colofl_ordre.Name = "colofl_ordre"
        Me.colofl_ordre.Visible = True
        Me.colofl_ordre.VisibleIndex = 6
        Me.colofl_ordre.Width = 205
        '
        'of_codeTextEdit
        '
        Me.of_codeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollOFfab, "of_code", True))
        Me.of_codeTextEdit.Location = New System.Drawing.Point(120, 43)
        Me.of_codeTextEdit.Name = "of_codeTextEdit"
        Me.of_codeTextEdit.Size = New System.Drawing.Size(216, 20)
        Me.of_codeTextEdit.StyleController = Me.DataLayoutControl1
        Me.of_codeTextEdit.TabIndex = 4
        '
        'XpCollOFfab
        '
        Me.XpCollOFfab.CriteriaString = "[of_code] = '@'"
        Me.XpCollOFfab.ObjectType = GetType(ZenvaLin.ORDER.OFAB)
        Me.XpCollOFfab.Session = Me.UnitOfWork1
        '
        'of_libelleTextEdit
        '
        Me.of_libelleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollOFfab, "of_libelle", True))
        Me.of_libelleTextEdit.Location = New System.Drawing.Point(120, 67)
        Me.of_libelleTextEdit.Name = "of_libelleTextEdit"
        Me.of_libelleTextEdit.Size = New System.Drawing.Size(537, 20)
        Me.of_libelleTextEdit.StyleController = Me.DataLayoutControl1
        Me.of_libelleTextEdit.TabIndex = 5
        '
        'of_clotureCheckEdit
        '
        Me.of_clotureCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollOFfab, "of_cloture", True))
        Me.of_clotureCheckEdit.Location = New System.Drawing.Point(457, 43)
        Me.of_clotureCheckEdit.Name = "of_clotureCheckEdit"
        Me.of_clotureCheckEdit.Properties.Caption = "of_cloture"
        Me.of_clotureCheckEdit.Size = New System.Drawing.Size(200, 19)
        Me.of_clotureCheckEdit.StyleController = Me.DataLayoutControl1
        Me.of_clotureCheckEdit.TabIndex = 6
        '
        'of_dateLancementDateEdit
        '
        Me.of_dateLancementDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollOFfab, "of_dateLancement", True))
        Me.of_dateLancementDateEdit.EditValue = Nothing
        Me.of_dateLancementDateEdit.Location = New System.Drawing.Point(120, 91)
        Me.of_dateLancementDateEdit.Name = "of_dateLancementDateEdit"
        Me.of_dateLancementDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.of_dateLancementDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.of_dateLancementDateEdit.Size = New System.Drawing.Size(123, 20)
        Me.of_dateLancementDateEdit.StyleController = Me.DataLayoutControl1
        Me.of_dateLancementDateEdit.TabIndex = 7
        '
        'of_datedelaiDateEdit
        '
        Me.of_datedelaiDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollOFfab, "of_datedelai", True))
        Me.of_datedelaiDateEdit.EditValue = Nothing
        Me.of_datedelaiDateEdit.Location = New System.Drawing.Point(343, 91)
        Me.of_datedelaiDateEdit.Name = "of_datedelaiDateEdit"
        Me.of_datedelaiDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.of_datedelaiDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.of_datedelaiDateEdit.Size = New System.Drawing.Size(314, 20)
        Me.of_datedelaiDateEdit.StyleController = Me.DataLayoutControl1
        Me.of_datedelaiDateEdit.TabIndex = 8
        '
        'of_commentaireTextEdit
        '
        Me.of_commentaireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollOFfab, "of_commentaire", True))
        Me.of_commentaireTextEdit.Location = New System.Drawing.Point(120, 139)
        Me.of_commentaireTextEdit.Name = "of_commentaireTextEdit"
        Me.of_commentaireTextEdit.Size = New System.Drawing.Size(537, 99)
        Me.of_commentaireTextEdit.StyleController = Me.DataLayoutControl1
        Me.of_commentaireTextEdit.TabIndex = 9
        '
        'LookUpClient
        '
        Me.LookUpClient.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollOFfab, "cli_code!Key", True))
        Me.LookUpClient.Location = New System.Drawing.Point(120, 115)
        Me.LookUpClient.Name = "LookUpClient"
        Me.LookUpClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_code", "cli_code", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "cli_facintitule", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facville", "cli_facville", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpClient.Properties.DataSource = Me.XpVwClient
        Me.LookUpClient.Properties.DisplayMember = "cli_facintitule"
        Me.LookUpClient.Properties.ValueMember = "cli_code"
        Me.LookUpClient.Size = New System.Drawing.Size(537, 20)
        Me.LookUpClient.StyleController = Me.DataLayoutControl1
        Me.LookUpClient.TabIndex = 12
        '
        'XpVwClient
        '
        Me.XpVwClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpVwClient.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("cli_code", DevExpress.Xpo.SortDirection.None, "[cli_code]", False, True), New DevExpress.Xpo.ViewProperty("cli_facintitule", DevExpress.Xpo.SortDirection.Ascending, "[cli_facintitule]", False, True), New DevExpress.Xpo.ViewProperty("cli_facville", DevExpress.Xpo.SortDirection.None, "[cli_facville]", False, True)})
        Me.XpVwClient.Session = Me.UnitOfWork1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(963, 558)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(943, 538)
        Me.LayoutControlGroup2.Text = "autoGeneratedGroup0"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(929, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(14, 538)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Informations"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForof_code, Me.ItemForof_dateLancement, Me.ItemForof_commentaire, Me.EmptySpaceItem2, Me.ItemForof_datedelai, Me.ItemForof_libelle, Me.EmptySpaceItem3, Me.TabbedControlGroup1, Me.ItemForof_cloture, Me.LayoutControlItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(929, 538)
        Me.LayoutControlGroup3.Text = "Informations"
        '
        'ItemForof_code
        '
        Me.ItemForof_code.Control = Me.of_codeTextEdit
        Me.ItemForof_code.CustomizationFormText = "of_code"
        Me.ItemForof_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemForof_code.Name = "ItemForof_code"
        Me.ItemForof_code.Size = New System.Drawing.Size(316, 24)
        Me.ItemForof_code.Text = "of_code"
        Me.ItemForof_code.TextSize = New System.Drawing.Size(93, 13)
        '
        'ItemForof_dateLancement
        '
        Me.ItemForof_dateLancement.Control = Me.of_dateLancementDateEdit
        Me.ItemForof_dateLancement.CustomizationFormText = "of_date Lancement"
        Me.ItemForof_dateLancement.Location = New System.Drawing.Point(0, 48)
        Me.ItemForof_dateLancement.Name = "ItemForof_dateLancement"
        Me.ItemForof_dateLancement.Size = New System.Drawing.Size(223, 24)
        Me.ItemForof_dateLancement.Text = "of_date Lancement"
        Me.ItemForof_dateLancement.TextSize = New System.Drawing.Size(93, 13)
        '
        'ItemForof_commentaire
        '
        Me.ItemForof_commentaire.Control = Me.of_commentaireTextEdit
        Me.ItemForof_commentaire.CustomizationFormText = "of_commentaire"
        Me.ItemForof_commentaire.Location = New System.Drawing.Point(0, 96)
        Me.ItemForof_commentaire.Name = "ItemForof_commentaire"
        Me.ItemForof_commentaire.Size = New System.Drawing.Size(637, 103)
        Me.ItemForof_commentaire.Text = "of_commentaire"
        Me.ItemForof_commentaire.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(637, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(268, 199)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForof_datedelai
        '
        Me.ItemForof_datedelai.Control = Me.of_datedelaiDateEdit
        Me.ItemForof_datedelai.CustomizationFormText = "of_datedelai"
        Me.ItemForof_datedelai.Location = New System.Drawing.Point(223, 48)
        Me.ItemForof_datedelai.Name = "ItemForof_datedelai"
        Me.ItemForof_datedelai.Size = New System.Drawing.Size(414, 24)
        Me.ItemForof_datedelai.Text = "of_datedelai"
        Me.ItemForof_datedelai.TextSize = New System.Drawing.Size(93, 13)
        '
        'ItemForof_libelle
        '
        Me.ItemForof_libelle.Control = Me.of_libelleTextEdit
        Me.ItemForof_libelle.CustomizationFormText = "of_libelle"
        Me.ItemForof_libelle.Location = New System.Drawing.Point(0, 24)
        Me.ItemForof_libelle.Name = "ItemForof_libelle"
        Me.ItemForof_libelle.Size = New System.Drawing.Size(637, 24)
        Me.ItemForof_libelle.Text = "of_libelle"
        Me.ItemForof_libelle.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(316, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(117, 24)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 199)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(905, 296)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Lignes OF"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(881, 250)
        Me.LayoutControlGroup4.Text = "Lignes OF"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GrdLignes
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(881, 250)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'ItemForof_cloture
        '
        Me.ItemForof_cloture.Control = Me.of_clotureCheckEdit
        Me.ItemForof_cloture.CustomizationFormText = "of_cloture"
        Me.ItemForof_cloture.Location = New System.Drawing.Point(433, 0)
        Me.ItemForof_cloture.Name = "ItemForof_cloture"
        Me.ItemForof_cloture.Size = New System.Drawing.Size(204, 24)
        Me.ItemForof_cloture.Text = "of_cloture"
        Me.ItemForof_cloture.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForof_cloture.TextToControlDistance = 0
        Me.ItemForof_cloture.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LookUpClient
        Me.LayoutControlItem2.CustomizationFormText = "cli_code"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem2.Name = "ItemForcli_code!Key"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(637, 24)
        Me.LayoutControlItem2.Text = "cli_code"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(93, 13)
        '
        'XOfabFiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 643)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XOfabFiche"
        Me.Text = "XOfabFiche"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.GrdLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollOFfab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_libelleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_clotureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_dateLancementDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_dateLancementDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_datedelaiDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_datedelaiDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.of_commentaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForof_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForof_dateLancement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForof_commentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForof_datedelai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForof_libelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForof_cloture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollOFfab As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdLignes As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollLignes As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvLignes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colofl_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_temps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_tempsProd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_tauxHoraire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_montant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_montantProd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents of_codeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents of_libelleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents of_clotureCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents of_dateLancementDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents of_datedelaiDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents of_commentaireTextEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForof_code As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForof_cloture As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForof_dateLancement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForof_commentaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ItemForof_datedelai As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForof_libelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpVwClient As DevExpress.Xpo.XPView
    Friend WithEvents XpVwOperation As DevExpress.Xpo.XPView
    Friend WithEvents RptLkpOperation As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SplAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colofl_dateDemarrage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_tempsBrut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
