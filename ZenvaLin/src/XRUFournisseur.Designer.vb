<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUFournisseur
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUFournisseur))
        Me.GrdCtlFournisseur = New DevExpress.XtraGrid.GridControl()
        Me.XpCollFournisseur = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvFournisseur = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcli_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facintitule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facadresse3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_faccodepostal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facville = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_interlocuteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_telephone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_portable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_fax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_email = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubParam = New DevExpress.XtraBars.BarSubItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.GrdCtlFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdCtlFournisseur
        '
        Me.GrdCtlFournisseur.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlFournisseur.DataSource = Me.XpCollFournisseur
        Me.GrdCtlFournisseur.Location = New System.Drawing.Point(0, 95)
        Me.GrdCtlFournisseur.MainView = Me.GrvFournisseur
        Me.GrdCtlFournisseur.Name = "GrdCtlFournisseur"
        Me.GrdCtlFournisseur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GrdCtlFournisseur.Size = New System.Drawing.Size(746, 328)
        Me.GrdCtlFournisseur.TabIndex = 2
        Me.GrdCtlFournisseur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvFournisseur})
        '
        'XpCollFournisseur
        '
        Me.XpCollFournisseur.CriteriaString = "[cli_type] = 'FOURNISSEUR'"
        Me.XpCollFournisseur.ObjectType = GetType(ORDER.CLIENT)
        Me.XpCollFournisseur.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvFournisseur
        '
        Me.GrvFournisseur.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcli_code, Me.colcli_facintitule, Me.colcli_facadresse1, Me.colcli_facadresse2, Me.colcli_facadresse3, Me.colcli_faccodepostal, Me.colcli_facville, Me.colcli_interlocuteur, Me.colcli_telephone, Me.colcli_portable, Me.colcli_fax, Me.colcli_email, Me.colcli_type})
        Me.GrvFournisseur.GridControl = Me.GrdCtlFournisseur
        Me.GrvFournisseur.Name = "GrvFournisseur"
        Me.GrvFournisseur.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colcli_telephone, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colcli_code
        '
        Me.colcli_code.FieldName = "cli_code"
        Me.colcli_code.Name = "colcli_code"
        '
        'colcli_facintitule
        '
        Me.colcli_facintitule.FieldName = "cli_facintitule"
        Me.colcli_facintitule.Name = "colcli_facintitule"
        Me.colcli_facintitule.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "cli_facintitule", "{0}")})
        Me.colcli_facintitule.Visible = True
        Me.colcli_facintitule.VisibleIndex = 0
        Me.colcli_facintitule.Width = 103
        '
        'colcli_facadresse1
        '
        Me.colcli_facadresse1.FieldName = "cli_facadresse1"
        Me.colcli_facadresse1.Name = "colcli_facadresse1"
        Me.colcli_facadresse1.Visible = True
        Me.colcli_facadresse1.VisibleIndex = 1
        Me.colcli_facadresse1.Width = 103
        '
        'colcli_facadresse2
        '
        Me.colcli_facadresse2.FieldName = "cli_facadresse2"
        Me.colcli_facadresse2.Name = "colcli_facadresse2"
        '
        'colcli_facadresse3
        '
        Me.colcli_facadresse3.FieldName = "cli_facadresse3"
        Me.colcli_facadresse3.Name = "colcli_facadresse3"
        '
        'colcli_faccodepostal
        '
        Me.colcli_faccodepostal.FieldName = "cli_faccodepostal"
        Me.colcli_faccodepostal.Name = "colcli_faccodepostal"
        Me.colcli_faccodepostal.Visible = True
        Me.colcli_faccodepostal.VisibleIndex = 2
        Me.colcli_faccodepostal.Width = 51
        '
        'colcli_facville
        '
        Me.colcli_facville.FieldName = "cli_facville"
        Me.colcli_facville.Name = "colcli_facville"
        Me.colcli_facville.Visible = True
        Me.colcli_facville.VisibleIndex = 3
        Me.colcli_facville.Width = 114
        '
        'colcli_interlocuteur
        '
        Me.colcli_interlocuteur.FieldName = "cli_interlocuteur"
        Me.colcli_interlocuteur.Name = "colcli_interlocuteur"
        '
        'colcli_telephone
        '
        Me.colcli_telephone.FieldName = "cli_telephone"
        Me.colcli_telephone.Name = "colcli_telephone"
        Me.colcli_telephone.Visible = True
        Me.colcli_telephone.VisibleIndex = 4
        Me.colcli_telephone.Width = 53
        '
        'colcli_portable
        '
        Me.colcli_portable.FieldName = "cli_portable"
        Me.colcli_portable.Name = "colcli_portable"
        Me.colcli_portable.Visible = True
        Me.colcli_portable.VisibleIndex = 5
        Me.colcli_portable.Width = 61
        '
        'colcli_fax
        '
        Me.colcli_fax.FieldName = "cli_fax"
        Me.colcli_fax.Name = "colcli_fax"
        '
        'colcli_email
        '
        Me.colcli_email.FieldName = "cli_email"
        Me.colcli_email.Name = "colcli_email"
        Me.colcli_email.Visible = True
        Me.colcli_email.VisibleIndex = 6
        Me.colcli_email.Width = 243
        '
        'colcli_type
        '
        Me.colcli_type.FieldName = "cli_type"
        Me.colcli_type.Name = "colcli_type"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "\d\d.\d\d.\d\d.\d\d.\d\d"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnExport, Me.BarBtnFermer, Me.BarSubParam})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(746, 96)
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
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 3
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 4
        Me.BarBtnFermer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarSubParam
        '
        Me.BarSubParam.Caption = "Vues"
        Me.BarSubParam.Id = 6
        Me.BarSubParam.ImageOptions.SvgImage = CType(resources.GetObject("BarSubParam.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubParam.Name = "BarSubParam"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4, Me.RibbonPageGroup3})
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
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Export"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarSubParam)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Paramétrages"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        Me.SvgImageCollection1.Add("task", "image://svgimages/outlook inspired/task.svg")
        Me.SvgImageCollection1.Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        Me.SvgImageCollection1.Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        '
        'XRUFournisseur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 454)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtlFournisseur)
        Me.Name = "XRUFournisseur"
        Me.Text = "Fournisseurs"
        CType(Me.GrdCtlFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrdCtlFournisseur As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvFournisseur As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XpCollFournisseur As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents colcli_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facintitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facadresse3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_faccodepostal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facville As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_interlocuteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_telephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_portable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_fax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubParam As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
End Class
