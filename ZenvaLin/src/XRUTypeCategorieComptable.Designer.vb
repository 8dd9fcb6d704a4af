<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUTypeCategorieComptable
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
        Me.XpCollType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlType = New DevExpress.XtraGrid.GridControl()
        Me.GrvType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coltyc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltyc_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltyc_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltyc_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltyc_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollType
        '
        Me.XpCollType.ObjectType = GetType(ORDER.TYPE_CATEGORIE_COMPTABLE)
        Me.XpCollType.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'RibbonControl1
        '
        '
        '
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
        Me.RibbonControl1.Size = New System.Drawing.Size(504, 96)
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
        'GrdCtlType
        '
        Me.GrdCtlType.DataSource = Me.XpCollType
        Me.GrdCtlType.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrdCtlType.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlType.MainView = Me.GrvType
        Me.GrdCtlType.MenuManager = Me.RibbonControl1
        Me.GrdCtlType.Name = "GrdCtlType"
        Me.GrdCtlType.Size = New System.Drawing.Size(262, 292)
        Me.GrdCtlType.TabIndex = 1
        Me.GrdCtlType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvType})
        '
        'GrvType
        '
        Me.GrvType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coltyc_code, Me.coltyc_libelle, Me.coltyc_user, Me.coltyc_dateCreation, Me.coltyc_dateModif})
        Me.GrvType.GridControl = Me.GrdCtlType
        Me.GrvType.Name = "GrvType"
        '
        'coltyc_code
        '
        Me.coltyc_code.FieldName = "tyc_code"
        Me.coltyc_code.Name = "coltyc_code"
        '
        'coltyc_libelle
        '
        Me.coltyc_libelle.FieldName = "tyc_libelle"
        Me.coltyc_libelle.Name = "coltyc_libelle"
        Me.coltyc_libelle.Visible = True
        Me.coltyc_libelle.VisibleIndex = 0
        '
        'coltyc_user
        '
        Me.coltyc_user.FieldName = "tyc_user"
        Me.coltyc_user.Name = "coltyc_user"
        '
        'coltyc_dateCreation
        '
        Me.coltyc_dateCreation.FieldName = "tyc_dateCreation"
        Me.coltyc_dateCreation.Name = "coltyc_dateCreation"
        '
        'coltyc_dateModif
        '
        Me.coltyc_dateModif.FieldName = "tyc_dateModif"
        Me.coltyc_dateModif.Name = "coltyc_dateModif"
        '
        'XRUTypeCategorieComptable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 388)
        Me.Controls.Add(Me.GrdCtlType)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUTypeCategorieComptable"
        Me.Text = "Type Categorie Comptable"
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XpCollType As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlType As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coltyc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltyc_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltyc_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltyc_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltyc_dateModif As DevExpress.XtraGrid.Columns.GridColumn
End Class
