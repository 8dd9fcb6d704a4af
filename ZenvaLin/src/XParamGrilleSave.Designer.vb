<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XParamGrilleSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XParamGrilleSave))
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
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupeGerer = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplFermer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplGerer = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplModif = New DevExpress.XtraEditors.SimpleButton()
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
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupeGerer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplEnregistrer
        '
        Me.SplEnregistrer.Location = New System.Drawing.Point(556, 45)
        Me.SplEnregistrer.Name = "SplEnregistrer"
        Me.SplEnregistrer.Size = New System.Drawing.Size(66, 22)
        Me.SplEnregistrer.StyleController = Me.DataLayoutControl1
        Me.SplEnregistrer.TabIndex = 3
        Me.SplEnregistrer.Text = "Ajouter"
        '
        'DataLayoutControl1
        '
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
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 12)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(646, 358)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'prm_defautCheckEdit
        '
        Me.prm_defautCheckEdit.Location = New System.Drawing.Point(480, 45)
        Me.prm_defautCheckEdit.Name = "prm_defautCheckEdit"
        Me.prm_defautCheckEdit.Properties.Caption = "défaut"
        Me.prm_defautCheckEdit.Size = New System.Drawing.Size(72, 18)
        Me.prm_defautCheckEdit.StyleController = Me.DataLayoutControl1
        Me.prm_defautCheckEdit.TabIndex = 13
        '
        'ThisTextEdit
        '
        Me.ThisTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "This", True))
        Me.ThisTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.ThisTextEdit.Name = "ThisTextEdit"
        Me.ThisTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.ThisTextEdit.StyleController = Me.DataLayoutControl1
        Me.ThisTextEdit.TabIndex = 4
        '
        'XpCollParamGrilles
        '
        Me.XpCollParamGrilles.CriteriaString = "[prm_code] = -1"
        Me.XpCollParamGrilles.ObjectType = GetType(ZenvaLin.PARAM_GRILLE)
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
        Me.prm_codeSpinEdit.Name = "prm_codeSpinEdit"
        Me.prm_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.prm_codeSpinEdit.Size = New System.Drawing.Size(0, 20)
        Me.prm_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.prm_codeSpinEdit.TabIndex = 5
        '
        'prm_fichierTextEdit
        '
        Me.prm_fichierTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_fichier", True))
        Me.prm_fichierTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_fichierTextEdit.Name = "prm_fichierTextEdit"
        Me.prm_fichierTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.prm_fichierTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_fichierTextEdit.TabIndex = 6
        '
        'GridCtrlParam
        '
        Me.GridCtrlParam.DataSource = Me.XpCollParamGrilles
        Me.GridCtrlParam.Location = New System.Drawing.Point(12, 83)
        Me.GridCtrlParam.MainView = Me.GridViewParam
        Me.GridCtrlParam.Name = "GridCtrlParam"
        Me.GridCtrlParam.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptTxtNom})
        Me.GridCtrlParam.Size = New System.Drawing.Size(359, 220)
        Me.GridCtrlParam.TabIndex = 6
        Me.GridCtrlParam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewParam})
        '
        'GridViewParam
        '
        Me.GridViewParam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colprm_code, Me.colprm_fichier, Me.colprm_nom, Me.colprm_fenetre, Me.colprm_prive, Me.colprm_user, Me.colprm_dateCreation, Me.colprm_dateModif, Me.colprm_defaut, Me.colprm_dateDebut, Me.colprm_dateFin, Me.colprm_type})
        Me.GridViewParam.GridControl = Me.GridCtrlParam
        Me.GridViewParam.Name = "GridViewParam"
        '
        'colprm_code
        '
        Me.colprm_code.FieldName = "prm_code"
        Me.colprm_code.Name = "colprm_code"
        '
        'colprm_fichier
        '
        Me.colprm_fichier.FieldName = "prm_fichier"
        Me.colprm_fichier.Name = "colprm_fichier"
        '
        'colprm_nom
        '
        Me.colprm_nom.ColumnEdit = Me.RptTxtNom
        Me.colprm_nom.FieldName = "prm_nom"
        Me.colprm_nom.Name = "colprm_nom"
        Me.colprm_nom.Visible = True
        Me.colprm_nom.VisibleIndex = 0
        Me.colprm_nom.Width = 198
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
        Me.colprm_fenetre.Name = "colprm_fenetre"
        '
        'colprm_prive
        '
        Me.colprm_prive.FieldName = "prm_prive"
        Me.colprm_prive.Name = "colprm_prive"
        Me.colprm_prive.Visible = True
        Me.colprm_prive.VisibleIndex = 1
        Me.colprm_prive.Width = 50
        '
        'colprm_user
        '
        Me.colprm_user.FieldName = "prm_user"
        Me.colprm_user.Name = "colprm_user"
        Me.colprm_user.OptionsColumn.ReadOnly = True
        Me.colprm_user.Width = 103
        '
        'colprm_dateCreation
        '
        Me.colprm_dateCreation.FieldName = "prm_dateCreation"
        Me.colprm_dateCreation.Name = "colprm_dateCreation"
        '
        'colprm_dateModif
        '
        Me.colprm_dateModif.FieldName = "prm_dateModif"
        Me.colprm_dateModif.Name = "colprm_dateModif"
        '
        'colprm_defaut
        '
        Me.colprm_defaut.FieldName = "prm_defaut"
        Me.colprm_defaut.Name = "colprm_defaut"
        Me.colprm_defaut.Visible = True
        Me.colprm_defaut.VisibleIndex = 2
        Me.colprm_defaut.Width = 50
        '
        'colprm_dateDebut
        '
        Me.colprm_dateDebut.FieldName = "prm_dateDebut"
        Me.colprm_dateDebut.Name = "colprm_dateDebut"
        '
        'colprm_dateFin
        '
        Me.colprm_dateFin.FieldName = "prm_dateFin"
        Me.colprm_dateFin.Name = "colprm_dateFin"
        '
        'colprm_type
        '
        Me.colprm_type.FieldName = "prm_type"
        Me.colprm_type.Name = "colprm_type"
        '
        'prm_nomTextEdit
        '
        Me.prm_nomTextEdit.EditValue = ""
        Me.prm_nomTextEdit.Location = New System.Drawing.Point(113, 45)
        Me.prm_nomTextEdit.Name = "prm_nomTextEdit"
        Me.prm_nomTextEdit.Properties.MaxLength = 40
        Me.prm_nomTextEdit.Size = New System.Drawing.Size(296, 20)
        Me.prm_nomTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_nomTextEdit.TabIndex = 7
        '
        'prm_fenetreTextEdit
        '
        Me.prm_fenetreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_fenetre", True))
        Me.prm_fenetreTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_fenetreTextEdit.Name = "prm_fenetreTextEdit"
        Me.prm_fenetreTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.prm_fenetreTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_fenetreTextEdit.TabIndex = 8
        '
        'prm_priveCheckEdit
        '
        Me.prm_priveCheckEdit.Location = New System.Drawing.Point(413, 45)
        Me.prm_priveCheckEdit.Name = "prm_priveCheckEdit"
        Me.prm_priveCheckEdit.Properties.Caption = "privé"
        Me.prm_priveCheckEdit.Size = New System.Drawing.Size(63, 18)
        Me.prm_priveCheckEdit.StyleController = Me.DataLayoutControl1
        Me.prm_priveCheckEdit.TabIndex = 9
        '
        'prm_userTextEdit
        '
        Me.prm_userTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_user", True))
        Me.prm_userTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_userTextEdit.Name = "prm_userTextEdit"
        Me.prm_userTextEdit.Size = New System.Drawing.Size(0, 20)
        Me.prm_userTextEdit.StyleController = Me.DataLayoutControl1
        Me.prm_userTextEdit.TabIndex = 10
        '
        'prm_dateCreationDateEdit
        '
        Me.prm_dateCreationDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_dateCreation", True))
        Me.prm_dateCreationDateEdit.EditValue = Nothing
        Me.prm_dateCreationDateEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_dateCreationDateEdit.Name = "prm_dateCreationDateEdit"
        Me.prm_dateCreationDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.prm_dateCreationDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.prm_dateCreationDateEdit.Size = New System.Drawing.Size(0, 20)
        Me.prm_dateCreationDateEdit.StyleController = Me.DataLayoutControl1
        Me.prm_dateCreationDateEdit.TabIndex = 11
        '
        'prm_dateModifDateEdit
        '
        Me.prm_dateModifDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollParamGrilles, "prm_dateModif", True))
        Me.prm_dateModifDateEdit.EditValue = Nothing
        Me.prm_dateModifDateEdit.Location = New System.Drawing.Point(0, 0)
        Me.prm_dateModifDateEdit.Name = "prm_dateModifDateEdit"
        Me.prm_dateModifDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.prm_dateModifDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.prm_dateModifDateEdit.Size = New System.Drawing.Size(0, 20)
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
        Me.ItemForThis.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForprm_code
        '
        Me.ItemForprm_code.Control = Me.prm_codeSpinEdit
        Me.ItemForprm_code.CustomizationFormText = "prm_code"
        Me.ItemForprm_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_code.Name = "ItemForprm_code"
        Me.ItemForprm_code.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_code.Text = "prm_code"
        Me.ItemForprm_code.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForprm_fichier
        '
        Me.ItemForprm_fichier.Control = Me.prm_fichierTextEdit
        Me.ItemForprm_fichier.CustomizationFormText = "prm_fichier"
        Me.ItemForprm_fichier.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_fichier.Name = "ItemForprm_fichier"
        Me.ItemForprm_fichier.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_fichier.Text = "prm_fichier"
        Me.ItemForprm_fichier.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForprm_fenetre
        '
        Me.ItemForprm_fenetre.Control = Me.prm_fenetreTextEdit
        Me.ItemForprm_fenetre.CustomizationFormText = "prm_fenetre"
        Me.ItemForprm_fenetre.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_fenetre.Name = "ItemForprm_fenetre"
        Me.ItemForprm_fenetre.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_fenetre.Text = "prm_fenetre"
        Me.ItemForprm_fenetre.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForprm_user
        '
        Me.ItemForprm_user.Control = Me.prm_userTextEdit
        Me.ItemForprm_user.CustomizationFormText = "prm_user"
        Me.ItemForprm_user.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_user.Name = "ItemForprm_user"
        Me.ItemForprm_user.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_user.Text = "prm_user"
        Me.ItemForprm_user.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForprm_dateCreation
        '
        Me.ItemForprm_dateCreation.Control = Me.prm_dateCreationDateEdit
        Me.ItemForprm_dateCreation.CustomizationFormText = "prm_date Creation"
        Me.ItemForprm_dateCreation.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_dateCreation.Name = "ItemForprm_dateCreation"
        Me.ItemForprm_dateCreation.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_dateCreation.Text = "prm_date Creation"
        Me.ItemForprm_dateCreation.TextSize = New System.Drawing.Size(50, 20)
        '
        'ItemForprm_dateModif
        '
        Me.ItemForprm_dateModif.Control = Me.prm_dateModifDateEdit
        Me.ItemForprm_dateModif.CustomizationFormText = "prm_date Modif"
        Me.ItemForprm_dateModif.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_dateModif.Name = "ItemForprm_dateModif"
        Me.ItemForprm_dateModif.Size = New System.Drawing.Size(0, 0)
        Me.ItemForprm_dateModif.Text = "prm_date Modif"
        Me.ItemForprm_dateModif.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(646, 358)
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
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(626, 338)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForprm_nom, Me.ItemForprm_prive, Me.LayoutControlItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(626, 71)
        Me.LayoutControlGroup3.Text = "Sauvegarder le filtre en cours"
        '
        'ItemForprm_nom
        '
        Me.ItemForprm_nom.Control = Me.prm_nomTextEdit
        Me.ItemForprm_nom.CustomizationFormText = "prm_nom"
        Me.ItemForprm_nom.Location = New System.Drawing.Point(0, 0)
        Me.ItemForprm_nom.Name = "ItemForprm_nom"
        Me.ItemForprm_nom.Size = New System.Drawing.Size(389, 26)
        Me.ItemForprm_nom.Text = "Nom paramètrage"
        Me.ItemForprm_nom.TextSize = New System.Drawing.Size(86, 13)
        '
        'ItemForprm_prive
        '
        Me.ItemForprm_prive.Control = Me.prm_priveCheckEdit
        Me.ItemForprm_prive.CustomizationFormText = "prm_prive"
        Me.ItemForprm_prive.Location = New System.Drawing.Point(389, 0)
        Me.ItemForprm_prive.Name = "ItemForprm_prive"
        Me.ItemForprm_prive.Size = New System.Drawing.Size(67, 26)
        Me.ItemForprm_prive.Text = "prm_prive"
        Me.ItemForprm_prive.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForprm_prive.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SplEnregistrer
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(532, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(70, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.prm_defautCheckEdit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(456, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GroupeGerer
        '
        Me.GroupeGerer.CustomizationFormText = "Gérer vos paramétrages existants"
        Me.GroupeGerer.Expanded = False
        Me.GroupeGerer.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.GroupeGerer.Location = New System.Drawing.Point(0, 71)
        Me.GroupeGerer.Name = "GroupeGerer"
        Me.GroupeGerer.Size = New System.Drawing.Size(626, 267)
        Me.GroupeGerer.Text = "Gérer vos paramétrages "
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridCtrlParam
        Me.LayoutControlItem2.CustomizationFormText = "Gérer les paramétrages existants"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(363, 224)
        Me.LayoutControlItem2.Text = "Gérer les paramétrages existants"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplFermer
        '
        Me.SplFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplFermer.Location = New System.Drawing.Point(561, 19)
        Me.SplFermer.Name = "SplFermer"
        Me.SplFermer.Size = New System.Drawing.Size(75, 23)
        Me.SplFermer.TabIndex = 40
        Me.SplFermer.Text = "Fermer"
        '
        'SplGerer
        '
        Me.SplGerer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SplGerer.Location = New System.Drawing.Point(12, 19)
        Me.SplGerer.Name = "SplGerer"
        Me.SplGerer.Size = New System.Drawing.Size(130, 23)
        Me.SplGerer.TabIndex = 6
        Me.SplGerer.Text = "Voir les paramétrages"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.SplGerer)
        Me.PanelControl1.Controls.Add(Me.SplFermer)
        Me.PanelControl1.Controls.Add(Me.SplModif)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 117)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(648, 54)
        Me.PanelControl1.TabIndex = 41
        '
        'SplModif
        '
        Me.SplModif.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplModif.Location = New System.Drawing.Point(381, 19)
        Me.SplModif.Name = "SplModif"
        Me.SplModif.Size = New System.Drawing.Size(173, 22)
        Me.SplModif.TabIndex = 41
        Me.SplModif.Text = "Mettre à jour l'existant"
        '
        'XParamGrilleSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 171)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("XParamGrilleSave.IconOptions.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(350, 100)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(664, 471)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 173)
        Me.Name = "XParamGrilleSave"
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
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupeGerer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplFermer As DevExpress.XtraEditors.SimpleButton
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
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colprm_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_fichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_nom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_fenetre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_prive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupeGerer As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RptTxtNom As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SplGerer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents prm_defautCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colprm_defaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateDebut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_dateFin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprm_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplModif As DevExpress.XtraEditors.SimpleButton
End Class
