<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUArticleEtape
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
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GridCtlEtape = New DevExpress.XtraGrid.GridControl()
        Me.XpCollEtape = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvEtape = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colarte_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colarte_etape = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colarte_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colarte_couleur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemColorPickEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        Me.colarte_controleQte = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colarte_couleurPolice = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCtlEtape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollEtape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvEtape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(598, 96)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 2
        Me.BarBtnSupprimer.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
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
        'GridCtlEtape
        '
        Me.GridCtlEtape.DataSource = Me.XpCollEtape
        Me.GridCtlEtape.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCtlEtape.Location = New System.Drawing.Point(0, 96)
        Me.GridCtlEtape.MainView = Me.GrvEtape
        Me.GridCtlEtape.MenuManager = Me.RibbonControl1
        Me.GridCtlEtape.Name = "GridCtlEtape"
        Me.GridCtlEtape.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorPickEdit1, Me.RptCheck})
        Me.GridCtlEtape.Size = New System.Drawing.Size(598, 344)
        Me.GridCtlEtape.TabIndex = 1
        Me.GridCtlEtape.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvEtape})
        '
        'XpCollEtape
        '
        Me.XpCollEtape.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_ETAPE)
        Me.XpCollEtape.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvEtape
        '
        Me.GrvEtape.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colarte_code, Me.colarte_etape, Me.colarte_ordre, Me.colarte_couleur, Me.colarte_controleQte, Me.colarte_couleurPolice})
        Me.GrvEtape.GridControl = Me.GridCtlEtape
        Me.GrvEtape.Name = "GrvEtape"
        Me.GrvEtape.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colarte_code, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colarte_ordre, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colarte_code
        '
        Me.colarte_code.FieldName = "arte_code"
        Me.colarte_code.Name = "colarte_code"
        '
        'colarte_etape
        '
        Me.colarte_etape.FieldName = "arte_etape"
        Me.colarte_etape.Name = "colarte_etape"
        Me.colarte_etape.Visible = True
        Me.colarte_etape.VisibleIndex = 0
        Me.colarte_etape.Width = 548
        '
        'colarte_ordre
        '
        Me.colarte_ordre.FieldName = "arte_ordre"
        Me.colarte_ordre.Name = "colarte_ordre"
        Me.colarte_ordre.Visible = True
        Me.colarte_ordre.VisibleIndex = 2
        Me.colarte_ordre.Width = 118
        '
        'colarte_couleur
        '
        Me.colarte_couleur.ColumnEdit = Me.RepositoryItemColorPickEdit1
        Me.colarte_couleur.FieldName = "arte_couleur"
        Me.colarte_couleur.Name = "colarte_couleur"
        Me.colarte_couleur.Visible = True
        Me.colarte_couleur.VisibleIndex = 3
        Me.colarte_couleur.Width = 247
        '
        'RepositoryItemColorPickEdit1
        '
        Me.RepositoryItemColorPickEdit1.AutoHeight = False
        Me.RepositoryItemColorPickEdit1.AutomaticColor = System.Drawing.Color.Black
        Me.RepositoryItemColorPickEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorPickEdit1.Name = "RepositoryItemColorPickEdit1"
        Me.RepositoryItemColorPickEdit1.StoreColorAsInteger = True
        '
        'colarte_controleQte
        '
        Me.colarte_controleQte.ColumnEdit = Me.RptCheck
        Me.colarte_controleQte.FieldName = "arte_controleQte"
        Me.colarte_controleQte.Name = "colarte_controleQte"
        Me.colarte_controleQte.Visible = True
        Me.colarte_controleQte.VisibleIndex = 1
        Me.colarte_controleQte.Width = 179
        '
        'RptCheck
        '
        Me.RptCheck.AutoHeight = False
        Me.RptCheck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.RptCheck.DisplayValueChecked = "True"
        Me.RptCheck.DisplayValueUnchecked = "False"
        Me.RptCheck.Name = "RptCheck"
        '
        'colarte_couleurPolice
        '
        Me.colarte_couleurPolice.ColumnEdit = Me.RepositoryItemColorPickEdit1
        Me.colarte_couleurPolice.FieldName = "arte_couleurPolice"
        Me.colarte_couleurPolice.Name = "colarte_couleurPolice"
        Me.colarte_couleurPolice.Visible = True
        Me.colarte_couleurPolice.VisibleIndex = 4
        Me.colarte_couleurPolice.Width = 283
        '
        'XRUArticleEtape
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 440)
        Me.Controls.Add(Me.GridCtlEtape)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUArticleEtape"
        Me.Text = "Etapes"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCtlEtape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollEtape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvEtape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridCtlEtape As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvEtape As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollEtape As DevExpress.Xpo.XPCollection
    Friend WithEvents colarte_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colarte_etape As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colarte_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colarte_couleur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemColorPickEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
    Friend WithEvents colarte_controleQte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colarte_couleurPolice As DevExpress.XtraGrid.Columns.GridColumn
End Class
