<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUArticle_Unite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUArticle_Unite))
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollArticleUnite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlArticleUnite = New DevExpress.XtraGrid.GridControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GrvArticleUnite = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colaru_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colaru_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpCombo_type = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colaru_coeffBarquettage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTxtCoeff = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.XpCollType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArticleUnite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlArticleUnite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvArticleUnite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpCombo_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTxtCoeff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollArticleUnite
        '
        Me.XpCollArticleUnite.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_UNITE)
        Me.XpCollArticleUnite.Session = Me.UnitOfWork1
        '
        'GrdCtlArticleUnite
        '
        Me.GrdCtlArticleUnite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlArticleUnite.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlArticleUnite.DataSource = Me.XpCollArticleUnite
        Me.GrdCtlArticleUnite.EmbeddedNavigator.Buttons.Edit.ImageIndex = 0
        Me.GrdCtlArticleUnite.EmbeddedNavigator.Buttons.ImageList = Me.ImageCollection1
        Me.GrdCtlArticleUnite.EmbeddedNavigator.Buttons.Remove.ImageIndex = 1
        Me.GrdCtlArticleUnite.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdCtlArticleUnite.Location = New System.Drawing.Point(0, 100)
        Me.GrdCtlArticleUnite.MainView = Me.GrvArticleUnite
        Me.GrdCtlArticleUnite.Name = "GrdCtlArticleUnite"
        Me.GrdCtlArticleUnite.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpCombo_type, Me.RptTxtCoeff})
        Me.GrdCtlArticleUnite.Size = New System.Drawing.Size(332, 325)
        Me.GrdCtlArticleUnite.TabIndex = 2
        Me.GrdCtlArticleUnite.UseEmbeddedNavigator = True
        Me.GrdCtlArticleUnite.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvArticleUnite})
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("add_16x16.png", "images/actions/add_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/add_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "add_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("delete_16x16.png", "images/edit/delete_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/edit/delete_16x16.png"), 1)
        Me.ImageCollection1.Images.SetKeyName(1, "delete_16x16.png")
        '
        'GrvArticleUnite
        '
        Me.GrvArticleUnite.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colaru_code, Me.colaru_libelle, Me.colart_type, Me.colaru_coeffBarquettage})
        Me.GrvArticleUnite.CustomizationFormBounds = New System.Drawing.Rectangle(709, 397, 210, 179)
        Me.GrvArticleUnite.GridControl = Me.GrdCtlArticleUnite
        Me.GrvArticleUnite.Name = "GrvArticleUnite"
        '
        'colaru_code
        '
        Me.colaru_code.FieldName = "aru_code"
        Me.colaru_code.Name = "colaru_code"
        Me.colaru_code.Width = 131
        '
        'colaru_libelle
        '
        Me.colaru_libelle.FieldName = "aru_libelle"
        Me.colaru_libelle.Name = "colaru_libelle"
        Me.colaru_libelle.Visible = True
        Me.colaru_libelle.VisibleIndex = 0
        Me.colaru_libelle.Width = 139
        '
        'colart_type
        '
        Me.colart_type.ColumnEdit = Me.RpCombo_type
        Me.colart_type.FieldName = "art_type"
        Me.colart_type.Name = "colart_type"
        Me.colart_type.Visible = True
        Me.colart_type.VisibleIndex = 1
        Me.colart_type.Width = 175
        '
        'RpCombo_type
        '
        Me.RpCombo_type.AutoHeight = False
        Me.RpCombo_type.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpCombo_type.Items.AddRange(New Object() {"STANDARD", "COMPOSE", "POIDS"})
        Me.RpCombo_type.Name = "RpCombo_type"
        '
        'colaru_coeffBarquettage
        '
        Me.colaru_coeffBarquettage.ColumnEdit = Me.RptTxtCoeff
        Me.colaru_coeffBarquettage.FieldName = "aru_coeffBarquettage"
        Me.colaru_coeffBarquettage.Name = "colaru_coeffBarquettage"
        Me.colaru_coeffBarquettage.Visible = True
        Me.colaru_coeffBarquettage.VisibleIndex = 2
        '
        'RptTxtCoeff
        '
        Me.RptTxtCoeff.AutoHeight = False
        Me.RptTxtCoeff.Mask.EditMask = "n3"
        Me.RptTxtCoeff.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptTxtCoeff.Mask.UseMaskAsDisplayFormat = True
        Me.RptTxtCoeff.Name = "RptTxtCoeff"
        '
        'XpCollType
        '
        Me.XpCollType.ObjectType = GetType(ZenvaLin.ORDER.UNITE_TYPE)
        Me.XpCollType.Session = Me.UnitOfWork1
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.VisibleInSearchMenu = False
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarButtonItem1, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(367, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAjouter.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Supprimer"
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem1.Name = "BarButtonItem1"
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
        Me.RibbonPage1.Text = "Menu"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'XRUArticle_Unite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 428)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtlArticleUnite)
        Me.Name = "XRUArticle_Unite"
        Me.Text = "Unité"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArticleUnite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArticleUnite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvArticleUnite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpCombo_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtCoeff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollArticleUnite As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlArticleUnite As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvArticleUnite As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colaru_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colaru_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents XpCollType As DevExpress.Xpo.XPCollection
    Friend WithEvents RpCombo_type As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colaru_coeffBarquettage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTxtCoeff As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
End Class
