<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUHistorique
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUHistorique))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.BarTitre = New DevExpress.XtraBars.BarHeaderItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtrlHisto = New DevExpress.XtraGrid.GridControl()
        Me.XpCollLigne = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvHisto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldoe_piece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_quantite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_prixHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_montantHT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldol_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNomTiers = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RptChck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RptPrix = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RptQte = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.XpCollCommandes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptPrix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptQte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCommandes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnExport, Me.BarSubParam, Me.BarTitre})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(672, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 2
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 3
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'BarTitre
        '
        Me.BarTitre.Caption = "BarHeaderItem1"
        Me.BarTitre.Id = 4
        Me.BarTitre.Name = "BarTitre"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Export"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarSubParam)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Paramétrages"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarTitre)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'GrdCtrlHisto
        '
        Me.GrdCtrlHisto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlHisto.DataSource = Me.XpCollLigne
        Me.GrdCtrlHisto.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtrlHisto.MainView = Me.GrvHisto
        Me.GrdCtrlHisto.MenuManager = Me.RibbonControl1
        Me.GrdCtrlHisto.Name = "GrdCtrlHisto"
        Me.GrdCtrlHisto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptDate, Me.RptChck, Me.RptPrix, Me.RptQte})
        Me.GrdCtrlHisto.Size = New System.Drawing.Size(672, 243)
        Me.GrdCtrlHisto.TabIndex = 1
        Me.GrdCtrlHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvHisto})
        '
        'XpCollLigne
        '
        Me.XpCollLigne.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne.DisplayableProperties = "This;doe_piece;doe_code.doe_date;doe_code.doe_tiers.cli_facintitule;dol_quantite" & _
    ";dol_prixHT;dol_montantHT;dol_commentaire;doe_code!Key"
        Me.XpCollLigne.ObjectType = GetType(ZenvaLin.ORDER.DOCLIGNE)
        Me.XpCollLigne.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvHisto
        '
        Me.GrvHisto.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldoe_piece, Me.coldol_quantite, Me.coldol_prixHT, Me.coldol_montantHT, Me.coldol_commentaire, Me.GridColumn1, Me.colNomTiers})
        Me.GrvHisto.GridControl = Me.GrdCtrlHisto
        Me.GrvHisto.Name = "GrvHisto"
        '
        'coldoe_piece
        '
        Me.coldoe_piece.FieldName = "doe_piece"
        Me.coldoe_piece.Name = "coldoe_piece"
        Me.coldoe_piece.Visible = True
        Me.coldoe_piece.VisibleIndex = 0
        '
        'coldol_quantite
        '
        Me.coldol_quantite.FieldName = "dol_quantite"
        Me.coldol_quantite.Name = "coldol_quantite"
        Me.coldol_quantite.Visible = True
        Me.coldol_quantite.VisibleIndex = 1
        '
        'coldol_prixHT
        '
        Me.coldol_prixHT.FieldName = "dol_prixHT"
        Me.coldol_prixHT.Name = "coldol_prixHT"
        Me.coldol_prixHT.Visible = True
        Me.coldol_prixHT.VisibleIndex = 2
        '
        'coldol_montantHT
        '
        Me.coldol_montantHT.FieldName = "dol_montantHT"
        Me.coldol_montantHT.Name = "coldol_montantHT"
        Me.coldol_montantHT.Visible = True
        Me.coldol_montantHT.VisibleIndex = 3
        '
        'coldol_commentaire
        '
        Me.coldol_commentaire.FieldName = "dol_commentaire"
        Me.coldol_commentaire.Name = "coldol_commentaire"
        Me.coldol_commentaire.Visible = True
        Me.coldol_commentaire.VisibleIndex = 4
        '
        'GridColumn1
        '
        Me.GridColumn1.DisplayFormat.FormatString = "g"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "doe_code.doe_date"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 5
        '
        'colNomTiers
        '
        Me.colNomTiers.FieldName = "doe_code.doe_tiers.cli_facintitule"
        Me.colNomTiers.Name = "colNomTiers"
        Me.colNomTiers.Visible = True
        Me.colNomTiers.VisibleIndex = 6
        '
        'RptDate
        '
        Me.RptDate.AutoHeight = False
        Me.RptDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RptDate.Mask.UseMaskAsDisplayFormat = True
        Me.RptDate.Name = "RptDate"
        '
        'RptChck
        '
        Me.RptChck.AutoHeight = False
        Me.RptChck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.RptChck.Name = "RptChck"
        '
        'RptPrix
        '
        Me.RptPrix.AutoHeight = False
        Me.RptPrix.Mask.EditMask = "n2"
        Me.RptPrix.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptPrix.Mask.UseMaskAsDisplayFormat = True
        Me.RptPrix.Name = "RptPrix"
        '
        'RptQte
        '
        Me.RptQte.AutoHeight = False
        Me.RptQte.Mask.EditMask = "n2"
        Me.RptQte.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptQte.Mask.UseMaskAsDisplayFormat = True
        Me.RptQte.Name = "RptQte"
        '
        'XpCollCommandes
        '
        Me.XpCollCommandes.CriteriaString = "[doe_code] = -1"
        Me.XpCollCommandes.DisplayableProperties = "This;doe_piece;doe_datelivraison;doe_heurelivraison;doe_cloture;doe_commentaireIn" & _
    "terne;doe_statut.dst_libelle;doe_montantHT;doe_date;doe_site.sit_libelle;doe_cod" & _
    "e"
        Me.XpCollCommandes.ObjectType = GetType(ZenvaLin.ORDER.DOCENTETE)
        Me.XpCollCommandes.Session = Me.UnitOfWork1
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        '
        'XRUHistorique
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 342)
        Me.Controls.Add(Me.GrdCtrlHisto)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUHistorique"
        Me.Text = "Historique"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptPrix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptQte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCommandes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents GrdCtrlHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvHisto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents XpCollLigne As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollCommandes As DevExpress.Xpo.XPCollection
    Friend WithEvents coldoe_piece As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_quantite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_prixHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_montantHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldol_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomTiers As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RptChck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents BarTitre As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RptPrix As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RptQte As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
