<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUArticle_Dupliquer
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUArticle_Dupliquer))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GrdCtrlVisuArt = New DevExpress.XtraGrid.GridControl()
        Me.XpVxVisuArt = New DevExpress.Xpo.XPView(Me.components)
        Me.GrvVisuArt = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colArticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLibellé = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrix = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TextLibArt = New DevExpress.XtraEditors.TextEdit()
        Me.TextCodeArt = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlArtCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlArtLib = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GrdCtrlVisuArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVxVisuArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvVisuArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextLibArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCodeArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlArtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlArtLib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl1.Controls.Add(Me.GrdCtrlVisuArt)
        Me.LayoutControl1.Controls.Add(Me.TextLibArt)
        Me.LayoutControl1.Controls.Add(Me.TextCodeArt)
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 101)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(500, 0, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(630, 324)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GrdCtrlVisuArt
        '
        Me.GrdCtrlVisuArt.DataSource = Me.XpVxVisuArt
        Me.GrdCtrlVisuArt.Location = New System.Drawing.Point(24, 142)
        Me.GrdCtrlVisuArt.MainView = Me.GrvVisuArt
        Me.GrdCtrlVisuArt.Name = "GrdCtrlVisuArt"
        Me.GrdCtrlVisuArt.Size = New System.Drawing.Size(582, 158)
        Me.GrdCtrlVisuArt.TabIndex = 7
        Me.GrdCtrlVisuArt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvVisuArt})
        '
        'XpVxVisuArt
        '
        Me.XpVxVisuArt.CriteriaString = "[art_code] = '-1'"
        Me.XpVxVisuArt.ObjectType = GetType(ORDER.ARTICLE)
        Me.XpVxVisuArt.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Article", DevExpress.Xpo.SortDirection.Descending, "[art_code]", False, True), New DevExpress.Xpo.ViewProperty("Libellé", DevExpress.Xpo.SortDirection.None, "[art_libelle]", False, True), New DevExpress.Xpo.ViewProperty("Prix", DevExpress.Xpo.SortDirection.None, "[art_prixVente]", False, True)})
        Me.XpVxVisuArt.Session = Me.UnitOfWork1
        '
        'GrvVisuArt
        '
        Me.GrvVisuArt.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colArticle, Me.colLibellé, Me.colPrix})
        Me.GrvVisuArt.GridControl = Me.GrdCtrlVisuArt
        Me.GrvVisuArt.Name = "GrvVisuArt"
        '
        'colArticle
        '
        Me.colArticle.FieldName = "Article"
        Me.colArticle.Name = "colArticle"
        Me.colArticle.Visible = True
        Me.colArticle.VisibleIndex = 0
        '
        'colLibellé
        '
        Me.colLibellé.FieldName = "Libellé"
        Me.colLibellé.Name = "colLibellé"
        Me.colLibellé.Visible = True
        Me.colLibellé.VisibleIndex = 1
        '
        'colPrix
        '
        Me.colPrix.FieldName = "Prix"
        Me.colPrix.Name = "colPrix"
        Me.colPrix.Visible = True
        Me.colPrix.VisibleIndex = 2
        '
        'TextLibArt
        '
        Me.TextLibArt.Location = New System.Drawing.Point(84, 73)
        Me.TextLibArt.Name = "TextLibArt"
        Me.TextLibArt.Size = New System.Drawing.Size(522, 20)
        Me.TextLibArt.StyleController = Me.LayoutControl1
        Me.TextLibArt.TabIndex = 5
        '
        'TextCodeArt
        '
        Me.TextCodeArt.Location = New System.Drawing.Point(84, 45)
        Me.TextCodeArt.Name = "TextCodeArt"
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TextCodeArt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.TextCodeArt.Size = New System.Drawing.Size(116, 24)
        Me.TextCodeArt.StyleController = Me.LayoutControl1
        Me.TextCodeArt.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(630, 324)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.SvgImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LayoutControlGroup2.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 97)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(610, 207)
        Me.LayoutControlGroup2.Text = "Visualisation des articles"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GrdCtrlVisuArt
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(586, 162)
        Me.LayoutControlItem2.Text = "Visualiation des articles :"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.SvgImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LayoutControlGroup3.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlArtCode, Me.LayoutCtrlArtLib, Me.EmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(610, 97)
        Me.LayoutControlGroup3.Text = "Nouvel article"
        '
        'LayoutCtrlArtCode
        '
        Me.LayoutCtrlArtCode.Control = Me.TextCodeArt
        Me.LayoutCtrlArtCode.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlArtCode.Name = "LayoutCtrlArtCode"
        Me.LayoutCtrlArtCode.Size = New System.Drawing.Size(180, 28)
        Me.LayoutCtrlArtCode.Text = "Code article"
        Me.LayoutCtrlArtCode.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutCtrlArtLib
        '
        Me.LayoutCtrlArtLib.Control = Me.TextLibArt
        Me.LayoutCtrlArtLib.Location = New System.Drawing.Point(0, 28)
        Me.LayoutCtrlArtLib.Name = "LayoutCtrlArtLib"
        Me.LayoutCtrlArtLib.Size = New System.Drawing.Size(586, 24)
        Me.LayoutCtrlArtLib.Text = "Libellé"
        Me.LayoutCtrlArtLib.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(180, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(406, 28)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(630, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 2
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Action"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'XRUArticle_Dupliquer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 441)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "XRUArticle_Dupliquer"
        Me.Text = "Dupliquer"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GrdCtrlVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVxVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextLibArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCodeArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlArtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlArtLib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TextLibArt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutCtrlArtCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutCtrlArtLib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpVxVisuArt As DevExpress.Xpo.XPView
    Friend WithEvents GrdCtrlVisuArt As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvVisuArt As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colArticle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLibellé As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrix As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TextCodeArt As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
