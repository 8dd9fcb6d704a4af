<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XProfilUtilisateur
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
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollProfil = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlProfil = New DevExpress.XtraGrid.GridControl()
        Me.GrdVwProfil = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCodeProfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTixtInt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colNomProfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxt50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XpCollMenuProfil = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpViewMenu = New DevExpress.Xpo.XPView(Me.components)
        Me.GridCtrlDroits = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMenu = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcodeMenuProfil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrdreTuile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmenuItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpMenu = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colcodeProfil1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colactif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCouleurTuile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemColorPickEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        Me.CheckCocherDecocher = New DevExpress.XtraEditors.CheckEdit()
        Me.coltactilAchat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltactilVente = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdVwProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTixtInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxt50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollMenuProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpViewMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCtrlDroits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckCocherDecocher.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollProfil
        '
        Me.XpCollProfil.ObjectType = GetType(ORDER.UTILISATEUR_PROFIL)
        Me.XpCollProfil.Session = Me.UnitOfWork1
        '
        'GrdCtlProfil
        '
        Me.GrdCtlProfil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlProfil.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlProfil.DataSource = Me.XpCollProfil
        Me.GrdCtlProfil.Location = New System.Drawing.Point(0, 50)
        Me.GrdCtlProfil.MainView = Me.GrdVwProfil
        Me.GrdCtlProfil.Name = "GrdCtlProfil"
        Me.GrdCtlProfil.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptTixtInt, Me.RptTxt50})
        Me.GrdCtlProfil.Size = New System.Drawing.Size(869, 186)
        Me.GrdCtlProfil.TabIndex = 2
        Me.GrdCtlProfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrdVwProfil})
        '
        'GrdVwProfil
        '
        Me.GrdVwProfil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCodeProfil, Me.colNomProfil, Me.coltactilVente, Me.coltactilAchat})
        Me.GrdVwProfil.GridControl = Me.GrdCtlProfil
        Me.GrdVwProfil.Name = "GrdVwProfil"
        '
        'colCodeProfil
        '
        Me.colCodeProfil.ColumnEdit = Me.RptTixtInt
        Me.colCodeProfil.FieldName = "CodeProfil"
        Me.colCodeProfil.Name = "colCodeProfil"
        Me.colCodeProfil.Visible = True
        Me.colCodeProfil.VisibleIndex = 0
        Me.colCodeProfil.Width = 97
        '
        'RptTixtInt
        '
        Me.RptTixtInt.AutoHeight = False
        Me.RptTixtInt.Mask.EditMask = "n0"
        Me.RptTixtInt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptTixtInt.Name = "RptTixtInt"
        '
        'colNomProfil
        '
        Me.colNomProfil.ColumnEdit = Me.RptTxt50
        Me.colNomProfil.FieldName = "NomProfil"
        Me.colNomProfil.Name = "colNomProfil"
        Me.colNomProfil.Visible = True
        Me.colNomProfil.VisibleIndex = 1
        Me.colNomProfil.Width = 662
        '
        'RptTxt50
        '
        Me.RptTxt50.AutoHeight = False
        Me.RptTxt50.MaxLength = 50
        Me.RptTxt50.Name = "RptTxt50"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 488)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(869, 44)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(869, 50)
        Me.PanelControl1.TabIndex = 0
        '
        'XpCollMenuProfil
        '
        Me.XpCollMenuProfil.ObjectType = GetType(ORDER.MENU_PROFIL)
        Me.XpCollMenuProfil.Session = Me.UnitOfWork1
        '
        'XpViewMenu
        '
        Me.XpViewMenu.ObjectType = GetType(ORDER.MENU)
        Me.XpViewMenu.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("menuItem", DevExpress.Xpo.SortDirection.None, "[menuItem]", False, True), New DevExpress.Xpo.ViewProperty("menuLibelle", DevExpress.Xpo.SortDirection.None, "[menuLibelle]", False, True)})
        Me.XpViewMenu.Session = Me.UnitOfWork1
        Me.XpViewMenu.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[menuLibelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'GridCtrlDroits
        '
        Me.GridCtrlDroits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridCtrlDroits.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridCtrlDroits.DataSource = Me.XpCollMenuProfil
        Me.GridCtrlDroits.Location = New System.Drawing.Point(0, 267)
        Me.GridCtrlDroits.MainView = Me.GridViewMenu
        Me.GridCtrlDroits.Name = "GridCtrlDroits"
        Me.GridCtrlDroits.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpMenu, Me.RepositoryItemColorPickEdit1})
        Me.GridCtrlDroits.Size = New System.Drawing.Size(869, 225)
        Me.GridCtrlDroits.TabIndex = 3
        Me.GridCtrlDroits.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMenu})
        '
        'GridViewMenu
        '
        Me.GridViewMenu.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcodeMenuProfil, Me.colOrdreTuile, Me.colmenuItem, Me.colcodeProfil1, Me.colactif, Me.colCouleurTuile})
        Me.GridViewMenu.GridControl = Me.GridCtrlDroits
        Me.GridViewMenu.Name = "GridViewMenu"
        Me.GridViewMenu.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colmenuItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colcodeMenuProfil
        '
        Me.colcodeMenuProfil.FieldName = "codeMenuProfil"
        Me.colcodeMenuProfil.Name = "colcodeMenuProfil"
        Me.colcodeMenuProfil.OptionsColumn.AllowEdit = False
        Me.colcodeMenuProfil.OptionsColumn.ReadOnly = True
        Me.colcodeMenuProfil.Width = 387
        '
        'colOrdreTuile
        '
        Me.colOrdreTuile.FieldName = "OrdreTuile"
        Me.colOrdreTuile.Name = "colOrdreTuile"
        Me.colOrdreTuile.Visible = True
        Me.colOrdreTuile.VisibleIndex = 2
        Me.colOrdreTuile.Width = 49
        '
        'colmenuItem
        '
        Me.colmenuItem.ColumnEdit = Me.RptLkpMenu
        Me.colmenuItem.FieldName = "menuItem"
        Me.colmenuItem.Name = "colmenuItem"
        Me.colmenuItem.OptionsColumn.AllowEdit = False
        Me.colmenuItem.OptionsColumn.ReadOnly = True
        Me.colmenuItem.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.colmenuItem.Visible = True
        Me.colmenuItem.VisibleIndex = 1
        Me.colmenuItem.Width = 648
        '
        'RptLkpMenu
        '
        Me.RptLkpMenu.AutoHeight = False
        Me.RptLkpMenu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpMenu.DataSource = Me.XpViewMenu
        Me.RptLkpMenu.DisplayMember = "menuLibelle"
        Me.RptLkpMenu.Name = "RptLkpMenu"
        Me.RptLkpMenu.ShowFooter = False
        Me.RptLkpMenu.ShowHeader = False
        Me.RptLkpMenu.ShowLines = False
        Me.RptLkpMenu.ValueMember = "menuItem"
        '
        'colcodeProfil1
        '
        Me.colcodeProfil1.FieldName = "codeProfil"
        Me.colcodeProfil1.Name = "colcodeProfil1"
        Me.colcodeProfil1.OptionsColumn.AllowEdit = False
        Me.colcodeProfil1.OptionsColumn.ReadOnly = True
        Me.colcodeProfil1.Width = 390
        '
        'colactif
        '
        Me.colactif.FieldName = "actif"
        Me.colactif.Name = "colactif"
        Me.colactif.Visible = True
        Me.colactif.VisibleIndex = 0
        Me.colactif.Width = 52
        '
        'colCouleurTuile
        '
        Me.colCouleurTuile.ColumnEdit = Me.RepositoryItemColorPickEdit1
        Me.colCouleurTuile.FieldName = "CouleurTuile"
        Me.colCouleurTuile.Name = "colCouleurTuile"
        Me.colCouleurTuile.Visible = True
        Me.colCouleurTuile.VisibleIndex = 3
        Me.colCouleurTuile.Width = 102
        '
        'RepositoryItemColorPickEdit1
        '
        Me.RepositoryItemColorPickEdit1.AutoHeight = False
        Me.RepositoryItemColorPickEdit1.AutomaticColor = System.Drawing.Color.Black
        Me.RepositoryItemColorPickEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorPickEdit1.Name = "RepositoryItemColorPickEdit1"
        Me.RepositoryItemColorPickEdit1.StoreColorAsInteger = True
        '
        'CheckCocherDecocher
        '
        Me.CheckCocherDecocher.Location = New System.Drawing.Point(40, 242)
        Me.CheckCocherDecocher.Name = "CheckCocherDecocher"
        Me.CheckCocherDecocher.Properties.Caption = "Cocher/Décocher tout"
        Me.CheckCocherDecocher.Size = New System.Drawing.Size(144, 18)
        Me.CheckCocherDecocher.TabIndex = 4
        '
        'coltactilAchat
        '
        Me.coltactilAchat.FieldName = "tactilAchat"
        Me.coltactilAchat.Name = "coltactilAchat"
        '
        'coltactilVente
        '
        Me.coltactilVente.FieldName = "tactilVente"
        Me.coltactilVente.Name = "coltactilVente"
        '
        'XProfilUtilisateur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 532)
        Me.Controls.Add(Me.CheckCocherDecocher)
        Me.Controls.Add(Me.GridCtrlDroits)
        Me.Controls.Add(Me.GrdCtlProfil)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XProfilUtilisateur"
        Me.Text = "Profil utilisateur"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdVwProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTixtInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxt50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollMenuProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpViewMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCtrlDroits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckCocherDecocher.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollProfil As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlProfil As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrdVwProfil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCodeProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTixtInt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RptTxt50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollMenuProfil As DevExpress.Xpo.XPCollection
    Friend WithEvents XpViewMenu As DevExpress.Xpo.XPView
    Friend WithEvents GridCtrlDroits As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMenu As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcodeMenuProfil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmenuItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcodeProfil1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkpMenu As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colactif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckCocherDecocher As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colOrdreTuile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCouleurTuile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemColorPickEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
    Friend WithEvents coltactilVente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltactilAchat As DevExpress.XtraGrid.Columns.GridColumn
End Class
