<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUListeEditions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUListeEditions))
        Me.XpCollEdition = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdEdition = New DevExpress.XtraGrid.GridControl()
        Me.GrvEdition = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coledi_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_nomEdition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_cheminFichier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptButtonChemin = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.coledi_typeEdition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpLkUp_type = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coledi_poid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_Multi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_version = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_dateDerniereVersion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_autorizeQteZero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnDesigner = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarInfo = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarBtnMajVersion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnRecupFichier = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GrdCtlFichier = New DevExpress.XtraGrid.GridControl()
        Me.XpCollFichier = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvFichier = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfic_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfic_typeEdition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colfic_nom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfic_version = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfic_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfic_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colfic_code1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollEdition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdEdition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvEdition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptButtonChemin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpLkUp_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GrdCtlFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollEdition
        '
        Me.XpCollEdition.ObjectType = GetType(ORDER.EDITION)
        Me.XpCollEdition.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'GrdEdition
        '
        Me.GrdEdition.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdEdition.DataSource = Me.XpCollEdition
        Me.GrdEdition.Location = New System.Drawing.Point(12, 12)
        Me.GrdEdition.MainView = Me.GrvEdition
        Me.GrdEdition.Name = "GrdEdition"
        Me.GrdEdition.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpLkUp_type, Me.RptButtonChemin})
        Me.GrdEdition.Size = New System.Drawing.Size(641, 157)
        Me.GrdEdition.TabIndex = 2
        Me.GrdEdition.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvEdition})
        '
        'GrvEdition
        '
        Me.GrvEdition.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coledi_code, Me.coledi_nomEdition, Me.coledi_cheminFichier, Me.coledi_typeEdition, Me.coledi_poid, Me.coledi_Multi, Me.coledi_user, Me.coledi_version, Me.coledi_dateDerniereVersion, Me.coledi_autorizeQteZero, Me.colfic_code1})
        Me.GrvEdition.GridControl = Me.GrdEdition
        Me.GrvEdition.Name = "GrvEdition"
        '
        'coledi_code
        '
        Me.coledi_code.FieldName = "edi_code"
        Me.coledi_code.Name = "coledi_code"
        '
        'coledi_nomEdition
        '
        Me.coledi_nomEdition.FieldName = "edi_nomEdition"
        Me.coledi_nomEdition.Name = "coledi_nomEdition"
        Me.coledi_nomEdition.Visible = True
        Me.coledi_nomEdition.VisibleIndex = 3
        Me.coledi_nomEdition.Width = 337
        '
        'coledi_cheminFichier
        '
        Me.coledi_cheminFichier.ColumnEdit = Me.RptButtonChemin
        Me.coledi_cheminFichier.FieldName = "edi_cheminFichier"
        Me.coledi_cheminFichier.Name = "coledi_cheminFichier"
        Me.coledi_cheminFichier.Visible = True
        Me.coledi_cheminFichier.VisibleIndex = 4
        Me.coledi_cheminFichier.Width = 441
        '
        'RptButtonChemin
        '
        Me.RptButtonChemin.AutoHeight = False
        Me.RptButtonChemin.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptButtonChemin.Name = "RptButtonChemin"
        '
        'coledi_typeEdition
        '
        Me.coledi_typeEdition.ColumnEdit = Me.RpLkUp_type
        Me.coledi_typeEdition.FieldName = "edi_typeEdition"
        Me.coledi_typeEdition.Name = "coledi_typeEdition"
        Me.coledi_typeEdition.Visible = True
        Me.coledi_typeEdition.VisibleIndex = 0
        Me.coledi_typeEdition.Width = 267
        '
        'RpLkUp_type
        '
        Me.RpLkUp_type.AutoHeight = False
        Me.RpLkUp_type.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpLkUp_type.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dot_titre", "Type")})
        Me.RpLkUp_type.DataSource = Me.XpCollType
        Me.RpLkUp_type.DisplayMember = "dot_titre"
        Me.RpLkUp_type.Name = "RpLkUp_type"
        Me.RpLkUp_type.NullText = "-"
        Me.RpLkUp_type.ValueMember = "dot_code"
        '
        'XpCollType
        '
        Me.XpCollType.ObjectType = GetType(ORDER.DOCTYPE)
        Me.XpCollType.Session = Me.UnitOfWork1
        '
        'coledi_poid
        '
        Me.coledi_poid.FieldName = "edi_poid"
        Me.coledi_poid.Name = "coledi_poid"
        Me.coledi_poid.Width = 111
        '
        'coledi_Multi
        '
        Me.coledi_Multi.FieldName = "edi_Multi"
        Me.coledi_Multi.Name = "coledi_Multi"
        Me.coledi_Multi.Visible = True
        Me.coledi_Multi.VisibleIndex = 1
        Me.coledi_Multi.Width = 87
        '
        'coledi_user
        '
        Me.coledi_user.FieldName = "edi_user"
        Me.coledi_user.Name = "coledi_user"
        Me.coledi_user.Visible = True
        Me.coledi_user.VisibleIndex = 6
        Me.coledi_user.Width = 118
        '
        'coledi_version
        '
        Me.coledi_version.FieldName = "edi_version"
        Me.coledi_version.Name = "coledi_version"
        Me.coledi_version.Visible = True
        Me.coledi_version.VisibleIndex = 5
        Me.coledi_version.Width = 125
        '
        'coledi_dateDerniereVersion
        '
        Me.coledi_dateDerniereVersion.FieldName = "edi_dateDerniereVersion"
        Me.coledi_dateDerniereVersion.Name = "coledi_dateDerniereVersion"
        '
        'coledi_autorizeQteZero
        '
        Me.coledi_autorizeQteZero.FieldName = "edi_autorizeQteZero"
        Me.coledi_autorizeQteZero.MinWidth = 21
        Me.coledi_autorizeQteZero.Name = "coledi_autorizeQteZero"
        Me.coledi_autorizeQteZero.Visible = True
        Me.coledi_autorizeQteZero.VisibleIndex = 2
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnSupprimer, Me.BarBtnDesigner, Me.BarBtnFermer, Me.BarBtnValider, Me.BarInfo, Me.BarBtnMajVersion, Me.BarBtnRecupFichier})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(665, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 1
        Me.BarBtnSupprimer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnSupprimer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'BarBtnDesigner
        '
        Me.BarBtnDesigner.Caption = "Designer"
        Me.BarBtnDesigner.Id = 2
        Me.BarBtnDesigner.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnDesigner.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnDesigner.Name = "BarBtnDesigner"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 4
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        Me.BarBtnValider.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarInfo
        '
        Me.BarInfo.Caption = "BarHeaderItem1"
        Me.BarInfo.Id = 5
        Me.BarInfo.Name = "BarInfo"
        '
        'BarBtnMajVersion
        '
        Me.BarBtnMajVersion.Caption = "Maj version"
        Me.BarBtnMajVersion.Id = 8
        Me.BarBtnMajVersion.ImageOptions.SvgImage = My.Resources.Resources.changeview
        Me.BarBtnMajVersion.Name = "BarBtnMajVersion"
        Me.BarBtnMajVersion.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnRecupFichier
        '
        Me.BarBtnRecupFichier.Caption = "Récup. Fichier"
        Me.BarBtnRecupFichier.Id = 9
        Me.BarBtnRecupFichier.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnRecupFichier.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnRecupFichier.Name = "BarBtnRecupFichier"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnDesigner)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnMajVersion)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnRecupFichier)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarInfo)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Infos"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GrdCtlFichier)
        Me.LayoutControl1.Controls.Add(Me.GrdEdition)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(665, 330)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GrdCtlFichier
        '
        Me.GrdCtlFichier.DataSource = Me.XpCollFichier
        Me.GrdCtlFichier.Location = New System.Drawing.Point(12, 173)
        Me.GrdCtlFichier.MainView = Me.GrvFichier
        Me.GrdCtlFichier.MenuManager = Me.RibbonControl1
        Me.GrdCtlFichier.Name = "GrdCtlFichier"
        Me.GrdCtlFichier.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpType})
        Me.GrdCtlFichier.Size = New System.Drawing.Size(641, 145)
        Me.GrdCtlFichier.TabIndex = 4
        Me.GrdCtlFichier.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvFichier})
        '
        'XpCollFichier
        '
        Me.XpCollFichier.ObjectType = GetType(ORDER.FICHIER)
        Me.XpCollFichier.Session = Me.UnitOfWork1
        '
        'GrvFichier
        '
        Me.GrvFichier.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfic_code, Me.colfic_typeEdition, Me.colfic_nom, Me.colfic_version, Me.colfic_user, Me.colfic_dateModif})
        Me.GrvFichier.GridControl = Me.GrdCtlFichier
        Me.GrvFichier.Name = "GrvFichier"
        '
        'colfic_code
        '
        Me.colfic_code.FieldName = "fic_code"
        Me.colfic_code.Name = "colfic_code"
        Me.colfic_code.OptionsColumn.AllowEdit = False
        Me.colfic_code.OptionsColumn.AllowFocus = False
        Me.colfic_code.OptionsColumn.ReadOnly = True
        Me.colfic_code.OptionsColumn.TabStop = False
        Me.colfic_code.Visible = True
        Me.colfic_code.VisibleIndex = 3
        Me.colfic_code.Width = 125
        '
        'colfic_typeEdition
        '
        Me.colfic_typeEdition.ColumnEdit = Me.RptLkUpType
        Me.colfic_typeEdition.FieldName = "fic_typeEdition"
        Me.colfic_typeEdition.Name = "colfic_typeEdition"
        Me.colfic_typeEdition.OptionsColumn.AllowEdit = False
        Me.colfic_typeEdition.OptionsColumn.AllowFocus = False
        Me.colfic_typeEdition.OptionsColumn.ReadOnly = True
        Me.colfic_typeEdition.OptionsColumn.TabStop = False
        Me.colfic_typeEdition.Visible = True
        Me.colfic_typeEdition.VisibleIndex = 0
        Me.colfic_typeEdition.Width = 272
        '
        'RptLkUpType
        '
        Me.RptLkUpType.AutoHeight = False
        Me.RptLkUpType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dot_titre", "Type", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpType.DataSource = Me.XpCollType
        Me.RptLkUpType.DisplayMember = "dot_titre"
        Me.RptLkUpType.Name = "RptLkUpType"
        Me.RptLkUpType.ValueMember = "dot_code"
        '
        'colfic_nom
        '
        Me.colfic_nom.FieldName = "fic_nom"
        Me.colfic_nom.Name = "colfic_nom"
        Me.colfic_nom.OptionsColumn.AllowEdit = False
        Me.colfic_nom.OptionsColumn.AllowFocus = False
        Me.colfic_nom.OptionsColumn.ReadOnly = True
        Me.colfic_nom.OptionsColumn.TabStop = False
        Me.colfic_nom.Visible = True
        Me.colfic_nom.VisibleIndex = 1
        Me.colfic_nom.Width = 1095
        '
        'colfic_version
        '
        Me.colfic_version.FieldName = "fic_version"
        Me.colfic_version.Name = "colfic_version"
        Me.colfic_version.OptionsColumn.AllowEdit = False
        Me.colfic_version.OptionsColumn.AllowFocus = False
        Me.colfic_version.OptionsColumn.ReadOnly = True
        Me.colfic_version.OptionsColumn.TabStop = False
        Me.colfic_version.Visible = True
        Me.colfic_version.VisibleIndex = 2
        Me.colfic_version.Width = 123
        '
        'colfic_user
        '
        Me.colfic_user.FieldName = "fic_user"
        Me.colfic_user.Name = "colfic_user"
        Me.colfic_user.OptionsColumn.AllowEdit = False
        Me.colfic_user.OptionsColumn.AllowFocus = False
        Me.colfic_user.OptionsColumn.ReadOnly = True
        Me.colfic_user.OptionsColumn.TabStop = False
        '
        'colfic_dateModif
        '
        Me.colfic_dateModif.FieldName = "fic_dateModif"
        Me.colfic_dateModif.Name = "colfic_dateModif"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(665, 330)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GrdEdition
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(645, 161)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GrdCtlFichier
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 161)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(645, 149)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'colfic_code1
        '
        Me.colfic_code1.FieldName = "fic_code"
        Me.colfic_code1.Name = "colfic_code1"
        Me.colfic_code1.Visible = True
        Me.colfic_code1.VisibleIndex = 7
        '
        'XRUListeEditions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 426)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.MaximizeBox = False
        Me.Name = "XRUListeEditions"
        Me.Text = "Liste des éditions"
        CType(Me.XpCollEdition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdEdition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvEdition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptButtonChemin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpLkUp_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GrdCtlFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollEdition As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdEdition As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvEdition As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coledi_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coledi_nomEdition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coledi_typeEdition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpLkUp_type As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollType As DevExpress.Xpo.XPCollection
    Friend WithEvents coledi_poid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coledi_cheminFichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptButtonChemin As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents coledi_Multi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnDesigner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarInfo As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents coledi_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coledi_version As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GrdCtlFichier As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollFichier As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvFichier As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfic_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfic_typeEdition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colfic_nom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfic_version As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfic_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarBtnMajVersion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents coledi_dateDerniereVersion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfic_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnRecupFichier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents coledi_autorizeQteZero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfic_code1 As DevExpress.XtraGrid.Columns.GridColumn
End Class
