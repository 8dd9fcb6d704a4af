<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUCategorieComptable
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
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlCateg = New DevExpress.XtraGrid.GridControl()
        Me.XpCollCateg = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvCateg = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpTypeCateg = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollTypeCateg = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colcco_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpTva = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollTVA = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colcco_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_franchise = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_comptePort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_compteRemise = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_compteParDefaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_compteEscompte = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcco_webDefaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpTypeCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollTypeCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpTva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollTVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnAjouter, Me.BarBtnSupprimer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(546, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 2
        Me.BarBtnFermer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 3
        Me.BarBtnAjouter.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.actions_addcircled
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 4
        Me.BarBtnSupprimer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.actions_deletecircled
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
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
        'GrdCtlCateg
        '
        Me.GrdCtlCateg.DataSource = Me.XpCollCateg
        Me.GrdCtlCateg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlCateg.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlCateg.MainView = Me.GrvCateg
        Me.GrdCtlCateg.MenuManager = Me.RibbonControl1
        Me.GrdCtlCateg.Name = "GrdCtlCateg"
        Me.GrdCtlCateg.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpTypeCateg, Me.RptLkUpTva, Me.RptCheck})
        Me.GrdCtlCateg.Size = New System.Drawing.Size(546, 294)
        Me.GrdCtlCateg.TabIndex = 1
        Me.GrdCtlCateg.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvCateg})
        '
        'XpCollCateg
        '
        Me.XpCollCateg.ObjectType = GetType(ZenvaLin.ORDER.CATEGORIE_COMPTABLE)
        Me.XpCollCateg.Session = Me.UnitOfWork1
        '
        'GrvCateg
        '
        Me.GrvCateg.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.colcco_libelle, Me.GridColumn4, Me.colcco_ordre, Me.colcco_franchise, Me.colcco_comptePort, Me.colcco_compteRemise, Me.colcco_compteParDefaut, Me.colcco_compteEscompte, Me.colcco_user, Me.colcco_dateCreation, Me.colcco_dateModif, Me.colcco_code, Me.colcco_webDefaut})
        Me.GrvCateg.GridControl = Me.GrdCtlCateg
        Me.GrvCateg.Name = "GrvCateg"
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RptLkUpTypeCateg
        Me.GridColumn2.FieldName = "tyc_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'RptLkUpTypeCateg
        '
        Me.RptLkUpTypeCateg.AutoHeight = False
        Me.RptLkUpTypeCateg.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpTypeCateg.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tyc_libelle", "Type", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpTypeCateg.DataSource = Me.XpCollTypeCateg
        Me.RptLkUpTypeCateg.DisplayMember = "tyc_libelle"
        Me.RptLkUpTypeCateg.Name = "RptLkUpTypeCateg"
        Me.RptLkUpTypeCateg.NullText = "-"
        Me.RptLkUpTypeCateg.ValueMember = "tyc_code"
        '
        'XpCollTypeCateg
        '
        Me.XpCollTypeCateg.ObjectType = GetType(ZenvaLin.ORDER.TYPE_CATEGORIE_COMPTABLE)
        Me.XpCollTypeCateg.Session = Me.UnitOfWork1
        '
        'colcco_libelle
        '
        Me.colcco_libelle.FieldName = "cco_libelle"
        Me.colcco_libelle.Name = "colcco_libelle"
        Me.colcco_libelle.Visible = True
        Me.colcco_libelle.VisibleIndex = 0
        '
        'GridColumn4
        '
        Me.GridColumn4.ColumnEdit = Me.RptLkUpTva
        Me.GridColumn4.FieldName = "tva_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'RptLkUpTva
        '
        Me.RptLkUpTva.AutoHeight = False
        Me.RptLkUpTva.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpTva.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tva_libelle", "TVA", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpTva.DataSource = Me.XpCollTVA
        Me.RptLkUpTva.DisplayMember = "tva_libelle"
        Me.RptLkUpTva.Name = "RptLkUpTva"
        Me.RptLkUpTva.NullText = "-"
        Me.RptLkUpTva.ValueMember = "tva_code"
        '
        'XpCollTVA
        '
        Me.XpCollTVA.ObjectType = GetType(ZenvaLin.ORDER.TVA)
        Me.XpCollTVA.Session = Me.UnitOfWork1
        '
        'colcco_ordre
        '
        Me.colcco_ordre.FieldName = "cco_ordre"
        Me.colcco_ordre.Name = "colcco_ordre"
        Me.colcco_ordre.Visible = True
        Me.colcco_ordre.VisibleIndex = 4
        '
        'colcco_franchise
        '
        Me.colcco_franchise.FieldName = "cco_franchise"
        Me.colcco_franchise.Name = "colcco_franchise"
        '
        'colcco_comptePort
        '
        Me.colcco_comptePort.FieldName = "cco_comptePort"
        Me.colcco_comptePort.Name = "colcco_comptePort"
        '
        'colcco_compteRemise
        '
        Me.colcco_compteRemise.FieldName = "cco_compteRemise"
        Me.colcco_compteRemise.Name = "colcco_compteRemise"
        '
        'colcco_compteParDefaut
        '
        Me.colcco_compteParDefaut.FieldName = "cco_compteParDefaut"
        Me.colcco_compteParDefaut.Name = "colcco_compteParDefaut"
        Me.colcco_compteParDefaut.Visible = True
        Me.colcco_compteParDefaut.VisibleIndex = 3
        '
        'colcco_compteEscompte
        '
        Me.colcco_compteEscompte.FieldName = "cco_compteEscompte"
        Me.colcco_compteEscompte.Name = "colcco_compteEscompte"
        '
        'colcco_user
        '
        Me.colcco_user.FieldName = "cco_user"
        Me.colcco_user.Name = "colcco_user"
        '
        'colcco_dateCreation
        '
        Me.colcco_dateCreation.FieldName = "cco_dateCreation"
        Me.colcco_dateCreation.Name = "colcco_dateCreation"
        '
        'colcco_dateModif
        '
        Me.colcco_dateModif.FieldName = "cco_dateModif"
        Me.colcco_dateModif.Name = "colcco_dateModif"
        '
        'colcco_code
        '
        Me.colcco_code.FieldName = "cco_code"
        Me.colcco_code.Name = "colcco_code"
        '
        'colcco_webDefaut
        '
        Me.colcco_webDefaut.ColumnEdit = Me.RptCheck
        Me.colcco_webDefaut.FieldName = "cco_webDefaut"
        Me.colcco_webDefaut.Name = "colcco_webDefaut"
        '
        'RptCheck
        '
        Me.RptCheck.AutoHeight = False
        Me.RptCheck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.RptCheck.Name = "RptCheck"
        '
        'XRUCategorieComptable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 390)
        Me.Controls.Add(Me.GrdCtlCateg)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUCategorieComptable"
        Me.Text = "Catégorie Comptable"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpTypeCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTypeCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpTva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlCateg As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvCateg As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollCateg As DevExpress.Xpo.XPCollection
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colcco_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_comptePort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_compteRemise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_compteParDefaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_compteEscompte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_franchise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcco_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RptLkUpTypeCateg As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollTypeCateg As DevExpress.Xpo.XPCollection
    Friend WithEvents RptLkUpTva As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollTVA As DevExpress.Xpo.XPCollection
    Friend WithEvents colcco_webDefaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
