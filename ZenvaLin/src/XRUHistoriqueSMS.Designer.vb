<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUHistoriqueSMS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUHistoriqueSMS))
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollLigneSMS = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlEnteteSMS = New DevExpress.XtraGrid.GridControl()
        Me.XpCollEnteteSMS = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvEnteteSMS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsmse_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmse_nomSMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmse_dateEnvoi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmse_totalSMSenvoyes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdCtlLigneSMS = New DevExpress.XtraGrid.GridControl()
        Me.GrvLigneSMS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_portable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facintitule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_message = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_idSms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_statutSms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TitreSMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateEnvoie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigneSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlEnteteSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollEnteteSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvEnteteSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlLigneSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLigneSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollLigneSMS
        '
        Me.XpCollLigneSMS.CriteriaString = "[smsl_id] = -1"
        Me.XpCollLigneSMS.ObjectType = GetType(ZenvaLin.ORDER.SMSLIGNE)
        Me.XpCollLigneSMS.Session = Me.UnitOfWork1
        '
        'GrdCtlEnteteSMS
        '
        Me.GrdCtlEnteteSMS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GrdCtlEnteteSMS.DataSource = Me.XpCollEnteteSMS
        Me.GrdCtlEnteteSMS.Location = New System.Drawing.Point(24, 45)
        Me.GrdCtlEnteteSMS.MainView = Me.GrvEnteteSMS
        Me.GrdCtlEnteteSMS.Name = "GrdCtlEnteteSMS"
        Me.GrdCtlEnteteSMS.Size = New System.Drawing.Size(914, 215)
        Me.GrdCtlEnteteSMS.TabIndex = 2
        Me.GrdCtlEnteteSMS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvEnteteSMS})
        '
        'XpCollEnteteSMS
        '
        Me.XpCollEnteteSMS.ObjectType = GetType(ZenvaLin.ORDER.SMSENTETE)
        Me.XpCollEnteteSMS.Session = Me.UnitOfWork1
        '
        'GrvEnteteSMS
        '
        Me.GrvEnteteSMS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsmse_id, Me.colsmse_nomSMS, Me.colsmse_dateEnvoi, Me.colsmse_totalSMSenvoyes})
        Me.GrvEnteteSMS.GridControl = Me.GrdCtlEnteteSMS
        Me.GrvEnteteSMS.Name = "GrvEnteteSMS"
        '
        'colsmse_id
        '
        Me.colsmse_id.FieldName = "smse_id"
        Me.colsmse_id.Name = "colsmse_id"
        '
        'colsmse_nomSMS
        '
        Me.colsmse_nomSMS.FieldName = "smse_nomSMS"
        Me.colsmse_nomSMS.Name = "colsmse_nomSMS"
        Me.colsmse_nomSMS.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "smse_nomSMS", "{0}")})
        Me.colsmse_nomSMS.Visible = True
        Me.colsmse_nomSMS.VisibleIndex = 0
        '
        'colsmse_dateEnvoi
        '
        Me.colsmse_dateEnvoi.DisplayFormat.FormatString = "g"
        Me.colsmse_dateEnvoi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colsmse_dateEnvoi.FieldName = "smse_dateEnvoi"
        Me.colsmse_dateEnvoi.Name = "colsmse_dateEnvoi"
        Me.colsmse_dateEnvoi.Visible = True
        Me.colsmse_dateEnvoi.VisibleIndex = 1
        '
        'colsmse_totalSMSenvoyes
        '
        Me.colsmse_totalSMSenvoyes.FieldName = "smse_totalSMSenvoyes"
        Me.colsmse_totalSMSenvoyes.Name = "colsmse_totalSMSenvoyes"
        Me.colsmse_totalSMSenvoyes.Visible = True
        Me.colsmse_totalSMSenvoyes.VisibleIndex = 2
        '
        'GrdCtlLigneSMS
        '
        Me.GrdCtlLigneSMS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GrdCtlLigneSMS.DataSource = Me.XpCollLigneSMS
        Me.GrdCtlLigneSMS.Location = New System.Drawing.Point(24, 309)
        Me.GrdCtlLigneSMS.MainView = Me.GrvLigneSMS
        Me.GrdCtlLigneSMS.Name = "GrdCtlLigneSMS"
        Me.GrdCtlLigneSMS.Size = New System.Drawing.Size(914, 235)
        Me.GrdCtlLigneSMS.TabIndex = 3
        Me.GrdCtlLigneSMS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLigneSMS})
        '
        'GrvLigneSMS
        '
        Me.GrvLigneSMS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.colsmsl_portable, Me.GridColumn4, Me.colcli_facintitule, Me.colsmsl_message, Me.colsmsl_idSms, Me.colsmsl_statutSms, Me.TitreSMS, Me.DateEnvoie})
        Me.GrvLigneSMS.GridControl = Me.GrdCtlLigneSMS
        Me.GrvLigneSMS.Name = "GrvLigneSMS"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "smse_id!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colsmsl_portable
        '
        Me.colsmsl_portable.FieldName = "smsl_portable"
        Me.colsmsl_portable.Name = "colsmsl_portable"
        Me.colsmsl_portable.Visible = True
        Me.colsmsl_portable.VisibleIndex = 4
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "cli_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'colcli_facintitule
        '
        Me.colcli_facintitule.FieldName = "cli_facintitule"
        Me.colcli_facintitule.Name = "colcli_facintitule"
        Me.colcli_facintitule.Visible = True
        Me.colcli_facintitule.VisibleIndex = 3
        '
        'colsmsl_message
        '
        Me.colsmsl_message.FieldName = "smsl_message"
        Me.colsmsl_message.Name = "colsmsl_message"
        Me.colsmsl_message.Visible = True
        Me.colsmsl_message.VisibleIndex = 6
        '
        'colsmsl_idSms
        '
        Me.colsmsl_idSms.FieldName = "smsl_idSms"
        Me.colsmsl_idSms.Name = "colsmsl_idSms"
        Me.colsmsl_idSms.Visible = True
        Me.colsmsl_idSms.VisibleIndex = 5
        '
        'colsmsl_statutSms
        '
        Me.colsmsl_statutSms.FieldName = "smsl_statutSms"
        Me.colsmsl_statutSms.Name = "colsmsl_statutSms"
        '
        'TitreSMS
        '
        Me.TitreSMS.Caption = "TitreSMS"
        Me.TitreSMS.FieldName = "smse_id.smse_nomSMS"
        Me.TitreSMS.Name = "TitreSMS"
        Me.TitreSMS.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "smse_id.smse_nomSMS", "{0}")})
        Me.TitreSMS.Visible = True
        Me.TitreSMS.VisibleIndex = 0
        '
        'DateEnvoie
        '
        Me.DateEnvoie.Caption = "DateEnvoie"
        Me.DateEnvoie.FieldName = "smse_id.smse_dateEnvoi"
        Me.DateEnvoie.Name = "DateEnvoie"
        Me.DateEnvoie.Visible = True
        Me.DateEnvoie.VisibleIndex = 1
        '
        'RibbonControl1
        '
        '
        'RibbonControl1.ExpandCollapseItem
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnExport, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(958, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnExport
        '
        Me.BarBtnExport.Caption = "Export Excel"
        Me.BarBtnExport.Id = 1
        Me.BarBtnExport.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnExport.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnExport.Name = "BarBtnExport"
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
        Me.RibbonPageGroup1.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnExport)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Export"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlLigneSMS)
        Me.LayoutControl1.Controls.Add(Me.GrdCtlEnteteSMS)
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(504, 208, 650, 400)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(962, 568)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.LayoutControlGroup2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(962, 568)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(942, 264)
        Me.LayoutControlGroup1.Text = "Liste des envois"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GrdCtlEnteteSMS
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(918, 219)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(942, 284)
        Me.LayoutControlGroup2.Text = "Liste des SMS"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GrdCtlLigneSMS
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(918, 239)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'XRUHistoriqueSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 697)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUHistoriqueSMS"
        Me.Text = "Historique des SMS envoyés"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigneSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlEnteteSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollEnteteSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvEnteteSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlLigneSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLigneSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollLigneSMS As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlEnteteSMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollEnteteSMS As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvEnteteSMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsmse_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmse_nomSMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmse_dateEnvoi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdCtlLigneSMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvLigneSMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_portable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facintitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_message As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_idSms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_statutSms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TitreSMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateEnvoie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmse_totalSMSenvoyes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
End Class
