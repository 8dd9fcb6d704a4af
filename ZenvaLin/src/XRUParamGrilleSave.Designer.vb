<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUParamGrilleSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUParamGrilleSave))
        Me.SplEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.prm_defautCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ThisTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.XpCollParamGrilles = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.prm_codeSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.prm_fichierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GridCtrlParam = New DevExpress.XtraGrid.GridControl()
        Me.GridViewParam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colprm_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_fichier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_nom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxtNom = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colprm_fenetre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_prive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_defaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_dateDebut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_dateFin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprm_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.prm_nomTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.prm_fenetreTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.prm_priveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.prm_userTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.prm_dateCreationDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.prm_dateModifDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ItemForThis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprm_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprm_fichier = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprm_fenetre = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprm_user = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprm_dateCreation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprm_dateModif = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForprm_nom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprm_prive = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrISplAjouter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlDefaut = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupeGerer = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnVoirParam = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnMajExistant = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.prm_defautCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThisTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollParamGrilles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_fichierTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCtrlParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_nomTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_fenetreTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_priveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_userTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_dateCreationDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_dateCreationDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_dateModifDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prm_dateModifDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForThis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_fichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_fenetre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_user, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_dateCreation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_dateModif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_nom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprm_prive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrISplAjouter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlDefaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupeGerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplEnregistrer
        '
        Me.SplEnregistrer.ImageOptions.SvgImage = CType(resources.GetObject("SplEnregistrer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplEnregistrer.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplEnregistrer.Location = New System.Drawing.Point(649, 54)
        Me.SplEnregistrer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplEnregistrer.Name = "SplEnregistrer"
        Me.SplEnregistrer.Size = New System.Drawing.Size(94, 27)
        Me.SplEnregistrer.StyleController = Me.DataLayoutControl1
        Me.SplEnregistrer.TabIndex = 3
        Me.SplEnregistrer.Text = "Ajouter"
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataLayoutControl1.Controls.Add(Me.prm_defautCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ThisTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.prm_codeSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.prm_fichierTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.GridCtrlParam)
        Me.DataLayoutControl1.Controls.Add(Me.SplEnregistrer)
        Me.DataLayoutControl1.Controls.Add(Me.prm_nomTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.prm_fenetreTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.prm_priveCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.prm_userTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.prm_dateCreationDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.prm_dateModifDateEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollParamGrilles
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForThis, Me.ItemForprm_code, Me.ItemForprm_fichier, Me.ItemForprm_fenetre, Me.ItemForprm_user, Me.ItemForprm_dateCreation, Me.ItemForprm_dateModif})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 124)
        Me.DataLayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(701, 0, 650, 693)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(770, 150)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'prm_defautCheckEdit
        '
        Me.prm_defautCheckEdit.Location = New System.Drawing.Point(573, 54)
        Me.prm_defautCheckEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_defautCheckEdit.Name = "prm_defautCheckEdit"
        Me.prm_defautCheckEdit.Properties.Caption = "défaut"
        Me.prm_defautCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.prm_defautCheckEdit.Size = New System.Drawing.Size(72, 26)
        Me.prm_defautCheckEdit.StyleController = Me.DataLayoutControl1
        Me.prm_defautCheckEdit.TabIndex = 13
        '
        'ThisTextEdit
        '
        Me.ThisTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "This", True))
        Me.ThisTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ThisTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThisTextEdit.Name = "ThisTextEdit"
        Me.ThisTextEdit.Size = New System.Drawing.Size(0, 22)
        Me.ThisTextEdit.StyleController = Me.DataLayoutControl1
        Me.ThisTextEdit.TabIndex = 4
        '
        'XpCollParamGrilles
        '
        Me.XpCollParamGrilles.CriteriaString = "[prm_code] = -1"
        Me.XpCollParamGrilles.ObjectType = GetType(Global.ZenvaLin.PARAM_GRILLE)
        Me.XpCollParamGrilles.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'prm_codeSpinEdit
        '
        Me.prm_codeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_code", True))
        Me.prm_codeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.prm_codeSpinEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_codeSpinEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_codeSpinEdit.Name = "prm_codeSpinEdit"
        Me.prm_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.prm_codeSpinEdit.Size = New System.Drawing.Size(0, 24)
        Me.prm_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.prm_codeSpinEdit.TabIndex = 5
        '
        'prm_fichierTextEdit
        '
        Me.prm_fichierTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_fichier", True))
        Me.prm_fichierTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_fichierTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_fichierTextEdit.Name = "prm_fichierTextEdit"
        Me.prm_fichierTextEdit.Size = New System.Drawing.Size(0, 22)
        Me.prm_fichierTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_fichierTextEdit.TabIndex = 6
        '
        'GridCtrlParam
        '
        Me.GridCtrlParam.DataSource = Me.XpCollParamGrilles
        '
        '
        '
        Me.GridCtrlParam.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.GridCtrlParam.Location = New System.Drawing.Point(14, 99)
        Me.GridCtrlParam.MainView = Me.GridViewParam
        Me.GridCtrlParam.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCtrlParam.Name = "GridCtrlParam"
        Me.GridCtrlParam.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptTxtNom})
        Me.GridCtrlParam.Size = New System.Drawing.Size(612, 99)
        Me.GridCtrlParam.TabIndex = 6
        Me.GridCtrlParam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewParam})
        '
        'GridViewParam
        '
        Me.GridViewParam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colprm_code, Me.colprm_fichier, Me.colprm_nom, Me.colprm_fenetre, Me.colprm_prive, Me.colprm_user, Me.colprm_dateCreation, Me.colprm_dateModif, Me.colprm_defaut, Me.colprm_dateDebut, Me.colprm_dateFin, Me.colprm_type})
        Me.GridViewParam.DetailHeight = 431
        Me.GridViewParam.GridControl = Me.GridCtrlParam
        Me.GridViewParam.Name = "GridViewParam"
        '
        'colprm_code
        '
        Me.colprm_code.FieldName = "prm_code"
        Me.colprm_code.MinWidth = 23
        Me.colprm_code.Name = "colprm_code"
        Me.colprm_code.Width = 87
        '
        'colprm_fichier
        '
        Me.colprm_fichier.FieldName = "prm_fichier"
        Me.colprm_fichier.MinWidth = 23
        Me.colprm_fichier.Name = "colprm_fichier"
        Me.colprm_fichier.Width = 87
        '
        'colprm_nom
        '
        Me.colprm_nom.ColumnEdit = Me.RptTxtNom
        Me.colprm_nom.FieldName = "prm_nom"
        Me.colprm_nom.MinWidth = 23
        Me.colprm_nom.Name = "colprm_nom"
        Me.colprm_nom.Visible = True
        Me.colprm_nom.VisibleIndex = 0
        Me.colprm_nom.Width = 231
        '
        'RptTxtNom
        '
        Me.RptTxtNom.AutoHeight = False
        Me.RptTxtNom.MaxLength = 25
        Me.RptTxtNom.Name = "RptTxtNom"
        '
        'colprm_fenetre
        '
        Me.colprm_fenetre.FieldName = "prm_fenetre"
        Me.colprm_fenetre.MinWidth = 23
        Me.colprm_fenetre.Name = "colprm_fenetre"
        Me.colprm_fenetre.Width = 87
        '
        'colprm_prive
        '
        Me.colprm_prive.FieldName = "prm_prive"
        Me.colprm_prive.MinWidth = 23
        Me.colprm_prive.Name = "colprm_prive"
        Me.colprm_prive.Visible = True
        Me.colprm_prive.VisibleIndex = 1
        Me.colprm_prive.Width = 58
        '
        'colprm_user
        '
        Me.colprm_user.FieldName = "prm_user"
        Me.colprm_user.MinWidth = 23
        Me.colprm_user.Name = "colprm_user"
        Me.colprm_user.OptionsColumn.ReadOnly = True
        Me.colprm_user.Width = 120
        '
        'colprm_dateCreation
        '
        Me.colprm_dateCreation.FieldName = "prm_dateCreation"
        Me.colprm_dateCreation.MinWidth = 23
        Me.colprm_dateCreation.Name = "colprm_dateCreation"
        Me.colprm_dateCreation.Width = 87
        '
        'colprm_dateModif
        '
        Me.colprm_dateModif.FieldName = "prm_dateModif"
        Me.colprm_dateModif.MinWidth = 23
        Me.colprm_dateModif.Name = "colprm_dateModif"
        Me.colprm_dateModif.Width = 87
        '
        'colprm_defaut
        '
        Me.colprm_defaut.FieldName = "prm_defaut"
        Me.colprm_defaut.MinWidth = 23
        Me.colprm_defaut.Name = "colprm_defaut"
        Me.colprm_defaut.Visible = True
        Me.colprm_defaut.VisibleIndex = 2
        Me.colprm_defaut.Width = 58
        '
        'colprm_dateDebut
        '
        Me.colprm_dateDebut.FieldName = "prm_dateDebut"
        Me.colprm_dateDebut.MinWidth = 23
        Me.colprm_dateDebut.Name = "colprm_dateDebut"
        Me.colprm_dateDebut.Width = 87
        '
        'colprm_dateFin
        '
        Me.colprm_dateFin.FieldName = "prm_dateFin"
        Me.colprm_dateFin.MinWidth = 23
        Me.colprm_dateFin.Name = "colprm_dateFin"
        Me.colprm_dateFin.Width = 87
        '
        'colprm_type
        '
        Me.colprm_type.FieldName = "prm_type"
        Me.colprm_type.MinWidth = 23
        Me.colprm_type.Name = "colprm_type"
        Me.colprm_type.Width = 87
        '
        'prm_nomTextEdit
        '
        Me.prm_nomTextEdit.EditValue = ""
        Me.prm_nomTextEdit.Location = New System.Drawing.Point(134, 54)
        Me.prm_nomTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_nomTextEdit.Name = "prm_nomTextEdit"
        Me.prm_nomTextEdit.Properties.MaxLength = 40
        Me.prm_nomTextEdit.Size = New System.Drawing.Size(368, 22)
        Me.prm_nomTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_nomTextEdit.TabIndex = 7
        '
        'prm_fenetreTextEdit
        '
        Me.prm_fenetreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_fenetre", True))
        Me.prm_fenetreTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_fenetreTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_fenetreTextEdit.Name = "prm_fenetreTextEdit"
        Me.prm_fenetreTextEdit.Size = New System.Drawing.Size(0, 22)
        Me.prm_fenetreTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_fenetreTextEdit.TabIndex = 8
        '
        'prm_priveCheckEdit
        '
        Me.prm_priveCheckEdit.Location = New System.Drawing.Point(506, 54)
        Me.prm_priveCheckEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_priveCheckEdit.Name = "prm_priveCheckEdit"
        Me.prm_priveCheckEdit.Properties.Caption = "privé"
        Me.prm_priveCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.prm_priveCheckEdit.Size = New System.Drawing.Size(63, 26)
        Me.prm_priveCheckEdit.StyleController = Me.DataLayoutControl1
        Me.prm_priveCheckEdit.TabIndex = 9
        '
        'prm_userTextEdit
        '
        Me.prm_userTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_user", True))
        Me.prm_userTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_userTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_userTextEdit.Name = "prm_userTextEdit"
        Me.prm_userTextEdit.Size = New System.Drawing.Size(0, 22)
        Me.prm_userTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_userTextEdit.TabIndex = 10
        '
        'prm_dateCreationDateEdit
        '
        Me.prm_dateCreationDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_dateCreation", True))
        Me.prm_dateCreationDateEdit.EditValue = Nothing
        Me.prm_dateCreationDateEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_dateCreationDateEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_dateCreationDateEdit.Name = "prm_dateCreationDateEdit"
        Me.prm_dateCreationDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.prm_dateCreationDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.prm_dateCreationDateEdit.Size = New System.Drawing.Size(0, 22)
        Me.prm_dateCreationDateEdit.StyleController = Me.DataLayoutControl1
        Me.prm_dateCreationDateEdit.TabIndex = 11
        '
        'prm_dateModifDateEdit
        '
        Me.prm_dateModifDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_dateModif", True))
        Me.prm_dateModifDateEdit.EditValue = Nothing
        Me.prm_dateModifDateEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_dateModifDateEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.prm_dateModifDateEdit.Name = "prm_dateModifDateEdit"
        Me.prm_dateModifDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.prm_dateModifDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.prm_dateModifDateEdit.Size = New System.Drawing.Size(0, 22)
        Me.prm_dateModifDateEdit.StyleController = Me.DataLayoutControl1
        Me.prm_dateModifDateEdit.TabIndex = 12
        '
        'ItemForThis
        '
        Me.ItemForThis.Control = Me.ThisTextEdit
        Me.ItemForThis.CustomizationFormText = "This"
        Me.ItemForThis.Location = New System.Drawing.Point(0, 0)
        Me.ItemForThis.Name = "ItemForThis"
        Me.ItemForThis.Size = New System.Drawing.Size(0, 0)
        Me.ItemForThis.Text = "This"
        Me.ItemForThis.TextSize = New System.Drawing.Size(58, 25)
        '
        'ItemForprm_code
        '
        Me.ItemForprm_code.Control = Me.prm_codeSpinEdit
        Me.ItemForprm_code.CustomizationFormText = "prm_code"
        Me.ItemForprm_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_code.Name = "ItemForprm_code"
        Me.ItemForprm_code.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_code.Text = "prm_code"
        Me.ItemForprm_code.TextSize = New System.Drawing.Size(58, 25)
        '
        'ItemForprm_fichier
        '
        Me.ItemForprm_fichier.Control = Me.prm_fichierTextEdit
        Me.ItemForprm_fichier.CustomizationFormText = "prm_fichier"
        Me.ItemForprm_fichier.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_fichier.Name = "ItemForprm_fichier"
        Me.ItemForprm_fichier.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_fichier.Text = "prm_fichier"
        Me.ItemForprm_fichier.TextSize = New System.Drawing.Size(58, 25)
        '
        'ItemForprm_fenetre
        '
        Me.ItemForprm_fenetre.Control = Me.prm_fenetreTextEdit
        Me.ItemForprm_fenetre.CustomizationFormText = "prm_fenetre"
        Me.ItemForprm_fenetre.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_fenetre.Name = "ItemForprm_fenetre"
        Me.ItemForprm_fenetre.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_fenetre.Text = "prm_fenetre"
        Me.ItemForprm_fenetre.TextSize = New System.Drawing.Size(58, 25)
        '
        'ItemForprm_user
        '
        Me.ItemForprm_user.Control = Me.prm_userTextEdit
        Me.ItemForprm_user.CustomizationFormText = "prm_user"
        Me.ItemForprm_user.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_user.Name = "ItemForprm_user"
        Me.ItemForprm_user.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_user.Text = "prm_user"
        Me.ItemForprm_user.TextSize = New System.Drawing.Size(58, 25)
        '
        'ItemForprm_dateCreation
        '
        Me.ItemForprm_dateCreation.Control = Me.prm_dateCreationDateEdit
        Me.ItemForprm_dateCreation.CustomizationFormText = "prm_date Creation"
        Me.ItemForprm_dateCreation.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_dateCreation.Name = "ItemForprm_dateCreation"
        Me.ItemForprm_dateCreation.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_dateCreation.Text = "prm_date Creation"
        Me.ItemForprm_dateCreation.TextSize = New System.Drawing.Size(58, 25)
        '
        'ItemForprm_dateModif
        '
        Me.ItemForprm_dateModif.Control = Me.prm_dateModifDateEdit
        Me.ItemForprm_dateModif.CustomizationFormText = "prm_date Modif"
        Me.ItemForprm_dateModif.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_dateModif.Name = "ItemForprm_dateModif"
        Me.ItemForprm_dateModif.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_dateModif.Text = "prm_date Modif"
        Me.ItemForprm_dateModif.TextSize = New System.Drawing.Size(58, 25)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(770, 150)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.GroupeGerer})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(746, 126)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForprm_nom, Me.ItemForprm_prive, Me.LayoutCtrISplAjouter, Me.LayoutCtrlDefaut})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(746, 85)
        Me.LayoutControlGroup3.Text = "Sauvegarder le filtre en cours"
        '
        'ItemForprm_nom
        '
        Me.ItemForprm_nom.Control = Me.prm_nomTextEdit
        Me.ItemForprm_nom.CustomizationFormText = "prm_nom"
        Me.ItemForprm_nom.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_nom.Name = "ItemForprm_nom"
        Me.ItemForprm_nom.Size = New System.Drawing.Size(479, 31)
        Me.ItemForprm_nom.Text = "Nom paramètrage"
        Me.ItemForprm_nom.TextSize = New System.Drawing.Size(104, 16)
        '
        'ItemForprm_prive
        '
        Me.ItemForprm_prive.Control = Me.prm_priveCheckEdit
        Me.ItemForprm_prive.CustomizationFormText = "prm_prive"
        Me.ItemForprm_prive.Location = New System.Drawing.Point(479, 0)
        Me.ItemForprm_prive.Name = "ItemForprm_prive"
        Me.ItemForprm_prive.Size = New System.Drawing.Size(67, 31)
        Me.ItemForprm_prive.Text = "prm_prive"
        Me.ItemForprm_prive.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForprm_prive.TextVisible = False
        '
        'LayoutCtrISplAjouter
        '
        Me.LayoutCtrISplAjouter.Control = Me.SplEnregistrer
        Me.LayoutCtrISplAjouter.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutCtrISplAjouter.Location = New System.Drawing.Point(622, 0)
        Me.LayoutCtrISplAjouter.Name = "LayoutCtrISplAjouter"
        Me.LayoutCtrISplAjouter.Size = New System.Drawing.Size(98, 31)
        Me.LayoutCtrISplAjouter.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtrISplAjouter.TextVisible = False
        '
        'LayoutCtrlDefaut
        '
        Me.LayoutCtrlDefaut.Control = Me.prm_defautCheckEdit
        Me.LayoutCtrlDefaut.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutCtrlDefaut.Location = New System.Drawing.Point(546, 0)
        Me.LayoutCtrlDefaut.Name = "LayoutCtrlDefaut"
        Me.LayoutCtrlDefaut.Size = New System.Drawing.Size(76, 31)
        Me.LayoutCtrlDefaut.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtrlDefaut.TextVisible = False
        '
        'GroupeGerer
        '
        Me.GroupeGerer.Expanded = False
        Me.GroupeGerer.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.GroupeGerer.Location = New System.Drawing.Point(0, 85)
        Me.GroupeGerer.Name = "GroupeGerer"
        Me.GroupeGerer.Size = New System.Drawing.Size(746, 41)
        Me.GroupeGerer.Text = "Gérer les paramètrages"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridCtrlParam
        Me.LayoutControlItem2.CustomizationFormText = "Gérer les paramétrages existants"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(616, 103)
        Me.LayoutControlItem2.Text = "Gérer les paramétrages existants"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnVoirParam, Me.BarBtnMajExistant, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(772, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnVoirParam
        '
        Me.BarBtnVoirParam.Caption = "Voir les paramétrages"
        Me.BarBtnVoirParam.Id = 1
        Me.BarBtnVoirParam.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnVoirParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnVoirParam.Name = "BarBtnVoirParam"
        '
        'BarBtnMajExistant
        '
        Me.BarBtnMajExistant.Caption = "Mettre à jour l'existant"
        Me.BarBtnMajExistant.Id = 2
        Me.BarBtnMajExistant.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnMajExistant.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnMajExistant.Name = "BarBtnMajExistant"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnVoirParam)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnMajExistant)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'XRUParamGrilleSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 271)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(350, 100)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(678, 471)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 173)
        Me.Name = "XRUParamGrilleSave"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrages"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.prm_defautCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThisTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollParamGrilles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_fichierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCtrlParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_nomTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_fenetreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_priveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_userTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_dateCreationDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_dateCreationDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_dateModifDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prm_dateModifDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForThis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_fichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_fenetre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_user, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_dateCreation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_dateModif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_nom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprm_prive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrISplAjouter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlDefaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupeGerer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SplEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollParamGrilles As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents ThisTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prm_codeSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents prm_fichierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prm_nomTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prm_fenetreTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prm_priveCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents prm_userTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prm_dateCreationDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents prm_dateModifDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ItemForThis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprm_code As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprm_fichier As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprm_fenetre As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprm_user As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprm_dateCreation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprm_dateModif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForprm_nom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridCtrlParam As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewParam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForprm_prive As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutCtrISplAjouter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colprm_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_fichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_nom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_fenetre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_prive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RptTxtNom As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents prm_defautCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutCtrlDefaut As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colprm_defaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateDebut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateFin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnVoirParam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnMajExistant As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupeGerer As DevExpress.XtraLayout.LayoutControlGroup
End Class
