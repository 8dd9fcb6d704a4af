<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUArticleFamille
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUArticleFamille))
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GrdCtlFam = New DevExpress.XtraGrid.GridControl()
        Me.XpCollFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvFam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfam_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_prefixe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptPrefixe = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colfam_couleur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptColorPick = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        Me.colfam_couleurPolice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_visibleTuile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFamImage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptPictureFamille = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.colFamBtn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptBtnImage = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colfam_publicationWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptChckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colfam_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colfam_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_idWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdSsFam = New DevExpress.XtraGrid.GridControl()
        Me.XpCollSsFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvSsFam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsfm_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsfm_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_code1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsfm_prefixe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptPrefixeS = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colLabo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpLabo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollLabo = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colsfm_exclurePrestaExt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsfm_couleur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptColor = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        Me.colsfm_couleurPolice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsfm_visibleTuile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSfmBtn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptBtnSsImage = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colsfmImage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptSfmPicture = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.colsfm_publicationWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colsfm_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsfm_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtrnImport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnCateg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAttribut = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnLabo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTransporteur = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GrdCtlFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptPrefixe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptColorPick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptPictureFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdSsFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSsFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvSsFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptPrefixeS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnSsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptSfmPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 118)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrdCtlFam)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrdSsFam)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1433, 612)
        Me.SplitContainerControl1.SplitterPosition = 728
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GrdCtlFam
        '
        Me.GrdCtlFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlFam.DataSource = Me.XpCollFam
        Me.GrdCtlFam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlFam.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlFam.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlFam.MainView = Me.GrvFam
        Me.GrdCtlFam.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCtlFam.Name = "GrdCtlFam"
        Me.GrdCtlFam.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptPrefixe, Me.RptColorPick, Me.RptBtnImage, Me.RptPictureFamille, Me.RptChckEdit, Me.RptDate})
        Me.GrdCtlFam.Size = New System.Drawing.Size(728, 612)
        Me.GrdCtlFam.TabIndex = 0
        Me.GrdCtlFam.UseEmbeddedNavigator = True
        Me.GrdCtlFam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvFam})
        '
        'XpCollFam
        '
        Me.XpCollFam.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFam.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'GrvFam
        '
        Me.GrvFam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfam_code, Me.colfam_libelle, Me.colfam_prefixe, Me.colfam_couleur, Me.colfam_couleurPolice, Me.colfam_visibleTuile, Me.colFamImage, Me.colFamBtn, Me.colfam_publicationWeb, Me.colfam_user, Me.colfam_dateModif, Me.colfam_ordre, Me.colfam_idWeb})
        Me.GrvFam.DetailHeight = 431
        Me.GrvFam.GridControl = Me.GrdCtlFam
        Me.GrvFam.Name = "GrvFam"
        Me.GrvFam.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GrvFam.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfam_libelle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colfam_code
        '
        Me.colfam_code.FieldName = "fam_code"
        Me.colfam_code.MinWidth = 23
        Me.colfam_code.Name = "colfam_code"
        Me.colfam_code.Width = 87
        '
        'colfam_libelle
        '
        Me.colfam_libelle.FieldName = "fam_libelle"
        Me.colfam_libelle.MinWidth = 23
        Me.colfam_libelle.Name = "colfam_libelle"
        Me.colfam_libelle.Visible = True
        Me.colfam_libelle.VisibleIndex = 0
        Me.colfam_libelle.Width = 167
        '
        'colfam_prefixe
        '
        Me.colfam_prefixe.ColumnEdit = Me.RptPrefixe
        Me.colfam_prefixe.FieldName = "fam_prefixe"
        Me.colfam_prefixe.MinWidth = 23
        Me.colfam_prefixe.Name = "colfam_prefixe"
        Me.colfam_prefixe.Visible = True
        Me.colfam_prefixe.VisibleIndex = 1
        Me.colfam_prefixe.Width = 82
        '
        'RptPrefixe
        '
        Me.RptPrefixe.AutoHeight = False
        Me.RptPrefixe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RptPrefixe.MaxLength = 2
        Me.RptPrefixe.Name = "RptPrefixe"
        '
        'colfam_couleur
        '
        Me.colfam_couleur.ColumnEdit = Me.RptColorPick
        Me.colfam_couleur.FieldName = "fam_couleur"
        Me.colfam_couleur.MinWidth = 23
        Me.colfam_couleur.Name = "colfam_couleur"
        Me.colfam_couleur.Width = 77
        '
        'RptColorPick
        '
        Me.RptColorPick.AutoHeight = False
        Me.RptColorPick.AutomaticColor = System.Drawing.Color.Black
        Me.RptColorPick.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptColorPick.Name = "RptColorPick"
        Me.RptColorPick.StoreColorAsInteger = True
        '
        'colfam_couleurPolice
        '
        Me.colfam_couleurPolice.ColumnEdit = Me.RptColorPick
        Me.colfam_couleurPolice.FieldName = "fam_couleurPolice"
        Me.colfam_couleurPolice.MinWidth = 23
        Me.colfam_couleurPolice.Name = "colfam_couleurPolice"
        Me.colfam_couleurPolice.Width = 84
        '
        'colfam_visibleTuile
        '
        Me.colfam_visibleTuile.FieldName = "fam_visibleTuile"
        Me.colfam_visibleTuile.MinWidth = 23
        Me.colfam_visibleTuile.Name = "colfam_visibleTuile"
        Me.colfam_visibleTuile.Width = 40
        '
        'colFamImage
        '
        Me.colFamImage.Caption = "Image tuile"
        Me.colFamImage.ColumnEdit = Me.RptPictureFamille
        Me.colFamImage.FieldName = "colFamImage"
        Me.colFamImage.MinWidth = 23
        Me.colFamImage.Name = "colFamImage"
        Me.colFamImage.Tag = "Image tuile"
        Me.colFamImage.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colFamImage.Width = 225
        '
        'RptPictureFamille
        '
        Me.RptPictureFamille.Name = "RptPictureFamille"
        Me.RptPictureFamille.ShowMenu = False
        Me.RptPictureFamille.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        '
        'colFamBtn
        '
        Me.colFamBtn.ColumnEdit = Me.RptBtnImage
        Me.colFamBtn.MinWidth = 23
        Me.colFamBtn.Name = "colFamBtn"
        Me.colFamBtn.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colFamBtn.Width = 24
        '
        'RptBtnImage
        '
        Me.RptBtnImage.AutoHeight = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.open_16x16
        Me.RptBtnImage.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RptBtnImage.Name = "RptBtnImage"
        Me.RptBtnImage.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colfam_publicationWeb
        '
        Me.colfam_publicationWeb.ColumnEdit = Me.RptChckEdit
        Me.colfam_publicationWeb.FieldName = "fam_publicationWeb"
        Me.colfam_publicationWeb.MinWidth = 23
        Me.colfam_publicationWeb.Name = "colfam_publicationWeb"
        Me.colfam_publicationWeb.Width = 70
        '
        'RptChckEdit
        '
        Me.RptChckEdit.AutoHeight = False
        Me.RptChckEdit.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        Me.RptChckEdit.Name = "RptChckEdit"
        '
        'colfam_user
        '
        Me.colfam_user.FieldName = "fam_user"
        Me.colfam_user.MinWidth = 23
        Me.colfam_user.Name = "colfam_user"
        Me.colfam_user.Width = 87
        '
        'colfam_dateModif
        '
        Me.colfam_dateModif.ColumnEdit = Me.RptDate
        Me.colfam_dateModif.FieldName = "fam_dateModif"
        Me.colfam_dateModif.MinWidth = 23
        Me.colfam_dateModif.Name = "colfam_dateModif"
        Me.colfam_dateModif.Width = 87
        '
        'RptDate
        '
        Me.RptDate.AutoHeight = False
        Me.RptDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.Mask.EditMask = "g"
        Me.RptDate.Mask.UseMaskAsDisplayFormat = True
        Me.RptDate.Name = "RptDate"
        '
        'colfam_ordre
        '
        Me.colfam_ordre.FieldName = "fam_ordre"
        Me.colfam_ordre.MinWidth = 25
        Me.colfam_ordre.Name = "colfam_ordre"
        Me.colfam_ordre.Width = 94
        '
        'colfam_idWeb
        '
        Me.colfam_idWeb.FieldName = "fam_idWeb"
        Me.colfam_idWeb.MinWidth = 25
        Me.colfam_idWeb.Name = "colfam_idWeb"
        Me.colfam_idWeb.Width = 94
        '
        'GrdSsFam
        '
        Me.GrdSsFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdSsFam.DataSource = Me.XpCollSsFam
        Me.GrdSsFam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdSsFam.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdSsFam.Location = New System.Drawing.Point(0, 0)
        Me.GrdSsFam.MainView = Me.GrvSsFam
        Me.GrdSsFam.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdSsFam.Name = "GrdSsFam"
        Me.GrdSsFam.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptPrefixeS, Me.RptLkUpLabo, Me.RptColor, Me.RptBtnSsImage, Me.RptSfmPicture, Me.RptCheck})
        Me.GrdSsFam.Size = New System.Drawing.Size(693, 612)
        Me.GrdSsFam.TabIndex = 0
        Me.GrdSsFam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvSsFam})
        '
        'XpCollSsFam
        '
        Me.XpCollSsFam.CriteriaString = "[fam_code] = -1"
        Me.XpCollSsFam.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSsFam.Session = Me.UnitOfWork1
        '
        'GrvSsFam
        '
        Me.GrvSsFam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsfm_code, Me.colsfm_designation, Me.colfam_code1, Me.colsfm_prefixe, Me.colLabo, Me.colsfm_exclurePrestaExt, Me.colsfm_couleur, Me.colsfm_couleurPolice, Me.colsfm_visibleTuile, Me.colSfmBtn, Me.colsfmImage, Me.colsfm_publicationWeb, Me.colsfm_user, Me.colsfm_dateModif})
        Me.GrvSsFam.DetailHeight = 431
        Me.GrvSsFam.GridControl = Me.GrdSsFam
        Me.GrvSsFam.Name = "GrvSsFam"
        Me.GrvSsFam.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[False]
        Me.GrvSsFam.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colsfm_designation, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colsfm_code
        '
        Me.colsfm_code.FieldName = "sfm_code"
        Me.colsfm_code.MinWidth = 23
        Me.colsfm_code.Name = "colsfm_code"
        Me.colsfm_code.Width = 87
        '
        'colsfm_designation
        '
        Me.colsfm_designation.FieldName = "sfm_designation"
        Me.colsfm_designation.MinWidth = 23
        Me.colsfm_designation.Name = "colsfm_designation"
        Me.colsfm_designation.Visible = True
        Me.colsfm_designation.VisibleIndex = 0
        Me.colsfm_designation.Width = 460
        '
        'colfam_code1
        '
        Me.colfam_code1.FieldName = "fam_code"
        Me.colfam_code1.MinWidth = 23
        Me.colfam_code1.Name = "colfam_code1"
        Me.colfam_code1.Width = 87
        '
        'colsfm_prefixe
        '
        Me.colsfm_prefixe.ColumnEdit = Me.RptPrefixeS
        Me.colsfm_prefixe.FieldName = "sfm_prefixe"
        Me.colsfm_prefixe.MinWidth = 23
        Me.colsfm_prefixe.Name = "colsfm_prefixe"
        Me.colsfm_prefixe.Visible = True
        Me.colsfm_prefixe.VisibleIndex = 1
        Me.colsfm_prefixe.Width = 104
        '
        'RptPrefixeS
        '
        Me.RptPrefixeS.AutoHeight = False
        Me.RptPrefixeS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RptPrefixeS.MaxLength = 2
        Me.RptPrefixeS.Name = "RptPrefixeS"
        '
        'colLabo
        '
        Me.colLabo.ColumnEdit = Me.RptLkUpLabo
        Me.colLabo.FieldName = "lab_code!Key"
        Me.colLabo.MinWidth = 23
        Me.colLabo.Name = "colLabo"
        Me.colLabo.Visible = True
        Me.colLabo.VisibleIndex = 2
        Me.colLabo.Width = 169
        '
        'RptLkUpLabo
        '
        Me.RptLkUpLabo.AutoHeight = False
        Me.RptLkUpLabo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpLabo.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("lab_libelle", "Laboratoire", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[True])})
        Me.RptLkUpLabo.DataSource = Me.XpCollLabo
        Me.RptLkUpLabo.DisplayMember = "lab_libelle"
        Me.RptLkUpLabo.Name = "RptLkUpLabo"
        Me.RptLkUpLabo.NullText = "-"
        Me.RptLkUpLabo.ValueMember = "lab_code"
        '
        'XpCollLabo
        '
        Me.XpCollLabo.ObjectType = GetType(ZenvaLin.ORDER.LABO)
        Me.XpCollLabo.Session = Me.UnitOfWork1
        '
        'colsfm_exclurePrestaExt
        '
        Me.colsfm_exclurePrestaExt.FieldName = "sfm_exclurePrestaExt"
        Me.colsfm_exclurePrestaExt.MinWidth = 23
        Me.colsfm_exclurePrestaExt.Name = "colsfm_exclurePrestaExt"
        Me.colsfm_exclurePrestaExt.Width = 203
        '
        'colsfm_couleur
        '
        Me.colsfm_couleur.ColumnEdit = Me.RptColor
        Me.colsfm_couleur.FieldName = "sfm_couleur"
        Me.colsfm_couleur.MinWidth = 23
        Me.colsfm_couleur.Name = "colsfm_couleur"
        Me.colsfm_couleur.Visible = True
        Me.colsfm_couleur.VisibleIndex = 3
        Me.colsfm_couleur.Width = 170
        '
        'RptColor
        '
        Me.RptColor.AutoHeight = False
        Me.RptColor.AutomaticColor = System.Drawing.Color.Black
        Me.RptColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptColor.Name = "RptColor"
        Me.RptColor.StoreColorAsInteger = True
        '
        'colsfm_couleurPolice
        '
        Me.colsfm_couleurPolice.ColumnEdit = Me.RptColor
        Me.colsfm_couleurPolice.FieldName = "sfm_couleurPolice"
        Me.colsfm_couleurPolice.MinWidth = 23
        Me.colsfm_couleurPolice.Name = "colsfm_couleurPolice"
        Me.colsfm_couleurPolice.Visible = True
        Me.colsfm_couleurPolice.VisibleIndex = 4
        Me.colsfm_couleurPolice.Width = 171
        '
        'colsfm_visibleTuile
        '
        Me.colsfm_visibleTuile.FieldName = "sfm_visibleTuile"
        Me.colsfm_visibleTuile.MinWidth = 23
        Me.colsfm_visibleTuile.Name = "colsfm_visibleTuile"
        Me.colsfm_visibleTuile.Visible = True
        Me.colsfm_visibleTuile.VisibleIndex = 5
        Me.colsfm_visibleTuile.Width = 98
        '
        'colSfmBtn
        '
        Me.colSfmBtn.ColumnEdit = Me.RptBtnSsImage
        Me.colSfmBtn.MinWidth = 23
        Me.colSfmBtn.Name = "colSfmBtn"
        Me.colSfmBtn.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colSfmBtn.Visible = True
        Me.colSfmBtn.VisibleIndex = 7
        Me.colSfmBtn.Width = 42
        '
        'RptBtnSsImage
        '
        Me.RptBtnSsImage.AutoHeight = False
        EditorButtonImageOptions2.Image = My.Resources.Resources.open_16x161
        Me.RptBtnSsImage.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RptBtnSsImage.Name = "RptBtnSsImage"
        Me.RptBtnSsImage.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colsfmImage
        '
        Me.colsfmImage.Caption = "Image tuile"
        Me.colsfmImage.ColumnEdit = Me.RptSfmPicture
        Me.colsfmImage.FieldName = "colsfmImage"
        Me.colsfmImage.MinWidth = 23
        Me.colsfmImage.Name = "colsfmImage"
        Me.colsfmImage.Tag = "Image tuile"
        Me.colsfmImage.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colsfmImage.Visible = True
        Me.colsfmImage.VisibleIndex = 6
        Me.colsfmImage.Width = 390
        '
        'RptSfmPicture
        '
        Me.RptSfmPicture.Name = "RptSfmPicture"
        Me.RptSfmPicture.ShowMenu = False
        Me.RptSfmPicture.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        '
        'colsfm_publicationWeb
        '
        Me.colsfm_publicationWeb.ColumnEdit = Me.RptCheck
        Me.colsfm_publicationWeb.FieldName = "sfm_publicationWeb"
        Me.colsfm_publicationWeb.MinWidth = 23
        Me.colsfm_publicationWeb.Name = "colsfm_publicationWeb"
        Me.colsfm_publicationWeb.Width = 87
        '
        'RptCheck
        '
        Me.RptCheck.AutoHeight = False
        Me.RptCheck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        Me.RptCheck.Name = "RptCheck"
        '
        'colsfm_user
        '
        Me.colsfm_user.FieldName = "sfm_user"
        Me.colsfm_user.MinWidth = 23
        Me.colsfm_user.Name = "colsfm_user"
        Me.colsfm_user.Width = 87
        '
        'colsfm_dateModif
        '
        Me.colsfm_dateModif.FieldName = "sfm_dateModif"
        Me.colsfm_dateModif.MinWidth = 23
        Me.colsfm_dateModif.Name = "colsfm_dateModif"
        Me.colsfm_dateModif.Width = 87
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnFermer, Me.BarBtrnImport, Me.BarBtnCateg, Me.BarBtnAttribut, Me.BarBtnLabo, Me.BarBtnTransporteur})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1433, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 2
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtrnImport
        '
        Me.BarBtrnImport.Caption = "Import csv"
        Me.BarBtrnImport.Id = 3
        Me.BarBtrnImport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtrnImport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtrnImport.Name = "BarBtrnImport"
        '
        'BarBtnCateg
        '
        Me.BarBtnCateg.Caption = "Associer des catégories comptables"
        Me.BarBtnCateg.Id = 4
        Me.BarBtnCateg.ImageOptions.SvgImage = My.Resources.Resources.createfromselection
        Me.BarBtnCateg.Name = "BarBtnCateg"
        '
        'BarBtnAttribut
        '
        Me.BarBtnAttribut.Caption = "Attribut Web"
        Me.BarBtnAttribut.Id = 6
        Me.BarBtnAttribut.ImageOptions.SvgImage = My.Resources.Resources.insertcolumnbreak
        Me.BarBtnAttribut.Name = "BarBtnAttribut"
        Me.BarBtnAttribut.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnLabo
        '
        Me.BarBtnLabo.Caption = "Laboratoires"
        Me.BarBtnLabo.Id = 7
        Me.BarBtnLabo.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnLabo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnLabo.Name = "BarBtnLabo"
        Me.BarBtnLabo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarBtnTransporteur
        '
        Me.BarBtnTransporteur.Caption = "Période de vente (Transporteur)"
        Me.BarBtnTransporteur.Id = 8
        Me.BarBtnTransporteur.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnTransporteur.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnTransporteur.Name = "BarBtnTransporteur"
        Me.BarBtnTransporteur.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnCateg)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAttribut)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnLabo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnTransporteur)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtrnImport)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Import"
        Me.RibbonPageGroup3.Visible = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_deletecircled", "image://svgimages/icon builder/actions_deletecircled.svg")
        '
        'XRUArticleFamille
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1433, 730)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XRUArticleFamille"
        Me.Text = "Paramètrage des familles"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GrdCtlFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptPrefixe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptColorPick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptPictureFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptPrefixeS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnSsImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptSfmPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollFam As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSsFam As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlFam As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvFam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfam_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdSsFam As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvSsFam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsfm_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsfm_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_code1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents colfam_prefixe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptPrefixe As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colsfm_prefixe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptPrefixeS As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarBtrnImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colLabo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpLabo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollLabo As DevExpress.Xpo.XPCollection
    Friend WithEvents BarBtnCateg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colsfm_exclurePrestaExt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_couleur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_couleurPolice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptColorPick As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
    Friend WithEvents colsfm_couleur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptColor As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
    Friend WithEvents colsfm_couleurPolice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_visibleTuile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsfm_visibleTuile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptBtnImage As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RptBtnSsImage As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RptPictureFamille As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents colFamImage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFamBtn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSfmBtn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsfmImage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptSfmPicture As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents colfam_publicationWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptChckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colfam_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsfm_publicationWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colsfm_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsfm_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarBtnAttribut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnLabo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colfam_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_idWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnTransporteur As DevExpress.XtraBars.BarButtonItem
End Class
