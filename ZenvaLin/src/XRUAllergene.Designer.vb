<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUAllergene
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUAllergene))
        Me.GrdCtrlAllergene = New DevExpress.XtraGrid.GridControl()
        Me.XpCollAllergene = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvAllergene = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colale_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colale_nom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colale_description = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnArtAssocie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.GrdCtrlAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdCtrlAllergene
        '
        Me.GrdCtrlAllergene.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlAllergene.DataSource = Me.XpCollAllergene
        Me.GrdCtrlAllergene.Location = New System.Drawing.Point(0, 93)
        Me.GrdCtrlAllergene.MainView = Me.GrvAllergene
        Me.GrdCtrlAllergene.Name = "GrdCtrlAllergene"
        Me.GrdCtrlAllergene.Size = New System.Drawing.Size(838, 423)
        Me.GrdCtrlAllergene.TabIndex = 2
        Me.GrdCtrlAllergene.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAllergene})
        '
        'XpCollAllergene
        '
        Me.XpCollAllergene.ObjectType = GetType(ZenvaLin.ORDER.ALLERGENE)
        Me.XpCollAllergene.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvAllergene
        '
        Me.GrvAllergene.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colale_code, Me.colale_nom, Me.colale_description})
        Me.GrvAllergene.GridControl = Me.GrdCtrlAllergene
        Me.GrvAllergene.Name = "GrvAllergene"
        '
        'colale_code
        '
        Me.colale_code.FieldName = "ale_code"
        Me.colale_code.Name = "colale_code"
        '
        'colale_nom
        '
        Me.colale_nom.FieldName = "ale_nom"
        Me.colale_nom.Name = "colale_nom"
        Me.colale_nom.Visible = True
        Me.colale_nom.VisibleIndex = 0
        Me.colale_nom.Width = 183
        '
        'colale_description
        '
        Me.colale_description.FieldName = "ale_description"
        Me.colale_description.Name = "colale_description"
        Me.colale_description.Visible = True
        Me.colale_description.VisibleIndex = 1
        Me.colale_description.Width = 634
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnArtAssocie, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(838, 96)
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
        'BarBtnArtAssocie
        '
        Me.BarBtnArtAssocie.Caption = "Articles associés"
        Me.BarBtnArtAssocie.Id = 3
        Me.BarBtnArtAssocie.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnArtAssocie.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnArtAssocie.Name = "BarBtnArtAssocie"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 4
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnArtAssocie)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Traitement"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'XRUAllergene
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 518)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtrlAllergene)
        Me.Name = "XRUAllergene"
        Me.Text = "Allergènes"
        CType(Me.GrdCtrlAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrdCtrlAllergene As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvAllergene As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollAllergene As DevExpress.Xpo.XPCollection
    Friend WithEvents colale_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colale_nom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colale_description As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnArtAssocie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
