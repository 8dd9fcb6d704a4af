<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUAccessoires
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm  remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Me.XpCollAccessoire = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlAccessoire = New DevExpress.XtraGrid.GridControl()
        Me.GrvAccessoires = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colacc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colacc_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colacc_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.XpCollAccessoire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlAccessoire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAccessoires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollAccessoire
        '
        Me.XpCollAccessoire.ObjectType = GetType(Global.ZenvaLin.ORDER.ACCESSOIRES)
        Me.XpCollAccessoire.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrdCtlAccessoire
        '
        Me.GrdCtlAccessoire.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlAccessoire.DataSource = Me.XpCollAccessoire
        Me.GrdCtlAccessoire.Location = New System.Drawing.Point(0, 100)
        Me.GrdCtlAccessoire.MainView = Me.GrvAccessoires
        Me.GrdCtlAccessoire.Name = "GrdCtlAccessoire"
        Me.GrdCtlAccessoire.Size = New System.Drawing.Size(341, 218)
        Me.GrdCtlAccessoire.TabIndex = 2
        Me.GrdCtlAccessoire.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAccessoires})
        '
        'GrvAccessoires
        '
        Me.GrvAccessoires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colacc_code, Me.colacc_libelle, Me.colacc_ordre})
        Me.GrvAccessoires.GridControl = Me.GrdCtlAccessoire
        Me.GrvAccessoires.Name = "GrvAccessoires"
        '
        'colacc_code
        '
        Me.colacc_code.FieldName = "acc_code"
        Me.colacc_code.Name = "colacc_code"
        '
        'colacc_libelle
        '
        Me.colacc_libelle.FieldName = "acc_libelle"
        Me.colacc_libelle.Name = "colacc_libelle"
        Me.colacc_libelle.Visible = True
        Me.colacc_libelle.VisibleIndex = 0
        Me.colacc_libelle.Width = 1119
        '
        'colacc_ordre
        '
        Me.colacc_ordre.FieldName = "acc_ordre"
        Me.colacc_ordre.Name = "colacc_ordre"
        Me.colacc_ordre.Visible = True
        Me.colacc_ordre.VisibleIndex = 1
        Me.colacc_ordre.Width = 270
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupp, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(586, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled1
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupp
        '
        Me.BarBtnSupp.Caption = "Supprimer"
        Me.BarBtnSupp.Id = 2
        Me.BarBtnSupp.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.BarBtnSupp.Name = "BarBtnSupp"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupp)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'XRUAccessoires
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 332)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtlAccessoire)
        Me.Name = "XRUAccessoires"
        Me.Text = "Liste des accessoires"
        CType(Me.XpCollAccessoire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlAccessoire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAccessoires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XpCollAccessoire As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlAccessoire As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvAccessoires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colacc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colacc_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colacc_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
