<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XArticle_Dupliquer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XArticle_Dupliquer))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplFermer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplValider = New DevExpress.XtraEditors.SimpleButton()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GrdCtrlVisuArt = New DevExpress.XtraGrid.GridControl()
        Me.XpVxVisuArt = New DevExpress.Xpo.XPView(Me.components)
        Me.GrvVisuArt = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colArticle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLibellé = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrix = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplNumAuto = New DevExpress.XtraEditors.SimpleButton()
        Me.TextLibArt = New DevExpress.XtraEditors.TextEdit()
        Me.TextCodeArt = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlArtCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlArtLib = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GrdCtrlVisuArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVxVisuArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvVisuArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextLibArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCodeArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlArtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlArtLib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(630, 36)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplFermer)
        Me.PanelControl2.Controls.Add(Me.SplValider)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 366)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(630, 75)
        Me.PanelControl2.TabIndex = 1
        '
        'SplFermer
        '
        Me.SplFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplFermer.ImageOptions.Image = CType(resources.GetObject("SplFermer.ImageOptions.Image"), System.Drawing.Image)
        Me.SplFermer.Location = New System.Drawing.Point(495, 11)
        Me.SplFermer.Name = "SplFermer"
        Me.SplFermer.Size = New System.Drawing.Size(113, 42)
        Me.SplFermer.TabIndex = 1
        Me.SplFermer.Text = "Fermer"
        '
        'SplValider
        '
        Me.SplValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SplValider.ImageOptions.Image = CType(resources.GetObject("SplValider.ImageOptions.Image"), System.Drawing.Image)
        Me.SplValider.Location = New System.Drawing.Point(12, 11)
        Me.SplValider.Name = "SplValider"
        Me.SplValider.Size = New System.Drawing.Size(113, 42)
        Me.SplValider.TabIndex = 0
        Me.SplValider.Text = "Valider"
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GrdCtrlVisuArt)
        Me.LayoutControl1.Controls.Add(Me.SplNumAuto)
        Me.LayoutControl1.Controls.Add(Me.TextLibArt)
        Me.LayoutControl1.Controls.Add(Me.TextCodeArt)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(500, 0, 650, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(630, 330)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GrdCtrlVisuArt
        '
        Me.GrdCtrlVisuArt.DataSource = Me.XpVxVisuArt
        Me.GrdCtrlVisuArt.Location = New System.Drawing.Point(12, 78)
        Me.GrdCtrlVisuArt.MainView = Me.GrvVisuArt
        Me.GrdCtrlVisuArt.Name = "GrdCtrlVisuArt"
        Me.GrdCtrlVisuArt.Size = New System.Drawing.Size(606, 240)
        Me.GrdCtrlVisuArt.TabIndex = 7
        Me.GrdCtrlVisuArt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvVisuArt})
        '
        'XpVxVisuArt
        '
        Me.XpVxVisuArt.CriteriaString = "[art_code] = '-1'"
        Me.XpVxVisuArt.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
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
        'SplNumAuto
        '
        Me.SplNumAuto.ImageOptions.Image = CType(resources.GetObject("SplNumAuto.ImageOptions.Image"), System.Drawing.Image)
        Me.SplNumAuto.Location = New System.Drawing.Point(414, 12)
        Me.SplNumAuto.Name = "SplNumAuto"
        Me.SplNumAuto.Size = New System.Drawing.Size(36, 22)
        Me.SplNumAuto.StyleController = Me.LayoutControl1
        Me.SplNumAuto.TabIndex = 6
        '
        'TextLibArt
        '
        Me.TextLibArt.Location = New System.Drawing.Point(132, 38)
        Me.TextLibArt.Name = "TextLibArt"
        Me.TextLibArt.Size = New System.Drawing.Size(486, 20)
        Me.TextLibArt.StyleController = Me.LayoutControl1
        Me.TextLibArt.TabIndex = 5
        '
        'TextCodeArt
        '
        Me.TextCodeArt.Location = New System.Drawing.Point(132, 12)
        Me.TextCodeArt.Name = "TextCodeArt"
        Me.TextCodeArt.Size = New System.Drawing.Size(278, 20)
        Me.TextCodeArt.StyleController = Me.LayoutControl1
        Me.TextCodeArt.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlArtCode, Me.LayoutCtrlArtLib, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(630, 330)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutCtrlArtCode
        '
        Me.LayoutCtrlArtCode.Control = Me.TextCodeArt
        Me.LayoutCtrlArtCode.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlArtCode.Name = "LayoutCtrlArtCode"
        Me.LayoutCtrlArtCode.Size = New System.Drawing.Size(402, 26)
        Me.LayoutCtrlArtCode.Text = "Code article"
        Me.LayoutCtrlArtCode.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutCtrlArtLib
        '
        Me.LayoutCtrlArtLib.Control = Me.TextLibArt
        Me.LayoutCtrlArtLib.Location = New System.Drawing.Point(0, 26)
        Me.LayoutCtrlArtLib.Name = "LayoutCtrlArtLib"
        Me.LayoutCtrlArtLib.Size = New System.Drawing.Size(610, 24)
        Me.LayoutCtrlArtLib.Text = "Libellé"
        Me.LayoutCtrlArtLib.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(442, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(168, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SplNumAuto
        Me.LayoutControlItem1.Location = New System.Drawing.Point(402, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(40, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GrdCtrlVisuArt
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(610, 260)
        Me.LayoutControlItem2.Text = "Visualiation des articles :"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(117, 13)
        '
        'XArticle_Dupliquer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 441)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XArticle_Dupliquer"
        Me.Text = "Dupliquer"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GrdCtrlVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVxVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvVisuArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextLibArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCodeArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlArtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlArtLib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplFermer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TextLibArt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextCodeArt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutCtrlArtCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutCtrlArtLib As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplNumAuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpVxVisuArt As DevExpress.Xpo.XPView
    Friend WithEvents GrdCtrlVisuArt As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvVisuArt As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colArticle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLibellé As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrix As DevExpress.XtraGrid.Columns.GridColumn
End Class
