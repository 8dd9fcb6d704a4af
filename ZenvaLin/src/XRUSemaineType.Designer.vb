<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUSemaineType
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
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtrlSemaine = New DevExpress.XtraGrid.GridControl()
        Me.XpCollSemaineType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvSemaine = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colts_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colts_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colts_codeLanlevel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdCtlParam = New DevExpress.XtraGrid.GridControl()
        Me.XpCollParam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvParam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsp_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnumJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptImgCmbJour = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.collibJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colheureFinCde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colnumJourCde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collibJourCde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldelaiJourLiv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GrilleSemaine = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GrilleParam = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlSemaine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSemaineType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvSemaine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptImgCmbJour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrilleSemaine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrilleParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1011, 96)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'GrdCtrlSemaine
        '
        Me.GrdCtrlSemaine.DataSource = Me.XpCollSemaineType
        Me.GrdCtrlSemaine.Location = New System.Drawing.Point(12, 12)
        Me.GrdCtrlSemaine.MainView = Me.GrvSemaine
        Me.GrdCtrlSemaine.MenuManager = Me.RibbonControl1
        Me.GrdCtrlSemaine.Name = "GrdCtrlSemaine"
        Me.GrdCtrlSemaine.Size = New System.Drawing.Size(424, 266)
        Me.GrdCtrlSemaine.TabIndex = 1
        Me.GrdCtrlSemaine.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvSemaine})
        '
        'XpCollSemaineType
        '
        Me.XpCollSemaineType.ObjectType = GetType(ZenvaLin.ORDER.SEMAINE_TYPE)
        Me.XpCollSemaineType.Session = Me.UnitOfWork1
        '
        'GrvSemaine
        '
        Me.GrvSemaine.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colts_code, Me.colts_libelle, Me.colts_codeLanlevel})
        Me.GrvSemaine.GridControl = Me.GrdCtrlSemaine
        Me.GrvSemaine.Name = "GrvSemaine"
        '
        'colts_code
        '
        Me.colts_code.FieldName = "ts_code"
        Me.colts_code.Name = "colts_code"
        Me.colts_code.OptionsColumn.AllowEdit = False
        Me.colts_code.OptionsColumn.ReadOnly = True
        Me.colts_code.Visible = True
        Me.colts_code.VisibleIndex = 0
        Me.colts_code.Width = 170
        '
        'colts_libelle
        '
        Me.colts_libelle.FieldName = "ts_libelle"
        Me.colts_libelle.Name = "colts_libelle"
        Me.colts_libelle.Visible = True
        Me.colts_libelle.VisibleIndex = 1
        Me.colts_libelle.Width = 1087
        '
        'colts_codeLanlevel
        '
        Me.colts_codeLanlevel.FieldName = "ts_codeScavo"
        Me.colts_codeLanlevel.Name = "colts_codeLanlevel"
        Me.colts_codeLanlevel.Visible = True
        Me.colts_codeLanlevel.VisibleIndex = 2
        Me.colts_codeLanlevel.Width = 323
        '
        'GrdCtlParam
        '
        Me.GrdCtlParam.DataSource = Me.XpCollParam
        Me.GrdCtlParam.Location = New System.Drawing.Point(440, 12)
        Me.GrdCtlParam.MainView = Me.GrvParam
        Me.GrdCtlParam.MenuManager = Me.RibbonControl1
        Me.GrdCtlParam.Name = "GrdCtlParam"
        Me.GrdCtlParam.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptImgCmbJour, Me.RptTime})
        Me.GrdCtlParam.Size = New System.Drawing.Size(559, 266)
        Me.GrdCtlParam.TabIndex = 3
        Me.GrdCtlParam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvParam})
        '
        'XpCollParam
        '
        Me.XpCollParam.CriteriaString = "[sp_code] = -1"
        Me.XpCollParam.ObjectType = GetType(ZenvaLin.ORDER.SEMAINE_PARAM)
        Me.XpCollParam.Session = Me.UnitOfWork1
        '
        'GrvParam
        '
        Me.GrvParam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsp_code, Me.GridColumn2, Me.colnumJour, Me.collibJour, Me.colheureFinCde, Me.colnumJourCde, Me.collibJourCde, Me.coldelaiJourLiv})
        Me.GrvParam.GridControl = Me.GrdCtlParam
        Me.GrvParam.Name = "GrvParam"
        '
        'colsp_code
        '
        Me.colsp_code.FieldName = "sp_code"
        Me.colsp_code.Name = "colsp_code"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "ts_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colnumJour
        '
        Me.colnumJour.ColumnEdit = Me.RptImgCmbJour
        Me.colnumJour.FieldName = "numJour"
        Me.colnumJour.Name = "colnumJour"
        Me.colnumJour.Visible = True
        Me.colnumJour.VisibleIndex = 0
        '
        'RptImgCmbJour
        '
        Me.RptImgCmbJour.AutoHeight = False
        Me.RptImgCmbJour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptImgCmbJour.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Lundi", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mardi", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mercredi", 3, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Jeudi", 4, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Vendredi", 5, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Samedi", 6, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Dimanche", 7, -1)})
        Me.RptImgCmbJour.Name = "RptImgCmbJour"
        '
        'collibJour
        '
        Me.collibJour.FieldName = "libJour"
        Me.collibJour.Name = "collibJour"
        '
        'colheureFinCde
        '
        Me.colheureFinCde.ColumnEdit = Me.RptTime
        Me.colheureFinCde.FieldName = "heureFinCde"
        Me.colheureFinCde.Name = "colheureFinCde"
        Me.colheureFinCde.Visible = True
        Me.colheureFinCde.VisibleIndex = 1
        '
        'RptTime
        '
        Me.RptTime.AutoHeight = False
        Me.RptTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptTime.Name = "RptTime"
        '
        'colnumJourCde
        '
        Me.colnumJourCde.ColumnEdit = Me.RptImgCmbJour
        Me.colnumJourCde.FieldName = "numJourCde"
        Me.colnumJourCde.Name = "colnumJourCde"
        Me.colnumJourCde.Visible = True
        Me.colnumJourCde.VisibleIndex = 2
        '
        'collibJourCde
        '
        Me.collibJourCde.FieldName = "libJourCde"
        Me.collibJourCde.Name = "collibJourCde"
        '
        'coldelaiJourLiv
        '
        Me.coldelaiJourLiv.FieldName = "delaiJourLiv"
        Me.coldelaiJourLiv.Name = "coldelaiJourLiv"
        Me.coldelaiJourLiv.Visible = True
        Me.coldelaiJourLiv.VisibleIndex = 3
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GrdCtrlSemaine)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlParam)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1059, 138, 650, 400)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1011, 290)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GrilleSemaine, Me.GrilleParam})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1011, 290)
        Me.Root.TextVisible = False
        '
        'GrilleSemaine
        '
        Me.GrilleSemaine.Control = Me.GrdCtrlSemaine
        Me.GrilleSemaine.Location = New System.Drawing.Point(0, 0)
        Me.GrilleSemaine.Name = "GrilleSemaine"
        Me.GrilleSemaine.Size = New System.Drawing.Size(428, 270)
        Me.GrilleSemaine.TextSize = New System.Drawing.Size(0, 0)
        Me.GrilleSemaine.TextVisible = False
        '
        'GrilleParam
        '
        Me.GrilleParam.Control = Me.GrdCtlParam
        Me.GrilleParam.Location = New System.Drawing.Point(428, 0)
        Me.GrilleParam.Name = "GrilleParam"
        Me.GrilleParam.Size = New System.Drawing.Size(563, 270)
        Me.GrilleParam.TextSize = New System.Drawing.Size(0, 0)
        Me.GrilleParam.TextVisible = False
        '
        'XRUSemaineType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 386)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUSemaineType"
        Me.Text = "Semaine type"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlSemaine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSemaineType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvSemaine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptImgCmbJour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleSemaine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents GrdCtrlSemaine As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvSemaine As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollSemaineType As DevExpress.Xpo.XPCollection
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colts_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colts_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colts_codeLanlevel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdCtlParam As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvParam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GrilleSemaine As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GrilleParam As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollParam As DevExpress.Xpo.XPCollection
    Friend WithEvents colsp_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnumJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptImgCmbJour As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents collibJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colheureFinCde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents colnumJourCde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collibJourCde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldelaiJourLiv As DevExpress.XtraGrid.Columns.GridColumn
End Class
