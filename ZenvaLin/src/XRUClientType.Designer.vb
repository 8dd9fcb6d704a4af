<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUClientType
    Inherits DevExpress.XtraEditors.XtraForm

    'Form est-elle réservée pour remplacer la méthode Dispose afin de nettoyer la liste des composants.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUClientType))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollClientType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlClientType = New DevExpress.XtraGrid.GridControl()
        Me.GrvClientType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colclit_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClientType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlClientType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvClientType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 386)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(657, 65)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollClientType
        '
        Me.XpCollClientType.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_TYPE)
        Me.XpCollClientType.Session = Me.UnitOfWork1
        '
        'GrdCtlClientType
        '
        Me.GrdCtlClientType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlClientType.DataSource = Me.XpCollClientType
        Me.GrdCtlClientType.Location = New System.Drawing.Point(0, 100)
        Me.GrdCtlClientType.MainView = Me.GrvClientType
        Me.GrdCtlClientType.Name = "GrdCtlClientType"
        Me.GrdCtlClientType.Size = New System.Drawing.Size(343, 280)
        Me.GrdCtlClientType.TabIndex = 2
        Me.GrdCtlClientType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvClientType})
        '
        'GrvClientType
        '
        Me.GrvClientType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colclit_libelle})
        Me.GrvClientType.GridControl = Me.GrdCtlClientType
        Me.GrvClientType.Name = "GrvClientType"
        '
        'colclit_libelle
        '
        Me.colclit_libelle.FieldName = "clit_libelle"
        Me.colclit_libelle.Name = "colclit_libelle"
        Me.colclit_libelle.Visible = True
        Me.colclit_libelle.VisibleIndex = 0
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
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(657, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAjouter.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 2
        Me.BarBtnSupprimer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnSupprimer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'XRUClientType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 451)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtlClientType)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "XRUClientType"
        Me.Text = "Liste des types"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClientType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlClientType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvClientType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollClientType As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlClientType As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvClientType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colclit_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
