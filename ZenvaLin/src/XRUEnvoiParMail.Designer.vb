<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUEnvoiParMail
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUEnvoiParMail))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnEnvoyer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.TextSujet = New DevExpress.XtraEditors.TextEdit()
        Me.GrdCtlPieceJ = New DevExpress.XtraGrid.GridControl()
        Me.XpCollPieceJ = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvPieceJ = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colchemin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfichier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptBtnPJ = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GrdCtlDestinataire = New DevExpress.XtraGrid.GridControl()
        Me.XpCollDestinataire = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvDestinataire = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GrilleDestinataire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GrillePj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Sujet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtlBody = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextSujet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlPieceJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollPieceJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvPieceJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrilleDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrillePj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sujet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.RichEditControl1)
        Me.LayoutControl1.Controls.Add(Me.TextSujet)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlPieceJ)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlDestinataire)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(743, 200, 378, 464)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(863, 561)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'RichEditControl1
        '
        Me.RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.RichEditControl1.LayoutUnit = DevExpress.XtraRichEdit.DocumentLayoutUnit.Pixel
        Me.RichEditControl1.Location = New System.Drawing.Point(12, 194)
        Me.RichEditControl1.MenuManager = Me.RibbonControl1
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Options.Bookmarks.Visibility = DevExpress.XtraRichEdit.RichEditBookmarkVisibility.Hidden
        Me.RichEditControl1.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.RichEditControl1.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.RichEditControl1.Size = New System.Drawing.Size(839, 355)
        Me.RichEditControl1.TabIndex = 76
        Me.RichEditControl1.Text = "RichEditControl1"
        Me.RichEditControl1.Unit = DevExpress.Office.DocumentUnit.Centimeter
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnEnvoyer, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(863, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnEnvoyer
        '
        Me.BarBtnEnvoyer.Caption = "Envoyer"
        Me.BarBtnEnvoyer.Id = 1
        Me.BarBtnEnvoyer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnEnvoyer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnEnvoyer.Name = "BarBtnEnvoyer"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 2
        Me.BarBtnFermer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnFermer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnEnvoyer)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'TextSujet
        '
        Me.TextSujet.Location = New System.Drawing.Point(73, 170)
        Me.TextSujet.Name = "TextSujet"
        Me.TextSujet.Size = New System.Drawing.Size(778, 20)
        Me.TextSujet.StyleController = Me.LayoutControl1
        Me.TextSujet.TabIndex = 6
        '
        'GrdCtlPieceJ
        '
        Me.GrdCtlPieceJ.DataSource = Me.XpCollPieceJ
        Me.GrdCtlPieceJ.Location = New System.Drawing.Point(504, 28)
        Me.GrdCtlPieceJ.MainView = Me.GrvPieceJ
        Me.GrdCtlPieceJ.Name = "GrdCtlPieceJ"
        Me.GrdCtlPieceJ.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptBtnPJ})
        Me.GrdCtlPieceJ.Size = New System.Drawing.Size(347, 138)
        Me.GrdCtlPieceJ.TabIndex = 5
        Me.GrdCtlPieceJ.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvPieceJ})
        '
        'XpCollPieceJ
        '
        Me.XpCollPieceJ.LoadingEnabled = False
        Me.XpCollPieceJ.ObjectType = GetType(ZenvaLin.pieceJointe)
        Me.XpCollPieceJ.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvPieceJ
        '
        Me.GrvPieceJ.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colchemin, Me.colfichier, Me.GridColumn1})
        Me.GrvPieceJ.GridControl = Me.GrdCtlPieceJ
        Me.GrvPieceJ.Name = "GrvPieceJ"
        '
        'colchemin
        '
        Me.colchemin.FieldName = "chemin"
        Me.colchemin.Name = "colchemin"
        '
        'colfichier
        '
        Me.colfichier.FieldName = "fichier"
        Me.colfichier.Name = "colfichier"
        Me.colfichier.Visible = True
        Me.colfichier.VisibleIndex = 0
        Me.colfichier.Width = 1347
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.ColumnEdit = Me.RptBtnPJ
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 45
        '
        'RptBtnPJ
        '
        Me.RptBtnPJ.AutoHeight = False
        Me.RptBtnPJ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptBtnPJ.Name = "RptBtnPJ"
        '
        'GrdCtlDestinataire
        '
        Me.GrdCtlDestinataire.DataSource = Me.XpCollDestinataire
        Me.GrdCtlDestinataire.Location = New System.Drawing.Point(12, 28)
        Me.GrdCtlDestinataire.MainView = Me.GrvDestinataire
        Me.GrdCtlDestinataire.Name = "GrdCtlDestinataire"
        Me.GrdCtlDestinataire.Size = New System.Drawing.Size(488, 138)
        Me.GrdCtlDestinataire.TabIndex = 4
        Me.GrdCtlDestinataire.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvDestinataire})
        '
        'XpCollDestinataire
        '
        Me.XpCollDestinataire.LoadingEnabled = False
        Me.XpCollDestinataire.ObjectType = GetType(ZenvaLin.destinataire)
        Me.XpCollDestinataire.Session = Me.UnitOfWork1
        '
        'GrvDestinataire
        '
        Me.GrvDestinataire.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colmail})
        Me.GrvDestinataire.GridControl = Me.GrdCtlDestinataire
        Me.GrvDestinataire.Name = "GrvDestinataire"
        '
        'colmail
        '
        Me.colmail.FieldName = "mail"
        Me.colmail.Name = "colmail"
        Me.colmail.Visible = True
        Me.colmail.VisibleIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GrilleDestinataire, Me.GrillePj, Me.Sujet, Me.LayoutCtlBody})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(863, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'GrilleDestinataire
        '
        Me.GrilleDestinataire.Control = Me.GrdCtlDestinataire
        Me.GrilleDestinataire.Location = New System.Drawing.Point(0, 0)
        Me.GrilleDestinataire.Name = "GrilleDestinataire"
        Me.GrilleDestinataire.Size = New System.Drawing.Size(492, 158)
        Me.GrilleDestinataire.Text = "Destinataire"
        Me.GrilleDestinataire.TextLocation = DevExpress.Utils.Locations.Top
        Me.GrilleDestinataire.TextSize = New System.Drawing.Size(58, 13)
        '
        'GrillePj
        '
        Me.GrillePj.Control = Me.GrdCtlPieceJ
        Me.GrillePj.Location = New System.Drawing.Point(492, 0)
        Me.GrillePj.Name = "GrillePj"
        Me.GrillePj.Size = New System.Drawing.Size(351, 158)
        Me.GrillePj.Text = "Pièce jointe"
        Me.GrillePj.TextLocation = DevExpress.Utils.Locations.Top
        Me.GrillePj.TextSize = New System.Drawing.Size(58, 13)
        '
        'Sujet
        '
        Me.Sujet.Control = Me.TextSujet
        Me.Sujet.Location = New System.Drawing.Point(0, 158)
        Me.Sujet.Name = "Sujet"
        Me.Sujet.Size = New System.Drawing.Size(843, 24)
        Me.Sujet.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutCtlBody
        '
        Me.LayoutCtlBody.Control = Me.RichEditControl1
        Me.LayoutCtlBody.Location = New System.Drawing.Point(0, 182)
        Me.LayoutCtlBody.Name = "LayoutCtlBody"
        Me.LayoutCtlBody.Size = New System.Drawing.Size(843, 359)
        Me.LayoutCtlBody.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtlBody.TextVisible = False
        '
        'XRUEnvoiParMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 657)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUEnvoiParMail"
        Me.Text = "Envoyer par mail"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextSujet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlPieceJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollPieceJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvPieceJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnPJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrillePj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sujet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GrdCtlDestinataire As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvDestinataire As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GrilleDestinataire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollDestinataire As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlPieceJ As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvPieceJ As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrillePj As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollPieceJ As DevExpress.Xpo.XPCollection
    Friend WithEvents TextSujet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Sujet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colchemin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptBtnPJ As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnEnvoyer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents LayoutCtlBody As DevExpress.XtraLayout.LayoutControlItem
End Class
