<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUTypeModeReglement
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
        Me.XpCollTypeRegl = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlType = New DevExpress.XtraGrid.GridControl()
        Me.GrvType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colmrt_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmrt_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmrt_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmrt_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmrt_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollTypeRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollTypeRegl
        '
        Me.XpCollTypeRegl.ObjectType = GetType(ZenvaLin.ORDER.MODE_REGLEMENT_TYPE)
        Me.XpCollTypeRegl.Session = Me.UnitOfWork1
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
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.[Show]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(635, 96)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 2
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 3
        Me.BarBtnAjouter.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 4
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
        'GrdCtlType
        '
        Me.GrdCtlType.DataSource = Me.XpCollTypeRegl
        Me.GrdCtlType.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrdCtlType.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlType.MainView = Me.GrvType
        Me.GrdCtlType.MenuManager = Me.RibbonControl1
        Me.GrdCtlType.Name = "GrdCtlType"
        Me.GrdCtlType.Size = New System.Drawing.Size(278, 378)
        Me.GrdCtlType.TabIndex = 1
        Me.GrdCtlType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvType})
        '
        'GrvType
        '
        Me.GrvType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colmrt_code, Me.colmrt_libelle, Me.colmrt_user, Me.colmrt_dateCreation, Me.colmrt_dateModif})
        Me.GrvType.GridControl = Me.GrdCtlType
        Me.GrvType.Name = "GrvType"
        '
        'colmrt_code
        '
        Me.colmrt_code.FieldName = "mrt_code"
        Me.colmrt_code.Name = "colmrt_code"
        '
        'colmrt_libelle
        '
        Me.colmrt_libelle.FieldName = "mrt_libelle"
        Me.colmrt_libelle.Name = "colmrt_libelle"
        Me.colmrt_libelle.Visible = True
        Me.colmrt_libelle.VisibleIndex = 0
        '
        'colmrt_user
        '
        Me.colmrt_user.FieldName = "mrt_user"
        Me.colmrt_user.Name = "colmrt_user"
        '
        'colmrt_dateCreation
        '
        Me.colmrt_dateCreation.FieldName = "mrt_dateCreation"
        Me.colmrt_dateCreation.Name = "colmrt_dateCreation"
        '
        'colmrt_dateModif
        '
        Me.colmrt_dateModif.FieldName = "mrt_dateModif"
        Me.colmrt_dateModif.Name = "colmrt_dateModif"
        '
        'XRUTypeModeReglement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 474)
        Me.Controls.Add(Me.GrdCtlType)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUTypeModeReglement"
        Me.Text = "Type Mode Règlement"
        CType(Me.XpCollTypeRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XpCollTypeRegl As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlType As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colmrt_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmrt_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmrt_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmrt_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmrt_dateModif As DevExpress.XtraGrid.Columns.GridColumn
End Class
