<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUTypeDocument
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUTypeDocument))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollDocType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlTypeDoc = New DevExpress.XtraGrid.GridControl()
        Me.GrvDocType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldot_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_titre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_numAutoPrefixe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_numAutoFormatDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_numAutoNbreCaract = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlTypeDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 417)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(657, 34)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollDocType
        '
        Me.XpCollDocType.ObjectType = GetType(ORDER.DOCTYPE)
        Me.XpCollDocType.Session = Me.UnitOfWork1
        '
        'GrdCtlTypeDoc
        '
        Me.GrdCtlTypeDoc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlTypeDoc.DataSource = Me.XpCollDocType
        Me.GrdCtlTypeDoc.Location = New System.Drawing.Point(0, 102)
        Me.GrdCtlTypeDoc.MainView = Me.GrvDocType
        Me.GrdCtlTypeDoc.Name = "GrdCtlTypeDoc"
        Me.GrdCtlTypeDoc.Size = New System.Drawing.Size(657, 309)
        Me.GrdCtlTypeDoc.TabIndex = 2
        Me.GrdCtlTypeDoc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvDocType})
        '
        'GrvDocType
        '
        Me.GrvDocType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldot_code, Me.coldot_titre, Me.coldot_numAutoPrefixe, Me.coldot_numAutoFormatDate, Me.coldot_numAutoNbreCaract})
        Me.GrvDocType.GridControl = Me.GrdCtlTypeDoc
        Me.GrvDocType.Name = "GrvDocType"
        '
        'coldot_code
        '
        Me.coldot_code.FieldName = "dot_code"
        Me.coldot_code.Name = "coldot_code"
        Me.coldot_code.Visible = True
        Me.coldot_code.VisibleIndex = 0
        Me.coldot_code.Width = 96
        '
        'coldot_titre
        '
        Me.coldot_titre.FieldName = "dot_titre"
        Me.coldot_titre.Name = "coldot_titre"
        Me.coldot_titre.Visible = True
        Me.coldot_titre.VisibleIndex = 1
        Me.coldot_titre.Width = 323
        '
        'coldot_numAutoPrefixe
        '
        Me.coldot_numAutoPrefixe.FieldName = "dot_numAutoPrefixe"
        Me.coldot_numAutoPrefixe.Name = "coldot_numAutoPrefixe"
        Me.coldot_numAutoPrefixe.Visible = True
        Me.coldot_numAutoPrefixe.VisibleIndex = 2
        Me.coldot_numAutoPrefixe.Width = 323
        '
        'coldot_numAutoFormatDate
        '
        Me.coldot_numAutoFormatDate.FieldName = "dot_numAutoFormatDate"
        Me.coldot_numAutoFormatDate.Name = "coldot_numAutoFormatDate"
        Me.coldot_numAutoFormatDate.Visible = True
        Me.coldot_numAutoFormatDate.VisibleIndex = 3
        Me.coldot_numAutoFormatDate.Width = 323
        '
        'coldot_numAutoNbreCaract
        '
        Me.coldot_numAutoNbreCaract.FieldName = "dot_numAutoNbreCaract"
        Me.coldot_numAutoNbreCaract.Name = "coldot_numAutoNbreCaract"
        Me.coldot_numAutoNbreCaract.Visible = True
        Me.coldot_numAutoNbreCaract.VisibleIndex = 4
        Me.coldot_numAutoNbreCaract.Width = 327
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
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BarBtnFermer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.clearheaderandfooter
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
        'XRUTypeDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 451)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.GrdCtlTypeDoc)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "XRUTypeDocument"
        Me.Text = "Type Document"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlTypeDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollDocType As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlTypeDoc As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvDocType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldot_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_titre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_numAutoPrefixe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_numAutoFormatDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_numAutoNbreCaract As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
