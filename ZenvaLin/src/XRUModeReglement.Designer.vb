<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUModeReglement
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
        Me.XpCollModeRegl = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnTypeReglement = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGrpAction = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtrlModeRegl = New DevExpress.XtraGrid.GridControl()
        Me.GrvModeRegl = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colmre_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colmre_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmre_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmre_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmre_code = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollModeRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlModeRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvModeRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollModeRegl
        '
        Me.XpCollModeRegl.ObjectType = GetType(ORDER.MODE_REGLEMENT)
        Me.XpCollModeRegl.Session = Me.UnitOfWork1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnTypeReglement})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(686, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 2
        Me.BarBtnAjouter.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 3
        Me.BarBtnSupprimer.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'BarBtnTypeReglement
        '
        Me.BarBtnTypeReglement.Caption = "Type de réglement"
        Me.BarBtnTypeReglement.Id = 4
        Me.BarBtnTypeReglement.ImageOptions.SvgImage = My.Resources.Resources.bo_contract
        Me.BarBtnTypeReglement.Name = "BarBtnTypeReglement"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGrpAction, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonGrpAction
        '
        Me.RibbonGrpAction.AllowTextClipping = False
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonGrpAction.ItemLinks.Add(Me.BarBtnTypeReglement)
        Me.RibbonGrpAction.Name = "RibbonGrpAction"
        Me.RibbonGrpAction.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'GrdCtrlModeRegl
        '
        Me.GrdCtrlModeRegl.DataSource = Me.XpCollModeRegl
        Me.GrdCtrlModeRegl.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrdCtrlModeRegl.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtrlModeRegl.MainView = Me.GrvModeRegl
        Me.GrdCtrlModeRegl.MenuManager = Me.RibbonControl1
        Me.GrdCtrlModeRegl.Name = "GrdCtrlModeRegl"
        Me.GrdCtrlModeRegl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpType})
        Me.GrdCtrlModeRegl.Size = New System.Drawing.Size(400, 328)
        Me.GrdCtrlModeRegl.TabIndex = 1
        Me.GrdCtrlModeRegl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvModeRegl})
        '
        'GrvModeRegl
        '
        Me.GrvModeRegl.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colmre_libelle, Me.GridColumn2, Me.colmre_user, Me.colmre_dateCreation, Me.colmre_dateModif, Me.colmre_code})
        Me.GrvModeRegl.GridControl = Me.GrdCtrlModeRegl
        Me.GrvModeRegl.Name = "GrvModeRegl"
        '
        'colmre_libelle
        '
        Me.colmre_libelle.FieldName = "mre_libelle"
        Me.colmre_libelle.Name = "colmre_libelle"
        Me.colmre_libelle.Visible = True
        Me.colmre_libelle.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RptLkUpType
        Me.GridColumn2.FieldName = "mrt_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'RptLkUpType
        '
        Me.RptLkUpType.AutoHeight = False
        Me.RptLkUpType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("mrt_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpType.DataSource = Me.XpCollType
        Me.RptLkUpType.DisplayMember = "mrt_libelle"
        Me.RptLkUpType.Name = "RptLkUpType"
        Me.RptLkUpType.NullText = "-"
        Me.RptLkUpType.ValueMember = "mrt_code"
        '
        'XpCollType
        '
        Me.XpCollType.ObjectType = GetType(ORDER.MODE_REGLEMENT_TYPE)
        Me.XpCollType.Session = Me.UnitOfWork1
        '
        'colmre_user
        '
        Me.colmre_user.FieldName = "mre_user"
        Me.colmre_user.Name = "colmre_user"
        '
        'colmre_dateCreation
        '
        Me.colmre_dateCreation.FieldName = "mre_dateCreation"
        Me.colmre_dateCreation.Name = "colmre_dateCreation"
        '
        'colmre_dateModif
        '
        Me.colmre_dateModif.FieldName = "mre_dateModif"
        Me.colmre_dateModif.Name = "colmre_dateModif"
        '
        'colmre_code
        '
        Me.colmre_code.FieldName = "mre_code"
        Me.colmre_code.Name = "colmre_code"
        '
        'XRUModeReglement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 424)
        Me.Controls.Add(Me.GrdCtrlModeRegl)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUModeReglement"
        Me.Text = "Mode de Règlement"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollModeRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlModeRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvModeRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollModeRegl As DevExpress.Xpo.XPCollection
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonGrpAction As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtrlModeRegl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvModeRegl As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colmre_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollType As DevExpress.Xpo.XPCollection
    Friend WithEvents colmre_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmre_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmre_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmre_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnTypeReglement As DevExpress.XtraBars.BarButtonItem
End Class
