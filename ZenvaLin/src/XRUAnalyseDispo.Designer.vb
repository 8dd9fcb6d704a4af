<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUAnalyseDispo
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUAnalyseDispo))
        Me.colart_quantiteDispo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XpCollArticle = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlArticle = New DevExpress.XtraGrid.GridControl()
        Me.GrvDispo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colart_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_prixVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_quantiteAppro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_quantiteVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_poidsDispo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_poidsAppro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_poidsVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarDateEdit1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarDateEdit2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarBtnActualiser = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.BarDispoZero = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colart_quantiteDispo
        '
        Me.colart_quantiteDispo.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colart_quantiteDispo.AppearanceCell.Options.UseBackColor = True
        Me.colart_quantiteDispo.DisplayFormat.FormatString = "n2"
        Me.colart_quantiteDispo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_quantiteDispo.FieldName = "art_quantiteDispo"
        Me.colart_quantiteDispo.MinWidth = 23
        Me.colart_quantiteDispo.Name = "colart_quantiteDispo"
        Me.colart_quantiteDispo.Visible = True
        Me.colart_quantiteDispo.VisibleIndex = 7
        Me.colart_quantiteDispo.Width = 122
        '
        'XpCollArticle
        '
        Me.XpCollArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArticle.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'GrdCtlArticle
        '
        Me.GrdCtlArticle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlArticle.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlArticle.DataSource = Me.XpCollArticle
        Me.GrdCtlArticle.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlArticle.Location = New System.Drawing.Point(0, 126)
        Me.GrdCtlArticle.MainView = Me.GrvDispo
        Me.GrdCtlArticle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlArticle.Name = "GrdCtlArticle"
        Me.GrdCtlArticle.Size = New System.Drawing.Size(1148, 334)
        Me.GrdCtlArticle.TabIndex = 0
        Me.GrdCtlArticle.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvDispo})
        '
        'GrvDispo
        '
        Me.GrvDispo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colart_code, Me.colart_libelle, Me.GridColumn1, Me.GridColumn4, Me.GridColumn6, Me.colart_prixVente, Me.colart_quantiteDispo, Me.colart_quantiteAppro, Me.colart_quantiteVente, Me.colart_poidsDispo, Me.colart_poidsAppro, Me.colart_poidsVente, Me.colart_type})
        Me.GrvDispo.DetailHeight = 431
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.colart_quantiteDispo
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = "0"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.Pink
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colart_quantiteDispo
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = "0"
        Me.GrvDispo.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GrvDispo.GridControl = Me.GrdCtlArticle
        Me.GrvDispo.Name = "GrvDispo"
        Me.GrvDispo.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colart_quantiteDispo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colart_code
        '
        Me.colart_code.FieldName = "art_code"
        Me.colart_code.MinWidth = 23
        Me.colart_code.Name = "colart_code"
        Me.colart_code.Width = 87
        '
        'colart_libelle
        '
        Me.colart_libelle.FieldName = "art_libelle"
        Me.colart_libelle.MinWidth = 23
        Me.colart_libelle.Name = "colart_libelle"
        Me.colart_libelle.Visible = True
        Me.colart_libelle.VisibleIndex = 2
        Me.colart_libelle.Width = 206
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "art_unite.aru_libelle"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        Me.GridColumn1.Width = 138
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "fam_code.fam_libelle"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 152
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "sfm_code.sfm_designation"
        Me.GridColumn6.MinWidth = 23
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 152
        '
        'colart_prixVente
        '
        Me.colart_prixVente.DisplayFormat.FormatString = "n2"
        Me.colart_prixVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_prixVente.FieldName = "art_prixVente"
        Me.colart_prixVente.MinWidth = 23
        Me.colart_prixVente.Name = "colart_prixVente"
        Me.colart_prixVente.Width = 132
        '
        'colart_quantiteAppro
        '
        Me.colart_quantiteAppro.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colart_quantiteAppro.AppearanceCell.Options.UseBackColor = True
        Me.colart_quantiteAppro.DisplayFormat.FormatString = "n2"
        Me.colart_quantiteAppro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_quantiteAppro.FieldName = "art_quantiteAppro"
        Me.colart_quantiteAppro.MinWidth = 23
        Me.colart_quantiteAppro.Name = "colart_quantiteAppro"
        Me.colart_quantiteAppro.Visible = True
        Me.colart_quantiteAppro.VisibleIndex = 5
        Me.colart_quantiteAppro.Width = 115
        '
        'colart_quantiteVente
        '
        Me.colart_quantiteVente.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colart_quantiteVente.AppearanceCell.Options.UseBackColor = True
        Me.colart_quantiteVente.DisplayFormat.FormatString = "n2"
        Me.colart_quantiteVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_quantiteVente.FieldName = "art_quantiteVente"
        Me.colart_quantiteVente.MinWidth = 23
        Me.colart_quantiteVente.Name = "colart_quantiteVente"
        Me.colart_quantiteVente.Visible = True
        Me.colart_quantiteVente.VisibleIndex = 6
        Me.colart_quantiteVente.Width = 148
        '
        'colart_poidsDispo
        '
        Me.colart_poidsDispo.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colart_poidsDispo.AppearanceCell.Options.UseBackColor = True
        Me.colart_poidsDispo.DisplayFormat.FormatString = "n2"
        Me.colart_poidsDispo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_poidsDispo.FieldName = "art_poidsDispo"
        Me.colart_poidsDispo.MinWidth = 23
        Me.colart_poidsDispo.Name = "colart_poidsDispo"
        Me.colart_poidsDispo.Visible = True
        Me.colart_poidsDispo.VisibleIndex = 10
        Me.colart_poidsDispo.Width = 100
        '
        'colart_poidsAppro
        '
        Me.colart_poidsAppro.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colart_poidsAppro.AppearanceCell.Options.UseBackColor = True
        Me.colart_poidsAppro.DisplayFormat.FormatString = "n2"
        Me.colart_poidsAppro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_poidsAppro.FieldName = "art_poidsAppro"
        Me.colart_poidsAppro.MinWidth = 23
        Me.colart_poidsAppro.Name = "colart_poidsAppro"
        Me.colart_poidsAppro.Visible = True
        Me.colart_poidsAppro.VisibleIndex = 8
        Me.colart_poidsAppro.Width = 122
        '
        'colart_poidsVente
        '
        Me.colart_poidsVente.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colart_poidsVente.AppearanceCell.Options.UseBackColor = True
        Me.colart_poidsVente.DisplayFormat.FormatString = "n2"
        Me.colart_poidsVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_poidsVente.FieldName = "art_poidsVente"
        Me.colart_poidsVente.MinWidth = 23
        Me.colart_poidsVente.Name = "colart_poidsVente"
        Me.colart_poidsVente.Visible = True
        Me.colart_poidsVente.VisibleIndex = 9
        Me.colart_poidsVente.Width = 110
        '
        'colart_type
        '
        Me.colart_type.FieldName = "art_type"
        Me.colart_type.MinWidth = 23
        Me.colart_type.Name = "colart_type"
        Me.colart_type.Visible = True
        Me.colart_type.VisibleIndex = 4
        Me.colart_type.Width = 153
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarDateEdit1, Me.BarDateEdit2, Me.BarBtnActualiser, Me.BarBtnFermer, Me.BarBtnExport, Me.BarSubParam, Me.BarDispoZero})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemCheckEdit1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1148, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarDateEdit1
        '
        Me.BarDateEdit1.Caption = "Du"
        Me.BarDateEdit1.Edit = Me.RepositoryItemDateEdit1
        Me.BarDateEdit1.EditWidth = 100
        Me.BarDateEdit1.Id = 1
        Me.BarDateEdit1.Name = "BarDateEdit1"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RepositoryItemDateEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'BarDateEdit2
        '
        Me.BarDateEdit2.Caption = "Au"
        Me.BarDateEdit2.Edit = Me.RepositoryItemDateEdit2
        Me.BarDateEdit2.EditWidth = 100
        Me.BarDateEdit2.Id = 2
        Me.BarDateEdit2.Name = "BarDateEdit2"
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RepositoryItemDateEdit2.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'BarBtnActualiser
        '
        Me.BarBtnActualiser.Caption = "Actualiser"
        Me.BarBtnActualiser.Id = 3
        Me.BarBtnActualiser.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnActualiser.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnActualiser.Name = "BarBtnActualiser"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 4
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 5
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 6
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'BarDispoZero
        '
        Me.BarDispoZero.Caption = "Activer les dispo à 0"
        Me.BarDispoZero.Edit = Me.RepositoryItemCheckEdit1
        Me.BarDispoZero.Id = 7
        Me.BarDispoZero.Name = "BarDispoZero"
        Me.BarDispoZero.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarDateEdit1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarDateEdit2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarDispoZero)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnActualiser)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Critères"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Export"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarSubParam)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Paramétrages"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        '
        'XRUAnalyseDispo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1148, 462)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtlArticle)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XRUAnalyseDispo"
        Me.Text = "Analyse Disponibilité"
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvDispo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollArticle As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork

    Friend WithEvents GrdCtlArticle As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvDispo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colart_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_prixVente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_quantiteDispo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_quantiteAppro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_quantiteVente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_poidsDispo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_poidsAppro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_poidsVente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarDateEdit1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarDateEdit2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarBtnActualiser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents BarDispoZero As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
