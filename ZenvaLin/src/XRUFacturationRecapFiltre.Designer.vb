<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUFacturationRecapFiltre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUFacturationRecapFiltre))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LkpClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.Spl_LoupeClient = New DevExpress.XtraEditors.SimpleButton()
        Me.DateFin = New DevExpress.XtraEditors.DateEdit()
        Me.DateDeb = New DevExpress.XtraEditors.DateEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlDateDeb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtrlFin = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDeb.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlDateDeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(642, 122)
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
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LkpClient)
        Me.LayoutControl1.Controls.Add(Me.Spl_LoupeClient)
        Me.LayoutControl1.Controls.Add(Me.DateFin)
        Me.LayoutControl1.Controls.Add(Me.DateDeb)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(642, 90)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LkpClient
        '
        Me.LkpClient.Location = New System.Drawing.Point(47, 12)
        Me.LkpClient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LkpClient.Name = "LkpClient"
        Me.LkpClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_code", "cli_code", 61, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Nom", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_faccodepostal", "Code postal", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facville", "Ville", 60, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpClient.Properties.DataSource = Me.XpCollClient
        Me.LkpClient.Properties.DisplayMember = "cli_facintitule"
        Me.LkpClient.Properties.DropDownRows = 15
        Me.LkpClient.Properties.NullText = ""
        Me.LkpClient.Properties.ShowFooter = False
        Me.LkpClient.Properties.ShowHeader = False
        Me.LkpClient.Properties.ShowLines = False
        Me.LkpClient.Properties.ValueMember = "cli_code"
        Me.LkpClient.Size = New System.Drawing.Size(269, 22)
        Me.LkpClient.StyleController = Me.LayoutControl1
        Me.LkpClient.TabIndex = 10
        '
        'XpCollClient
        '
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        Me.XpCollClient.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[cli_facintitule]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'UnitOfWork1
        '
        '
        'Spl_LoupeClient
        '
        Me.Spl_LoupeClient.ImageOptions.Image = CType(resources.GetObject("Spl_LoupeClient.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_LoupeClient.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Spl_LoupeClient.ImageOptions.SvgImage = CType(resources.GetObject("Spl_LoupeClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_LoupeClient.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_LoupeClient.Location = New System.Drawing.Point(320, 12)
        Me.Spl_LoupeClient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Spl_LoupeClient.Name = "Spl_LoupeClient"
        Me.Spl_LoupeClient.Size = New System.Drawing.Size(36, 27)
        Me.Spl_LoupeClient.StyleController = Me.LayoutControl1
        Me.Spl_LoupeClient.TabIndex = 11
        '
        'DateFin
        '
        Me.DateFin.EditValue = Nothing
        Me.DateFin.Location = New System.Drawing.Point(355, 43)
        Me.DateFin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateFin.MenuManager = Me.RibbonControl1
        Me.DateFin.Name = "DateFin"
        Me.DateFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateFin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateFin.Size = New System.Drawing.Size(275, 22)
        Me.DateFin.StyleController = Me.LayoutControl1
        Me.DateFin.TabIndex = 5
        '
        'DateDeb
        '
        Me.DateDeb.EditValue = Nothing
        Me.DateDeb.Location = New System.Drawing.Point(47, 43)
        Me.DateDeb.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateDeb.MenuManager = Me.RibbonControl1
        Me.DateDeb.Name = "DateDeb"
        Me.DateDeb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateDeb.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateDeb.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateDeb.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateDeb.Size = New System.Drawing.Size(269, 22)
        Me.DateDeb.StyleController = Me.LayoutControl1
        Me.DateDeb.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlDateDeb, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutCtrlFin, Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(642, 90)
        Me.Root.TextVisible = False
        '
        'LayoutCtrlDateDeb
        '
        Me.LayoutCtrlDateDeb.Control = Me.DateDeb
        Me.LayoutCtrlDateDeb.Location = New System.Drawing.Point(0, 31)
        Me.LayoutCtrlDateDeb.Name = "LayoutCtrlDateDeb"
        Me.LayoutCtrlDateDeb.Size = New System.Drawing.Size(308, 26)
        Me.LayoutCtrlDateDeb.Text = "De"
        Me.LayoutCtrlDateDeb.TextSize = New System.Drawing.Size(32, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 57)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(308, 13)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(308, 57)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(314, 13)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtrlFin
        '
        Me.LayoutCtrlFin.Control = Me.DateFin
        Me.LayoutCtrlFin.Location = New System.Drawing.Point(308, 31)
        Me.LayoutCtrlFin.Name = "LayoutCtrlFin"
        Me.LayoutCtrlFin.Size = New System.Drawing.Size(314, 26)
        Me.LayoutCtrlFin.Text = "Au"
        Me.LayoutCtrlFin.TextSize = New System.Drawing.Size(32, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Spl_LoupeClient
        Me.LayoutControlItem2.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(40, 31)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(348, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(274, 31)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LkpClient
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(308, 31)
        Me.LayoutControlItem1.Text = "Client"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 16)
        '
        'XRUFacturationRecapFiltre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 212)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XRUFacturationRecapFiltre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Récapitulatif Facturation"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDeb.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlDateDeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents DateFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateDeb As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutCtrlDateDeb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutCtrlFin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_LoupeClient As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents LkpClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
