<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRULabo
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
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.XpColLabo = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlLabo = New DevExpress.XtraGrid.GridControl()
        Me.GrvLabo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.collab_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collab_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collab_codePrepa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collab_codeCouleur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpColLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLabo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnAjouter, Me.BarBtnSupprimer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(644, 96)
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
        'XpColLabo
        '
        Me.XpColLabo.ObjectType = GetType(ZenvaLin.ORDER.LABO)
        Me.XpColLabo.Session = Me.UnitOfWork1
        '
        'GrdCtlLabo
        '
        Me.GrdCtlLabo.DataSource = Me.XpColLabo
        Me.GrdCtlLabo.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrdCtlLabo.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlLabo.MainView = Me.GrvLabo
        Me.GrdCtlLabo.MenuManager = Me.RibbonControl1
        Me.GrdCtlLabo.Name = "GrdCtlLabo"
        Me.GrdCtlLabo.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorEdit1})
        Me.GrdCtlLabo.Size = New System.Drawing.Size(318, 306)
        Me.GrdCtlLabo.TabIndex = 1
        Me.GrdCtlLabo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLabo})
        '
        'GrvLabo
        '
        Me.GrvLabo.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.collab_code, Me.collab_libelle, Me.collab_codePrepa, Me.collab_codeCouleur})
        Me.GrvLabo.GridControl = Me.GrdCtlLabo
        Me.GrvLabo.Name = "GrvLabo"
        '
        'collab_code
        '
        Me.collab_code.FieldName = "lab_code"
        Me.collab_code.Name = "collab_code"
        '
        'collab_libelle
        '
        Me.collab_libelle.FieldName = "lab_libelle"
        Me.collab_libelle.Name = "collab_libelle"
        Me.collab_libelle.Visible = True
        Me.collab_libelle.VisibleIndex = 0
        '
        'collab_codePrepa
        '
        Me.collab_codePrepa.FieldName = "lab_codePrepa"
        Me.collab_codePrepa.Name = "collab_codePrepa"
        Me.collab_codePrepa.Visible = True
        Me.collab_codePrepa.VisibleIndex = 1
        '
        'collab_codeCouleur
        '
        Me.collab_codeCouleur.ColumnEdit = Me.RepositoryItemColorEdit1
        Me.collab_codeCouleur.FieldName = "lab_codeCouleur"
        Me.collab_codeCouleur.Name = "collab_codeCouleur"
        Me.collab_codeCouleur.Visible = True
        Me.collab_codeCouleur.VisibleIndex = 2
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        Me.RepositoryItemColorEdit1.StoreColorAsInteger = True
        '
        'XRULabo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 402)
        Me.Controls.Add(Me.GrdCtlLabo)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRULabo"
        Me.Text = "Laboratoires"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpColLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLabo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XpColLabo As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlLabo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvLabo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents collab_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collab_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collab_codePrepa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collab_codeCouleur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemColorEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
End Class
