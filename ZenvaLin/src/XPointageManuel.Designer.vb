Partial Class XPointageManuel
    Inherits DevExpress.XtraEditors.XtraForm

    '''<summary>
    '''Méthode requise pour la prise en charge du concepteur - ne modifiez pas
    '''le contenu de cette méthode avec l'éditeur de code.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XPointageManuel))
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.GridProd = New DevExpress.XtraGrid.GridControl()
        Me.XpCollProduction = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvProd = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colpro_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_annee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_semaine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpro_datedeb = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.SplDepointage = New DevExpress.XtraEditors.SimpleButton()
        Me.SplQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.Lblinfopied = New DevExpress.XtraEditors.LabelControl()
        Me.MemoInformations = New DevExpress.XtraEditors.MemoEdit()
        Me.TxtCodeOperation = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCodeEmploye = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLibOperation = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLibArticle = New DevExpress.XtraEditors.TextEdit()
        Me.TxtNomEmploye = New DevExpress.XtraEditors.TextEdit()
        Me.GrdCtl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollOperation = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdVw1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colope_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colope_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Txtinitiales = New DevExpress.XtraEditors.TextEdit()
        Me.TxtOrdreFabrication = New DevExpress.XtraEditors.TextEdit()
        Me.SplAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.SplPointage = New DevExpress.XtraEditors.SimpleButton()
        Me.Poi_codeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.s_Poi_codeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.s_Poi_employeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.s_Poi_operationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.s_Poi_datedebTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.s_Poi_datefinTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.s_Poi_tempsTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WhereTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EOFCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.QuerySourceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MappingNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SchemaGlobalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SchemaTableViewTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SchemaStoredProcedureTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotRecommendedConnectionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SortTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RowCountSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.QueryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemFors_Poi_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFors_Poi_employe = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFors_Poi_operation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFors_Poi_datedeb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFors_Poi_datefin = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFors_Poi_temps = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForWhere = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForAggregate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEOF = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForQuerySource = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForMappingName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForSchemaGlobal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForSchemaTableView = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForSchemaStoredProcedure = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForNotRecommendedConnection = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForConnectionString = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForConnectionStringConfig = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForFilter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForSort = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForRowCount = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForQuery = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForPoi_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Itemfor_poiOF = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlCodeEmploye = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlCodeOperation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlInformations = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroupHisto = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGrillePoste = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.GridProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollProduction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvProd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoInformations.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodeOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodeEmploye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLibOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLibArticle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNomEmploye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdVw1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtinitiales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOrdreFabrication.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Poi_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_Poi_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_Poi_employeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_Poi_operationTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_Poi_datedebTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_Poi_datefinTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s_Poi_tempsTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WhereTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EOFCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuerySourceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MappingNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaGlobalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaTableViewTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaStoredProcedureTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotRecommendedConnectionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RowCountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QueryTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFors_Poi_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFors_Poi_employe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFors_Poi_operation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFors_Poi_datedeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFors_Poi_datefin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFors_Poi_temps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForWhere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForAggregate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEOF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForQuerySource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForMappingName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForSchemaGlobal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForSchemaTableView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForSchemaStoredProcedure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForNotRecommendedConnection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForConnectionString, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForConnectionStringConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForSort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForRowCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForPoi_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Itemfor_poiOF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlCodeEmploye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlCodeOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlInformations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGrillePoste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.GridProd)
        Me.DataLayoutControl1.Controls.Add(Me.SplDepointage)
        Me.DataLayoutControl1.Controls.Add(Me.SplQuitter)
        Me.DataLayoutControl1.Controls.Add(Me.Lblinfopied)
        Me.DataLayoutControl1.Controls.Add(Me.MemoInformations)
        Me.DataLayoutControl1.Controls.Add(Me.TxtCodeOperation)
        Me.DataLayoutControl1.Controls.Add(Me.TxtCodeEmploye)
        Me.DataLayoutControl1.Controls.Add(Me.TxtLibOperation)
        Me.DataLayoutControl1.Controls.Add(Me.TxtLibArticle)
        Me.DataLayoutControl1.Controls.Add(Me.TxtNomEmploye)
        Me.DataLayoutControl1.Controls.Add(Me.GrdCtl1)
        Me.DataLayoutControl1.Controls.Add(Me.Txtinitiales)
        Me.DataLayoutControl1.Controls.Add(Me.TxtOrdreFabrication)
        Me.DataLayoutControl1.Controls.Add(Me.SplAnnuler)
        Me.DataLayoutControl1.Controls.Add(Me.SplPointage)
        Me.DataLayoutControl1.Controls.Add(Me.Poi_codeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.s_Poi_codeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.s_Poi_employeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.s_Poi_operationTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.s_Poi_datedebTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.s_Poi_datefinTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.s_Poi_tempsTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.WhereTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EOFCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.QuerySourceTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.MappingNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.SchemaGlobalTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.SchemaTableViewTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.SchemaStoredProcedureTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.NotRecommendedConnectionTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.FilterTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.SortTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.RowCountSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.QueryTextEdit)
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFors_Poi_code, Me.ItemFors_Poi_employe, Me.ItemFors_Poi_operation, Me.ItemFors_Poi_datedeb, Me.ItemFors_Poi_datefin, Me.ItemFors_Poi_temps, Me.ItemForWhere, Me.ItemForAggregate, Me.ItemForEOF, Me.ItemForQuerySource, Me.ItemForMappingName, Me.ItemForSchemaGlobal, Me.ItemForSchemaTableView, Me.ItemForSchemaStoredProcedure, Me.ItemForNotRecommendedConnection, Me.ItemForConnectionString, Me.ItemForConnectionStringConfig, Me.ItemForFilter, Me.ItemForSort, Me.ItemForRowCount, Me.ItemForQuery, Me.ItemForPoi_code, Me.LayoutControlGroup4, Me.LayoutControlItem9, Me.LayoutControlItem5})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(410, 295, 403, 350)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(803, 546)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'GridProd
        '
        Me.GridProd.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridProd.DataSource = Me.XpCollProduction
        Me.GridProd.Location = New System.Drawing.Point(298, 376)
        Me.GridProd.MainView = Me.GrvProd
        Me.GridProd.Name = "GridProd"
        Me.GridProd.Size = New System.Drawing.Size(351, 104)
        Me.GridProd.TabIndex = 49
        Me.GridProd.TabStop = False
        Me.GridProd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvProd})
        '
        'XpCollProduction
        '
        Me.XpCollProduction.CriteriaString = "[pro_code] = -1"
        Me.XpCollProduction.ObjectType = GetType(ZenvaLin.ORDER.PRODUCTION)
        Me.XpCollProduction.Session = Me.UnitOfWork1
        Me.XpCollProduction.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[pro_dateModification]", DevExpress.Xpo.DB.SortingDirection.Descending)})
        Me.XpCollProduction.TopReturnedObjects = 10
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvProd
        '
        Me.GrvProd.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colpro_code, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.colpro_annee, Me.colpro_semaine, Me.colpro_date, Me.colpro_datedeb, Me.colpro_datefin, Me.colpro_temps, Me.colpro_type, Me.colpro_commentaire, Me.colpsc_code, Me.colpro_userCreation, Me.colpro_dateCreation, Me.colpro_dateModification, Me.colpro_userModification, Me.colpro_tauxHoraire, Me.colpro_montant})
        Me.GrvProd.GridControl = Me.GridProd
        Me.GrvProd.Name = "GrvProd"
        '
        'colpro_code
        '
        Me.colpro_code.FieldName = "pro_code"
        Me.colpro_code.Name = "colpro_code"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "emp_code!"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "emp_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 52
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "of_code!"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "of_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 53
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
        'GridColumn7
        '
        Me.GridColumn7.FieldName = "ope_code!"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.FieldName = "ope_code!Key"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        Me.GridColumn8.Width = 50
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
        '
        'colpro_datedeb
        '
        Me.colpro_datedeb.DisplayFormat.FormatString = "g"
        Me.colpro_datedeb.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colpro_datedeb.FieldName = "pro_datedeb"
        Me.colpro_datedeb.Name = "colpro_datedeb"
        Me.colpro_datedeb.OptionsColumn.FixedWidth = True
        Me.colpro_datedeb.Visible = True
        Me.colpro_datedeb.VisibleIndex = 3
        Me.colpro_datedeb.Width = 100
        '
        'colpro_datefin
        '
        Me.colpro_datefin.DisplayFormat.FormatString = "g"
        Me.colpro_datefin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colpro_datefin.FieldName = "pro_datefin"
        Me.colpro_datefin.Name = "colpro_datefin"
        Me.colpro_datefin.OptionsColumn.FixedWidth = True
        Me.colpro_datefin.Visible = True
        Me.colpro_datefin.VisibleIndex = 4
        Me.colpro_datefin.Width = 100
        '
        'colpro_temps
        '
        Me.colpro_temps.FieldName = "pro_temps"
        Me.colpro_temps.Name = "colpro_temps"
        Me.colpro_temps.Visible = True
        Me.colpro_temps.VisibleIndex = 5
        Me.colpro_temps.Width = 20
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
        'SplDepointage
        '
        Me.SplDepointage.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplDepointage.Appearance.Options.UseFont = True
        Me.SplDepointage.Enabled = False
        Me.SplDepointage.Image = CType(resources.GetObject("SplDepointage.Image"), System.Drawing.Image)
        Me.SplDepointage.Location = New System.Drawing.Point(197, 300)
        Me.SplDepointage.Name = "SplDepointage"
        Me.SplDepointage.Size = New System.Drawing.Size(164, 38)
        Me.SplDepointage.StyleController = Me.DataLayoutControl1
        Me.SplDepointage.TabIndex = 48
        Me.SplDepointage.Text = "Dépointage"
        '
        'SplQuitter
        '
        Me.SplQuitter.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplQuitter.Appearance.Options.UseFont = True
        Me.SplQuitter.Image = CType(resources.GetObject("SplQuitter.Image"), System.Drawing.Image)
        Me.SplQuitter.Location = New System.Drawing.Point(627, 496)
        Me.SplQuitter.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SplQuitter.Name = "SplQuitter"
        Me.SplQuitter.Size = New System.Drawing.Size(164, 38)
        Me.SplQuitter.StyleController = Me.DataLayoutControl1
        Me.SplQuitter.TabIndex = 7
        Me.SplQuitter.Text = "Quitter"
        '
        'Lblinfopied
        '
        Me.Lblinfopied.Location = New System.Drawing.Point(7, 406)
        Me.Lblinfopied.Name = "Lblinfopied"
        Me.Lblinfopied.Size = New System.Drawing.Size(221, 91)
        Me.Lblinfopied.StyleController = Me.DataLayoutControl1
        Me.Lblinfopied.TabIndex = 47
        Me.Lblinfopied.Text = "OF 9995: Peinture" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OF 9996: Emballage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OF 9997: Travaux passe su" &
    "r produits sans OF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OF 9998: Travaux" &
    " fait par entreprise" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OF 9999: Prototypes" &
    " et Gabarits" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Lblinfopied.Visible = False
        '
        'MemoInformations
        '
        Me.MemoInformations.Location = New System.Drawing.Point(166, 345)
        Me.MemoInformations.Name = "MemoInformations"
        Me.MemoInformations.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoInformations.Properties.Appearance.Options.UseFont = True
        Me.MemoInformations.Size = New System.Drawing.Size(116, 147)
        Me.MemoInformations.StyleController = Me.DataLayoutControl1
        Me.MemoInformations.TabIndex = 45
        Me.MemoInformations.TabStop = False
        '
        'TxtCodeOperation
        '
        Me.TxtCodeOperation.EnterMoveNextControl = True
        Me.TxtCodeOperation.Location = New System.Drawing.Point(181, 221)
        Me.TxtCodeOperation.Name = "TxtCodeOperation"
        Me.TxtCodeOperation.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodeOperation.Properties.Appearance.Options.UseFont = True
        Me.TxtCodeOperation.Size = New System.Drawing.Size(175, 24)
        Me.TxtCodeOperation.StyleController = Me.DataLayoutControl1
        Me.TxtCodeOperation.TabIndex = 44
        '
        'TxtCodeEmploye
        '
        Me.TxtCodeEmploye.EnterMoveNextControl = True
        Me.TxtCodeEmploye.Location = New System.Drawing.Point(181, 46)
        Me.TxtCodeEmploye.Name = "TxtCodeEmploye"
        Me.TxtCodeEmploye.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodeEmploye.Properties.Appearance.Options.UseFont = True
        Me.TxtCodeEmploye.Size = New System.Drawing.Size(175, 24)
        Me.TxtCodeEmploye.StyleController = Me.DataLayoutControl1
        Me.TxtCodeEmploye.TabIndex = 43
        '
        'TxtLibOperation
        '
        Me.TxtLibOperation.Location = New System.Drawing.Point(181, 256)
        Me.TxtLibOperation.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TxtLibOperation.Name = "TxtLibOperation"
        Me.TxtLibOperation.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLibOperation.Properties.Appearance.Options.UseFont = True
        Me.TxtLibOperation.Properties.ReadOnly = True
        Me.TxtLibOperation.Size = New System.Drawing.Size(465, 24)
        Me.TxtLibOperation.StyleController = Me.DataLayoutControl1
        Me.TxtLibOperation.TabIndex = 4
        Me.TxtLibOperation.TabStop = False
        '
        'TxtLibArticle
        '
        Me.TxtLibArticle.Location = New System.Drawing.Point(181, 186)
        Me.TxtLibArticle.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TxtLibArticle.Name = "TxtLibArticle"
        Me.TxtLibArticle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLibArticle.Properties.Appearance.Options.UseFont = True
        Me.TxtLibArticle.Properties.ReadOnly = True
        Me.TxtLibArticle.Size = New System.Drawing.Size(465, 24)
        Me.TxtLibArticle.StyleController = Me.DataLayoutControl1
        Me.TxtLibArticle.TabIndex = 42
        Me.TxtLibArticle.TabStop = False
        '
        'TxtNomEmploye
        '
        Me.TxtNomEmploye.Location = New System.Drawing.Point(181, 116)
        Me.TxtNomEmploye.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TxtNomEmploye.Name = "TxtNomEmploye"
        Me.TxtNomEmploye.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TxtNomEmploye.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomEmploye.Properties.Appearance.Options.UseFont = True
        Me.TxtNomEmploye.Properties.ReadOnly = True
        Me.TxtNomEmploye.Size = New System.Drawing.Size(465, 24)
        Me.TxtNomEmploye.StyleController = Me.DataLayoutControl1
        Me.TxtNomEmploye.TabIndex = 39
        Me.TxtNomEmploye.TabStop = False
        '
        'GrdCtl1
        '
        Me.GrdCtl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtl1.DataSource = Me.XpCollOperation
        Me.GrdCtl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.GrdCtl1.Location = New System.Drawing.Point(665, 12)
        Me.GrdCtl1.MainView = Me.GrdVw1
        Me.GrdCtl1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.GrdCtl1.Name = "GrdCtl1"
        Me.GrdCtl1.Size = New System.Drawing.Size(126, 480)
        Me.GrdCtl1.TabIndex = 38
        Me.GrdCtl1.TabStop = False
        Me.GrdCtl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrdVw1})
        '
        'XpCollOperation
        '
        Me.XpCollOperation.DisplayableProperties = "ope_code;ope_libelle"
        Me.XpCollOperation.ObjectType = GetType(ZenvaLin.ORDER.OPERATION)
        Me.XpCollOperation.Session = Me.UnitOfWork1
        '
        'GrdVw1
        '
        Me.GrdVw1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colope_code, Me.colope_libelle})
        Me.GrdVw1.GridControl = Me.GrdCtl1
        Me.GrdVw1.Name = "GrdVw1"
        '
        'colope_code
        '
        Me.colope_code.FieldName = "ope_code"
        Me.colope_code.Name = "colope_code"
        Me.colope_code.Visible = True
        Me.colope_code.VisibleIndex = 0
        Me.colope_code.Width = 37
        '
        'colope_libelle
        '
        Me.colope_libelle.FieldName = "ope_libelle"
        Me.colope_libelle.Name = "colope_libelle"
        Me.colope_libelle.Visible = True
        Me.colope_libelle.VisibleIndex = 1
        Me.colope_libelle.Width = 88
        '
        'Txtinitiales
        '
        Me.Txtinitiales.EnterMoveNextControl = True
        Me.Txtinitiales.Location = New System.Drawing.Point(181, 81)
        Me.Txtinitiales.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Txtinitiales.Name = "Txtinitiales"
        Me.Txtinitiales.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtinitiales.Properties.Appearance.Options.UseFont = True
        Me.Txtinitiales.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txtinitiales.Size = New System.Drawing.Size(175, 24)
        Me.Txtinitiales.StyleController = Me.DataLayoutControl1
        Me.Txtinitiales.TabIndex = 1
        '
        'TxtOrdreFabrication
        '
        Me.TxtOrdreFabrication.EnterMoveNextControl = True
        Me.TxtOrdreFabrication.Location = New System.Drawing.Point(181, 151)
        Me.TxtOrdreFabrication.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.TxtOrdreFabrication.Name = "TxtOrdreFabrication"
        Me.TxtOrdreFabrication.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdreFabrication.Properties.Appearance.Options.UseFont = True
        Me.TxtOrdreFabrication.Size = New System.Drawing.Size(175, 24)
        Me.TxtOrdreFabrication.StyleController = Me.DataLayoutControl1
        Me.TxtOrdreFabrication.TabIndex = 2
        '
        'SplAnnuler
        '
        Me.SplAnnuler.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplAnnuler.Appearance.Options.UseFont = True
        Me.SplAnnuler.Image = CType(resources.GetObject("SplAnnuler.Image"), System.Drawing.Image)
        Me.SplAnnuler.Location = New System.Drawing.Point(439, 300)
        Me.SplAnnuler.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SplAnnuler.Name = "SplAnnuler"
        Me.SplAnnuler.Size = New System.Drawing.Size(197, 41)
        Me.SplAnnuler.StyleController = Me.DataLayoutControl1
        Me.SplAnnuler.TabIndex = 6
        Me.SplAnnuler.TabStop = False
        Me.SplAnnuler.Text = "Annuler"
        '
        'SplPointage
        '
        Me.SplPointage.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplPointage.Appearance.Options.UseFont = True
        Me.SplPointage.Enabled = False
        Me.SplPointage.Image = CType(resources.GetObject("SplPointage.Image"), System.Drawing.Image)
        Me.SplPointage.Location = New System.Drawing.Point(12, 300)
        Me.SplPointage.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SplPointage.Name = "SplPointage"
        Me.SplPointage.Size = New System.Drawing.Size(181, 41)
        Me.SplPointage.StyleController = Me.DataLayoutControl1
        Me.SplPointage.TabIndex = 5
        Me.SplPointage.Text = "Pointage"
        '
        'Poi_codeTextEdit
        '
        Me.Poi_codeTextEdit.Location = New System.Drawing.Point(197, 13)
        Me.Poi_codeTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Poi_codeTextEdit.Name = "Poi_codeTextEdit"
        Me.Poi_codeTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Poi_codeTextEdit.Properties.Appearance.Options.UseFont = True
        Me.Poi_codeTextEdit.Size = New System.Drawing.Size(830, 32)
        Me.Poi_codeTextEdit.StyleController = Me.DataLayoutControl1
        Me.Poi_codeTextEdit.TabIndex = 4
        Me.Poi_codeTextEdit.Visible = False
        '
        's_Poi_codeTextEdit
        '
        Me.s_Poi_codeTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.s_Poi_codeTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.s_Poi_codeTextEdit.Name = "s_Poi_codeTextEdit"
        Me.s_Poi_codeTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.s_Poi_codeTextEdit.StyleController = Me.DataLayoutControl1
        Me.s_Poi_codeTextEdit.TabIndex = 10
        '
        's_Poi_employeTextEdit
        '
        Me.s_Poi_employeTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.s_Poi_employeTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.s_Poi_employeTextEdit.Name = "s_Poi_employeTextEdit"
        Me.s_Poi_employeTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.s_Poi_employeTextEdit.StyleController = Me.DataLayoutControl1
        Me.s_Poi_employeTextEdit.TabIndex = 11
        '
        's_Poi_operationTextEdit
        '
        Me.s_Poi_operationTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.s_Poi_operationTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.s_Poi_operationTextEdit.Name = "s_Poi_operationTextEdit"
        Me.s_Poi_operationTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.s_Poi_operationTextEdit.StyleController = Me.DataLayoutControl1
        Me.s_Poi_operationTextEdit.TabIndex = 12
        '
        's_Poi_datedebTextEdit
        '
        Me.s_Poi_datedebTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.s_Poi_datedebTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.s_Poi_datedebTextEdit.Name = "s_Poi_datedebTextEdit"
        Me.s_Poi_datedebTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.s_Poi_datedebTextEdit.StyleController = Me.DataLayoutControl1
        Me.s_Poi_datedebTextEdit.TabIndex = 13
        '
        's_Poi_datefinTextEdit
        '
        Me.s_Poi_datefinTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.s_Poi_datefinTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.s_Poi_datefinTextEdit.Name = "s_Poi_datefinTextEdit"
        Me.s_Poi_datefinTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.s_Poi_datefinTextEdit.StyleController = Me.DataLayoutControl1
        Me.s_Poi_datefinTextEdit.TabIndex = 14
        '
        's_Poi_tempsTextEdit
        '
        Me.s_Poi_tempsTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.s_Poi_tempsTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.s_Poi_tempsTextEdit.Name = "s_Poi_tempsTextEdit"
        Me.s_Poi_tempsTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.s_Poi_tempsTextEdit.StyleController = Me.DataLayoutControl1
        Me.s_Poi_tempsTextEdit.TabIndex = 15
        '
        'WhereTextEdit
        '
        Me.WhereTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.WhereTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.WhereTextEdit.Name = "WhereTextEdit"
        Me.WhereTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.WhereTextEdit.StyleController = Me.DataLayoutControl1
        Me.WhereTextEdit.TabIndex = 16
        '
        'EOFCheckEdit
        '
        Me.EOFCheckEdit.Location = New System.Drawing.Point(-22, 0)
        Me.EOFCheckEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.EOFCheckEdit.Name = "EOFCheckEdit"
        Me.EOFCheckEdit.Properties.Caption = "EOF"
        Me.EOFCheckEdit.Size = New System.Drawing.Size(22, 19)
        Me.EOFCheckEdit.StyleController = Me.DataLayoutControl1
        Me.EOFCheckEdit.TabIndex = 18
        '
        'QuerySourceTextEdit
        '
        Me.QuerySourceTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.QuerySourceTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.QuerySourceTextEdit.Name = "QuerySourceTextEdit"
        Me.QuerySourceTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.QuerySourceTextEdit.StyleController = Me.DataLayoutControl1
        Me.QuerySourceTextEdit.TabIndex = 19
        '
        'MappingNameTextEdit
        '
        Me.MappingNameTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.MappingNameTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.MappingNameTextEdit.Name = "MappingNameTextEdit"
        Me.MappingNameTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.MappingNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.MappingNameTextEdit.TabIndex = 20
        '
        'SchemaGlobalTextEdit
        '
        Me.SchemaGlobalTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.SchemaGlobalTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SchemaGlobalTextEdit.Name = "SchemaGlobalTextEdit"
        Me.SchemaGlobalTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.SchemaGlobalTextEdit.StyleController = Me.DataLayoutControl1
        Me.SchemaGlobalTextEdit.TabIndex = 21
        '
        'SchemaTableViewTextEdit
        '
        Me.SchemaTableViewTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.SchemaTableViewTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SchemaTableViewTextEdit.Name = "SchemaTableViewTextEdit"
        Me.SchemaTableViewTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.SchemaTableViewTextEdit.StyleController = Me.DataLayoutControl1
        Me.SchemaTableViewTextEdit.TabIndex = 22
        '
        'SchemaStoredProcedureTextEdit
        '
        Me.SchemaStoredProcedureTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.SchemaStoredProcedureTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SchemaStoredProcedureTextEdit.Name = "SchemaStoredProcedureTextEdit"
        Me.SchemaStoredProcedureTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.SchemaStoredProcedureTextEdit.StyleController = Me.DataLayoutControl1
        Me.SchemaStoredProcedureTextEdit.TabIndex = 23
        '
        'NotRecommendedConnectionTextEdit
        '
        Me.NotRecommendedConnectionTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.NotRecommendedConnectionTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.NotRecommendedConnectionTextEdit.Name = "NotRecommendedConnectionTextEdit"
        Me.NotRecommendedConnectionTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.NotRecommendedConnectionTextEdit.StyleController = Me.DataLayoutControl1
        Me.NotRecommendedConnectionTextEdit.TabIndex = 24
        '
        'FilterTextEdit
        '
        Me.FilterTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.FilterTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.FilterTextEdit.Name = "FilterTextEdit"
        Me.FilterTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.FilterTextEdit.StyleController = Me.DataLayoutControl1
        Me.FilterTextEdit.TabIndex = 27
        '
        'SortTextEdit
        '
        Me.SortTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.SortTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.SortTextEdit.Name = "SortTextEdit"
        Me.SortTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.SortTextEdit.StyleController = Me.DataLayoutControl1
        Me.SortTextEdit.TabIndex = 28
        '
        'RowCountSpinEdit
        '
        Me.RowCountSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.RowCountSpinEdit.Location = New System.Drawing.Point(-22, 0)
        Me.RowCountSpinEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.RowCountSpinEdit.Name = "RowCountSpinEdit"
        Me.RowCountSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RowCountSpinEdit.Size = New System.Drawing.Size(22, 20)
        Me.RowCountSpinEdit.StyleController = Me.DataLayoutControl1
        Me.RowCountSpinEdit.TabIndex = 29
        '
        'QueryTextEdit
        '
        Me.QueryTextEdit.Location = New System.Drawing.Point(-22, 0)
        Me.QueryTextEdit.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.QueryTextEdit.Name = "QueryTextEdit"
        Me.QueryTextEdit.Size = New System.Drawing.Size(22, 20)
        Me.QueryTextEdit.StyleController = Me.DataLayoutControl1
        Me.QueryTextEdit.TabIndex = 30
        '
        'ItemFors_Poi_code
        '
        Me.ItemFors_Poi_code.Control = Me.s_Poi_codeTextEdit
        Me.ItemFors_Poi_code.CustomizationFormText = "s_Poi_code"
        Me.ItemFors_Poi_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemFors_Poi_code.Name = "ItemFors_Poi_code"
        Me.ItemFors_Poi_code.Size = New System.Drawing.Size(0, 0)
        Me.ItemFors_Poi_code.Text = "s_Poi_code"
        Me.ItemFors_Poi_code.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemFors_Poi_code.TextToControlDistance = 5
        '
        'ItemFors_Poi_employe
        '
        Me.ItemFors_Poi_employe.Control = Me.s_Poi_employeTextEdit
        Me.ItemFors_Poi_employe.CustomizationFormText = "s_Poi_employe"
        Me.ItemFors_Poi_employe.Location = New System.Drawing.Point(0, 0)
        Me.ItemFors_Poi_employe.Name = "ItemFors_Poi_employe"
        Me.ItemFors_Poi_employe.Size = New System.Drawing.Size(0, 0)
        Me.ItemFors_Poi_employe.Text = "s_Poi_employe"
        Me.ItemFors_Poi_employe.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemFors_Poi_employe.TextToControlDistance = 5
        '
        'ItemFors_Poi_operation
        '
        Me.ItemFors_Poi_operation.Control = Me.s_Poi_operationTextEdit
        Me.ItemFors_Poi_operation.CustomizationFormText = "s_Poi_operation"
        Me.ItemFors_Poi_operation.Location = New System.Drawing.Point(0, 0)
        Me.ItemFors_Poi_operation.Name = "ItemFors_Poi_operation"
        Me.ItemFors_Poi_operation.Size = New System.Drawing.Size(0, 0)
        Me.ItemFors_Poi_operation.Text = "s_Poi_operation"
        Me.ItemFors_Poi_operation.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemFors_Poi_operation.TextToControlDistance = 5
        '
        'ItemFors_Poi_datedeb
        '
        Me.ItemFors_Poi_datedeb.Control = Me.s_Poi_datedebTextEdit
        Me.ItemFors_Poi_datedeb.CustomizationFormText = "s_Poi_datedeb"
        Me.ItemFors_Poi_datedeb.Location = New System.Drawing.Point(0, 0)
        Me.ItemFors_Poi_datedeb.Name = "ItemFors_Poi_datedeb"
        Me.ItemFors_Poi_datedeb.Size = New System.Drawing.Size(0, 0)
        Me.ItemFors_Poi_datedeb.Text = "s_Poi_datedeb"
        Me.ItemFors_Poi_datedeb.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemFors_Poi_datedeb.TextToControlDistance = 5
        '
        'ItemFors_Poi_datefin
        '
        Me.ItemFors_Poi_datefin.Control = Me.s_Poi_datefinTextEdit
        Me.ItemFors_Poi_datefin.CustomizationFormText = "s_Poi_datefin"
        Me.ItemFors_Poi_datefin.Location = New System.Drawing.Point(0, 0)
        Me.ItemFors_Poi_datefin.Name = "ItemFors_Poi_datefin"
        Me.ItemFors_Poi_datefin.Size = New System.Drawing.Size(0, 0)
        Me.ItemFors_Poi_datefin.Text = "s_Poi_datefin"
        Me.ItemFors_Poi_datefin.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemFors_Poi_datefin.TextToControlDistance = 5
        '
        'ItemFors_Poi_temps
        '
        Me.ItemFors_Poi_temps.Control = Me.s_Poi_tempsTextEdit
        Me.ItemFors_Poi_temps.CustomizationFormText = "s_Poi_temps"
        Me.ItemFors_Poi_temps.Location = New System.Drawing.Point(0, 0)
        Me.ItemFors_Poi_temps.Name = "ItemFors_Poi_temps"
        Me.ItemFors_Poi_temps.Size = New System.Drawing.Size(0, 0)
        Me.ItemFors_Poi_temps.Text = "s_Poi_temps"
        Me.ItemFors_Poi_temps.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemFors_Poi_temps.TextToControlDistance = 5
        '
        'ItemForWhere
        '
        Me.ItemForWhere.Control = Me.WhereTextEdit
        Me.ItemForWhere.CustomizationFormText = "Where"
        Me.ItemForWhere.Location = New System.Drawing.Point(0, 0)
        Me.ItemForWhere.Name = "ItemForWhere"
        Me.ItemForWhere.Size = New System.Drawing.Size(0, 0)
        Me.ItemForWhere.Text = "Where"
        Me.ItemForWhere.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForWhere.TextToControlDistance = 5
        '
        'ItemForAggregate
        '
        Me.ItemForAggregate.CustomizationFormText = "Aggregate"
        Me.ItemForAggregate.Location = New System.Drawing.Point(0, 0)
        Me.ItemForAggregate.Name = "ItemForAggregate"
        Me.ItemForAggregate.Size = New System.Drawing.Size(0, 0)
        Me.ItemForAggregate.Text = "Aggregate"
        Me.ItemForAggregate.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForAggregate.TextToControlDistance = 5
        '
        'ItemForEOF
        '
        Me.ItemForEOF.Control = Me.EOFCheckEdit
        Me.ItemForEOF.CustomizationFormText = "EOF"
        Me.ItemForEOF.Location = New System.Drawing.Point(0, 0)
        Me.ItemForEOF.Name = "ItemForEOF"
        Me.ItemForEOF.Size = New System.Drawing.Size(0, 0)
        Me.ItemForEOF.Text = "EOF"
        Me.ItemForEOF.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForEOF.TextToControlDistance = 0
        Me.ItemForEOF.TextVisible = False
        '
        'ItemForQuerySource
        '
        Me.ItemForQuerySource.Control = Me.QuerySourceTextEdit
        Me.ItemForQuerySource.CustomizationFormText = "QuerySource"
        Me.ItemForQuerySource.Location = New System.Drawing.Point(0, 0)
        Me.ItemForQuerySource.Name = "ItemForQuerySource"
        Me.ItemForQuerySource.Size = New System.Drawing.Size(0, 0)
        Me.ItemForQuerySource.Text = "QuerySource"
        Me.ItemForQuerySource.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForQuerySource.TextToControlDistance = 5
        '
        'ItemForMappingName
        '
        Me.ItemForMappingName.Control = Me.MappingNameTextEdit
        Me.ItemForMappingName.CustomizationFormText = "MappingName"
        Me.ItemForMappingName.Location = New System.Drawing.Point(0, 0)
        Me.ItemForMappingName.Name = "ItemForMappingName"
        Me.ItemForMappingName.Size = New System.Drawing.Size(0, 0)
        Me.ItemForMappingName.Text = "MappingName"
        Me.ItemForMappingName.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForMappingName.TextToControlDistance = 5
        '
        'ItemForSchemaGlobal
        '
        Me.ItemForSchemaGlobal.Control = Me.SchemaGlobalTextEdit
        Me.ItemForSchemaGlobal.CustomizationFormText = "SchemaGlobal"
        Me.ItemForSchemaGlobal.Location = New System.Drawing.Point(0, 0)
        Me.ItemForSchemaGlobal.Name = "ItemForSchemaGlobal"
        Me.ItemForSchemaGlobal.Size = New System.Drawing.Size(0, 0)
        Me.ItemForSchemaGlobal.Text = "SchemaGlobal"
        Me.ItemForSchemaGlobal.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForSchemaGlobal.TextToControlDistance = 5
        '
        'ItemForSchemaTableView
        '
        Me.ItemForSchemaTableView.Control = Me.SchemaTableViewTextEdit
        Me.ItemForSchemaTableView.CustomizationFormText = "SchemaTableView"
        Me.ItemForSchemaTableView.Location = New System.Drawing.Point(0, 0)
        Me.ItemForSchemaTableView.Name = "ItemForSchemaTableView"
        Me.ItemForSchemaTableView.Size = New System.Drawing.Size(0, 0)
        Me.ItemForSchemaTableView.Text = "SchemaTableView"
        Me.ItemForSchemaTableView.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForSchemaTableView.TextToControlDistance = 5
        '
        'ItemForSchemaStoredProcedure
        '
        Me.ItemForSchemaStoredProcedure.Control = Me.SchemaStoredProcedureTextEdit
        Me.ItemForSchemaStoredProcedure.CustomizationFormText = "SchemaStoredProcedure"
        Me.ItemForSchemaStoredProcedure.Location = New System.Drawing.Point(0, 0)
        Me.ItemForSchemaStoredProcedure.Name = "ItemForSchemaStoredProcedure"
        Me.ItemForSchemaStoredProcedure.Size = New System.Drawing.Size(0, 0)
        Me.ItemForSchemaStoredProcedure.Text = "SchemaStoredProcedure"
        Me.ItemForSchemaStoredProcedure.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForSchemaStoredProcedure.TextToControlDistance = 5
        '
        'ItemForNotRecommendedConnection
        '
        Me.ItemForNotRecommendedConnection.Control = Me.NotRecommendedConnectionTextEdit
        Me.ItemForNotRecommendedConnection.CustomizationFormText = "NotRecommendedConnection"
        Me.ItemForNotRecommendedConnection.Location = New System.Drawing.Point(0, 0)
        Me.ItemForNotRecommendedConnection.Name = "ItemForNotRecommendedConnection"
        Me.ItemForNotRecommendedConnection.Size = New System.Drawing.Size(0, 0)
        Me.ItemForNotRecommendedConnection.Text = "NotRecommendedConnection"
        Me.ItemForNotRecommendedConnection.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForNotRecommendedConnection.TextToControlDistance = 5
        '
        'ItemForConnectionString
        '
        Me.ItemForConnectionString.CustomizationFormText = "ConnectionString"
        Me.ItemForConnectionString.Location = New System.Drawing.Point(0, 0)
        Me.ItemForConnectionString.Name = "ItemForConnectionString"
        Me.ItemForConnectionString.Size = New System.Drawing.Size(0, 0)
        Me.ItemForConnectionString.Text = "ConnectionString"
        Me.ItemForConnectionString.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForConnectionString.TextToControlDistance = 5
        '
        'ItemForConnectionStringConfig
        '
        Me.ItemForConnectionStringConfig.CustomizationFormText = "ConnectionStringConfig"
        Me.ItemForConnectionStringConfig.Location = New System.Drawing.Point(0, 0)
        Me.ItemForConnectionStringConfig.Name = "ItemForConnectionStringConfig"
        Me.ItemForConnectionStringConfig.Size = New System.Drawing.Size(0, 0)
        Me.ItemForConnectionStringConfig.Text = "ConnectionStringConfig"
        Me.ItemForConnectionStringConfig.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForConnectionStringConfig.TextToControlDistance = 5
        '
        'ItemForFilter
        '
        Me.ItemForFilter.Control = Me.FilterTextEdit
        Me.ItemForFilter.CustomizationFormText = "Filter"
        Me.ItemForFilter.Location = New System.Drawing.Point(0, 0)
        Me.ItemForFilter.Name = "ItemForFilter"
        Me.ItemForFilter.Size = New System.Drawing.Size(0, 0)
        Me.ItemForFilter.Text = "Filter"
        Me.ItemForFilter.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForFilter.TextToControlDistance = 5
        '
        'ItemForSort
        '
        Me.ItemForSort.Control = Me.SortTextEdit
        Me.ItemForSort.CustomizationFormText = "Sort"
        Me.ItemForSort.Location = New System.Drawing.Point(0, 0)
        Me.ItemForSort.Name = "ItemForSort"
        Me.ItemForSort.Size = New System.Drawing.Size(0, 0)
        Me.ItemForSort.Text = "Sort"
        Me.ItemForSort.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForSort.TextToControlDistance = 5
        '
        'ItemForRowCount
        '
        Me.ItemForRowCount.Control = Me.RowCountSpinEdit
        Me.ItemForRowCount.CustomizationFormText = "RowCount"
        Me.ItemForRowCount.Location = New System.Drawing.Point(0, 0)
        Me.ItemForRowCount.Name = "ItemForRowCount"
        Me.ItemForRowCount.Size = New System.Drawing.Size(0, 0)
        Me.ItemForRowCount.Text = "RowCount"
        Me.ItemForRowCount.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForRowCount.TextToControlDistance = 5
        '
        'ItemForQuery
        '
        Me.ItemForQuery.Control = Me.QueryTextEdit
        Me.ItemForQuery.CustomizationFormText = "Query"
        Me.ItemForQuery.Location = New System.Drawing.Point(0, 0)
        Me.ItemForQuery.Name = "ItemForQuery"
        Me.ItemForQuery.Size = New System.Drawing.Size(0, 0)
        Me.ItemForQuery.Text = "Query"
        Me.ItemForQuery.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForQuery.TextToControlDistance = 5
        '
        'ItemForPoi_code
        '
        Me.ItemForPoi_code.Control = Me.Poi_codeTextEdit
        Me.ItemForPoi_code.CustomizationFormText = "Code"
        Me.ItemForPoi_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemForPoi_code.Name = "ItemForPoi_code"
        Me.ItemForPoi_code.Size = New System.Drawing.Size(478, 43)
        Me.ItemForPoi_code.Text = "Code"
        Me.ItemForPoi_code.TextSize = New System.Drawing.Size(50, 20)
        Me.ItemForPoi_code.TextToControlDistance = 5
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Historique Employé"
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 370)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1282, 406)
        Me.LayoutControlGroup4.Text = "Historique Employé"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 370)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(503, 31)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.Lblinfopied
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 399)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(547, 102)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlGroup2, Me.LayoutControlInformations, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlGroupHisto})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(803, 546)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SplPointage
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(154, 42)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(185, 45)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SplAnnuler
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(427, 288)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(201, 45)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(201, 45)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(201, 45)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Pointage"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Itemfor_poiOF, Me.LayoutControlItem7, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlCodeEmploye, Me.LayoutControlItem6, Me.LayoutControlCodeOperation, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem6, Me.EmptySpaceItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(653, 288)
        Me.LayoutControlGroup2.Text = "DECOMPTE DU TEMPS"
        '
        'Itemfor_poiOF
        '
        Me.Itemfor_poiOF.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Itemfor_poiOF.AppearanceItemCaption.Options.UseFont = True
        Me.Itemfor_poiOF.Control = Me.TxtOrdreFabrication
        Me.Itemfor_poiOF.CustomizationFormText = "OF"
        Me.Itemfor_poiOF.Location = New System.Drawing.Point(0, 105)
        Me.Itemfor_poiOF.Name = "Itemfor_poiOF"
        Me.Itemfor_poiOF.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.Itemfor_poiOF.Size = New System.Drawing.Size(339, 35)
        Me.Itemfor_poiOF.Text = "OF"
        Me.Itemfor_poiOF.TextSize = New System.Drawing.Size(151, 25)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.TxtNomEmploye
        Me.LayoutControlItem7.CustomizationFormText = "Nom Employé"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(629, 35)
        Me.LayoutControlItem7.Text = "Nom Employé"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(151, 25)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.TxtLibArticle
        Me.LayoutControlItem3.CustomizationFormText = "Lib. OF"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(629, 35)
        Me.LayoutControlItem3.Text = "Lib. OF"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(151, 25)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.TxtLibOperation
        Me.LayoutControlItem8.CustomizationFormText = "Lib. Opération"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(629, 35)
        Me.LayoutControlItem8.Text = "Lib. Opération"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(151, 25)
        '
        'LayoutControlCodeEmploye
        '
        Me.LayoutControlCodeEmploye.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlCodeEmploye.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlCodeEmploye.Control = Me.TxtCodeEmploye
        Me.LayoutControlCodeEmploye.CustomizationFormText = "Code Employé"
        Me.LayoutControlCodeEmploye.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlCodeEmploye.Name = "LayoutControlCodeEmploye"
        Me.LayoutControlCodeEmploye.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlCodeEmploye.Size = New System.Drawing.Size(339, 35)
        Me.LayoutControlCodeEmploye.Text = "CodeEmploye"
        Me.LayoutControlCodeEmploye.TextSize = New System.Drawing.Size(151, 25)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.Txtinitiales
        Me.LayoutControlItem6.CustomizationFormText = "Initiales"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 35)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(339, 35)
        Me.LayoutControlItem6.Text = "Initiales"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(151, 25)
        '
        'LayoutControlCodeOperation
        '
        Me.LayoutControlCodeOperation.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlCodeOperation.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlCodeOperation.Control = Me.TxtCodeOperation
        Me.LayoutControlCodeOperation.CustomizationFormText = "Opération"
        Me.LayoutControlCodeOperation.Location = New System.Drawing.Point(0, 175)
        Me.LayoutControlCodeOperation.Name = "LayoutControlCodeOperation"
        Me.LayoutControlCodeOperation.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlCodeOperation.Size = New System.Drawing.Size(339, 35)
        Me.LayoutControlCodeOperation.Text = "Opération"
        Me.LayoutControlCodeOperation.TextSize = New System.Drawing.Size(151, 25)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(339, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(290, 35)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(339, 35)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(290, 35)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(339, 105)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(290, 35)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(339, 175)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(290, 35)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlInformations
        '
        Me.LayoutControlInformations.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlInformations.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlInformations.Control = Me.MemoInformations
        Me.LayoutControlInformations.CustomizationFormText = "Informations"
        Me.LayoutControlInformations.Location = New System.Drawing.Point(0, 333)
        Me.LayoutControlInformations.Name = "LayoutControlInformations"
        Me.LayoutControlInformations.Size = New System.Drawing.Size(274, 151)
        Me.LayoutControlInformations.Text = "Informations"
        Me.LayoutControlInformations.TextSize = New System.Drawing.Size(151, 25)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.GrdCtl1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(653, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(130, 484)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(353, 288)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(74, 45)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(628, 288)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(25, 45)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SplQuitter
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(615, 484)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(168, 42)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.SplDepointage
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(185, 288)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(168, 45)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 484)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(615, 42)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroupHisto
        '
        Me.LayoutControlGroupHisto.CustomizationFormText = "Historique"
        Me.LayoutControlGroupHisto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGrillePoste})
        Me.LayoutControlGroupHisto.Location = New System.Drawing.Point(274, 333)
        Me.LayoutControlGroupHisto.Name = "LayoutControlGroupHisto"
        Me.LayoutControlGroupHisto.Size = New System.Drawing.Size(379, 151)
        Me.LayoutControlGroupHisto.Text = "Historique"
        '
        'LayoutControlGrillePoste
        '
        Me.LayoutControlGrillePoste.Control = Me.GridProd
        Me.LayoutControlGrillePoste.CustomizationFormText = "LayoutControlGrillePoste"
        Me.LayoutControlGrillePoste.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGrillePoste.Name = "LayoutControlGrillePoste"
        Me.LayoutControlGrillePoste.Size = New System.Drawing.Size(355, 108)
        Me.LayoutControlGrillePoste.Text = "LayoutControlGrillePoste"
        Me.LayoutControlGrillePoste.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGrillePoste.TextToControlDistance = 0
        Me.LayoutControlGrillePoste.TextVisible = False
        '
        'XPointageManuel
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 546)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "XPointageManuel"
        Me.Text = "Pointage Manuel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.GridProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollProduction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvProd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoInformations.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodeOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodeEmploye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLibOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLibArticle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNomEmploye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdVw1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtinitiales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOrdreFabrication.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Poi_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_Poi_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_Poi_employeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_Poi_operationTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_Poi_datedebTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_Poi_datefinTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s_Poi_tempsTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WhereTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EOFCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuerySourceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MappingNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaGlobalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaTableViewTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaStoredProcedureTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotRecommendedConnectionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowCountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QueryTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFors_Poi_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFors_Poi_employe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFors_Poi_operation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFors_Poi_datedeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFors_Poi_datefin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFors_Poi_temps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForWhere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForAggregate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEOF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForQuerySource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForMappingName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForSchemaGlobal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForSchemaTableView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForSchemaStoredProcedure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForNotRecommendedConnection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForConnectionString, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForConnectionStringConfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForSort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForRowCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForPoi_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Itemfor_poiOF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlCodeEmploye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlCodeOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlInformations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGrillePoste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
