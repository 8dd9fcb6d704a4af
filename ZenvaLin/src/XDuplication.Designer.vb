<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XDuplication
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
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TimeLiv = New DevExpress.XtraEditors.TimeEdit()
        Me.DateLiv = New DevExpress.XtraEditors.DateEdit()
        Me.LkpClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtlDateLiv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtlHeureLiv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LkUpLiv = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutCtlLivraison = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XpVwLiv = New DevExpress.Xpo.XPView(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TimeLiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateLiv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateLiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlDateLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlHeureLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkUpLiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(503, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = My.Resources.Resources.actions_checkcircled
        Me.BarBtnValider.Name = "BarBtnValider"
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LkUpLiv)
        Me.LayoutControl1.Controls.Add(Me.TimeLiv)
        Me.LayoutControl1.Controls.Add(Me.DateLiv)
        Me.LayoutControl1.Controls.Add(Me.LkpClient)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(503, 243)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TimeLiv
        '
        Me.TimeLiv.EditValue = New Date(2000, 7, 22, 0, 0, 0, 0)
        Me.TimeLiv.Location = New System.Drawing.Point(115, 90)
        Me.TimeLiv.MenuManager = Me.RibbonControl1
        Me.TimeLiv.Name = "TimeLiv"
        Me.TimeLiv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeLiv.Properties.Mask.EditMask = "HH:mm"
        Me.TimeLiv.Size = New System.Drawing.Size(89, 24)
        Me.TimeLiv.StyleController = Me.LayoutControl1
        Me.TimeLiv.TabIndex = 6
        '
        'DateLiv
        '
        Me.DateLiv.EditValue = Nothing
        Me.DateLiv.Location = New System.Drawing.Point(115, 64)
        Me.DateLiv.MenuManager = Me.RibbonControl1
        Me.DateLiv.Name = "DateLiv"
        Me.DateLiv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateLiv.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateLiv.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateLiv.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateLiv.Size = New System.Drawing.Size(166, 22)
        Me.DateLiv.StyleController = Me.LayoutControl1
        Me.DateLiv.TabIndex = 5
        '
        'LkpClient
        '
        Me.LkpClient.Location = New System.Drawing.Point(115, 12)
        Me.LkpClient.MenuManager = Me.RibbonControl1
        Me.LkpClient.Name = "LkpClient"
        Me.LkpClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Nom", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facville", "Ville")})
        Me.LkpClient.Properties.DataSource = Me.XpCollClient
        Me.LkpClient.Properties.DisplayMember = "cli_facintitule"
        Me.LkpClient.Properties.NullText = "-"
        Me.LkpClient.Properties.ValueMember = "cli_code"
        Me.LkpClient.Size = New System.Drawing.Size(376, 22)
        Me.LkpClient.StyleController = Me.LayoutControl1
        Me.LkpClient.TabIndex = 4
        '
        'XpCollClient
        '
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlClient, Me.EmptySpaceItem1, Me.LayoutCtlDateLiv, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutCtlHeureLiv, Me.LayoutCtlLivraison})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(503, 243)
        Me.Root.TextVisible = False
        '
        'LayoutCtrlClient
        '
        Me.LayoutCtrlClient.Control = Me.LkpClient
        Me.LayoutCtrlClient.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlClient.Name = "LayoutCtrlClient"
        Me.LayoutCtrlClient.Size = New System.Drawing.Size(483, 26)
        Me.LayoutCtrlClient.Text = "Client"
        Me.LayoutCtrlClient.TextSize = New System.Drawing.Size(100, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(483, 117)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtlDateLiv
        '
        Me.LayoutCtlDateLiv.Control = Me.DateLiv
        Me.LayoutCtlDateLiv.Location = New System.Drawing.Point(0, 52)
        Me.LayoutCtlDateLiv.Name = "LayoutCtlDateLiv"
        Me.LayoutCtlDateLiv.Size = New System.Drawing.Size(273, 26)
        Me.LayoutCtlDateLiv.Text = "Date de liv./Ret."
        Me.LayoutCtlDateLiv.TextSize = New System.Drawing.Size(100, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(273, 52)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(210, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(196, 78)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(287, 28)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtlHeureLiv
        '
        Me.LayoutCtlHeureLiv.Control = Me.TimeLiv
        Me.LayoutCtlHeureLiv.Location = New System.Drawing.Point(0, 78)
        Me.LayoutCtlHeureLiv.Name = "LayoutCtlHeureLiv"
        Me.LayoutCtlHeureLiv.Size = New System.Drawing.Size(196, 28)
        Me.LayoutCtlHeureLiv.Text = "Heure de liv./Ret."
        Me.LayoutCtlHeureLiv.TextSize = New System.Drawing.Size(100, 16)
        '
        'LkUpLiv
        '
        Me.LkUpLiv.Location = New System.Drawing.Point(115, 38)
        Me.LkUpLiv.MenuManager = Me.RibbonControl1
        Me.LkUpLiv.Name = "LkUpLiv"
        Me.LkUpLiv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkUpLiv.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("raisonSocial", "Intitule", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("adresse1", "Adresse"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ville", "Ville")})
        Me.LkUpLiv.Properties.DataSource = Me.XpVwLiv
        Me.LkUpLiv.Properties.DisplayMember = "Affiche"
        Me.LkUpLiv.Properties.NullText = "-"
        Me.LkUpLiv.Properties.ValueMember = "code"
        Me.LkUpLiv.Size = New System.Drawing.Size(376, 22)
        Me.LkUpLiv.StyleController = Me.LayoutControl1
        Me.LkUpLiv.TabIndex = 7
        '
        'LayoutCtlLivraison
        '
        Me.LayoutCtlLivraison.Control = Me.LkUpLiv
        Me.LayoutCtlLivraison.Location = New System.Drawing.Point(0, 26)
        Me.LayoutCtlLivraison.Name = "LayoutCtlLivraison"
        Me.LayoutCtlLivraison.Size = New System.Drawing.Size(483, 26)
        Me.LayoutCtlLivraison.Text = "Livraison"
        Me.LayoutCtlLivraison.TextSize = New System.Drawing.Size(100, 16)
        '
        'XpVwLiv
        '
        Me.XpVwLiv.CriteriaString = "[clv_code] = -1"
        Me.XpVwLiv.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_LIVRAISON)
        Me.XpVwLiv.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Affiche", DevExpress.Xpo.SortDirection.None, "[clv_adresse1] + ' ' + [clv_codepostal] + ' ' + [clv_ville]", False, True), New DevExpress.Xpo.ViewProperty("code", DevExpress.Xpo.SortDirection.None, "[clv_code]", False, True), New DevExpress.Xpo.ViewProperty("raisonSocial", DevExpress.Xpo.SortDirection.None, "[clv_raisonSociale]", False, True), New DevExpress.Xpo.ViewProperty("adresse1", DevExpress.Xpo.SortDirection.None, "[clv_adresse1]", False, True), New DevExpress.Xpo.ViewProperty("ville", DevExpress.Xpo.SortDirection.None, "[clv_ville]", False, True)})
        Me.XpVwLiv.Session = Me.UnitOfWork1
        '
        'XDuplication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 361)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XDuplication"
        Me.Text = "Duplication"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TimeLiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateLiv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateLiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlDateLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlHeureLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkUpLiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwLiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LkpClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutCtrlClient As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents DateLiv As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutCtlDateLiv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TimeLiv As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents LayoutCtlHeureLiv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LkUpLiv As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutCtlLivraison As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpVwLiv As DevExpress.Xpo.XPView
End Class
