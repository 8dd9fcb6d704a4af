<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUConditionType
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XpCollCondiType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlCondiType = New DevExpress.XtraGrid.GridControl()
        Me.GrvCondiType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcte_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcte_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcte_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcte_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcte_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollCondiType
        '
        Me.XpCollCondiType.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_TYPE)
        Me.XpCollCondiType.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnAjouter, Me.BarBtnSupprimer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(471, 96)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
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
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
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
        'GrdCtlCondiType
        '
        Me.GrdCtlCondiType.DataSource = Me.XpCollCondiType
        Me.GrdCtlCondiType.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrdCtlCondiType.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlCondiType.MainView = Me.GrvCondiType
        Me.GrdCtlCondiType.MenuManager = Me.RibbonControl1
        Me.GrdCtlCondiType.Name = "GrdCtlCondiType"
        Me.GrdCtlCondiType.Size = New System.Drawing.Size(334, 249)
        Me.GrdCtlCondiType.TabIndex = 1
        Me.GrdCtlCondiType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvCondiType})
        '
        'GrvCondiType
        '
        Me.GrvCondiType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcte_code, Me.colcte_libelle, Me.colcte_user, Me.colcte_dateCreation, Me.colcte_dateModif})
        Me.GrvCondiType.GridControl = Me.GrdCtlCondiType
        Me.GrvCondiType.Name = "GrvCondiType"
        '
        'colcte_code
        '
        Me.colcte_code.FieldName = "cte_code"
        Me.colcte_code.Name = "colcte_code"
        Me.colcte_code.Visible = True
        Me.colcte_code.VisibleIndex = 1
        '
        'colcte_libelle
        '
        Me.colcte_libelle.FieldName = "cte_libelle"
        Me.colcte_libelle.Name = "colcte_libelle"
        Me.colcte_libelle.Visible = True
        Me.colcte_libelle.VisibleIndex = 0
        '
        'colcte_user
        '
        Me.colcte_user.FieldName = "cte_user"
        Me.colcte_user.Name = "colcte_user"
        '
        'colcte_dateCreation
        '
        Me.colcte_dateCreation.FieldName = "cte_dateCreation"
        Me.colcte_dateCreation.Name = "colcte_dateCreation"
        '
        'colcte_dateModif
        '
        Me.colcte_dateModif.FieldName = "cte_dateModif"
        Me.colcte_dateModif.Name = "colcte_dateModif"
        '
        'XRUConditionType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 345)
        Me.Controls.Add(Me.GrdCtlCondiType)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUConditionType"
        Me.Text = "Condition Type"
        CType(Me.XpCollCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollCondiType As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlCondiType As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvCondiType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colcte_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcte_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcte_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcte_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcte_dateModif As DevExpress.XtraGrid.Columns.GridColumn
End Class
