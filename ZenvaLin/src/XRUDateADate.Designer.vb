<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUDateADate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUDateADate))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LkpSite = New DevExpress.XtraEditors.LookUpEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnCloturer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAnnuler = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.DateFin = New DevExpress.XtraEditors.DateEdit()
        Me.DateDeb = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlDateDeb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlDateFin = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtlSite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LkpSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDeb.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlDateDeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlDateFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LkpSite)
        Me.LayoutControl1.Controls.Add(Me.DateFin)
        Me.LayoutControl1.Controls.Add(Me.DateDeb)
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(452, 138)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LkpSite
        '
        Me.LkpSite.Location = New System.Drawing.Point(106, 12)
        Me.LkpSite.MenuManager = Me.RibbonControl1
        Me.LkpSite.Name = "LkpSite"
        Me.LkpSite.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSite.Properties.NullText = "-"
        Me.LkpSite.Properties.DataSource = Me.XpCollSite
        Me.LkpSite.Properties.DisplayMember = "sit_libelle"
        Me.LkpSite.Properties.ValueMember = "sit_code"
        Me.LkpSite.Size = New System.Drawing.Size(334, 20)
        Me.LkpSite.StyleController = Me.LayoutControl1
        Me.LkpSite.TabIndex = 6
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnCloturer, Me.BarBtnAnnuler, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.[Show]
        Me.RibbonControl1.Size = New System.Drawing.Size(447, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnCloturer
        '
        Me.BarBtnCloturer.Caption = "Clôturer"
        Me.BarBtnCloturer.Id = 1
        Me.BarBtnCloturer.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnCloturer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnCloturer.Name = "BarBtnCloturer"
        '
        'BarBtnAnnuler
        '
        Me.BarBtnAnnuler.Caption = "Annuler la clôture"
        Me.BarBtnAnnuler.Id = 2
        Me.BarBtnAnnuler.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnAnnuler.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnAnnuler.Name = "BarBtnAnnuler"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnCloturer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAnnuler)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'DateFin
        '
        Me.DateFin.EditValue = Nothing
        Me.DateFin.Location = New System.Drawing.Point(326, 36)
        Me.DateFin.Name = "DateFin"
        Me.DateFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateFin.Size = New System.Drawing.Size(114, 20)
        Me.DateFin.StyleController = Me.LayoutControl1
        Me.DateFin.TabIndex = 5
        '
        'DateDeb
        '
        Me.DateDeb.EditValue = Nothing
        Me.DateDeb.Location = New System.Drawing.Point(106, 36)
        Me.DateDeb.Name = "DateDeb"
        Me.DateDeb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateDeb.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateDeb.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateDeb.Size = New System.Drawing.Size(122, 20)
        Me.DateDeb.StyleController = Me.LayoutControl1
        Me.DateDeb.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlDateDeb, Me.LayoutCtrlDateFin, Me.LayoutCtlSite})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(452, 138)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutCtrlDateDeb
        '
        Me.LayoutCtrlDateDeb.Control = Me.DateDeb
        Me.LayoutCtrlDateDeb.Location = New System.Drawing.Point(0, 24)
        Me.LayoutCtrlDateDeb.Name = "LayoutCtrlDateDeb"
        Me.LayoutCtrlDateDeb.Size = New System.Drawing.Size(220, 94)
        Me.LayoutCtrlDateDeb.Text = "De la date livraison"
        Me.LayoutCtrlDateDeb.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutCtrlDateFin
        '
        Me.LayoutCtrlDateFin.Control = Me.DateFin
        Me.LayoutCtrlDateFin.Location = New System.Drawing.Point(220, 24)
        Me.LayoutCtrlDateFin.Name = "LayoutCtrlDateFin"
        Me.LayoutCtrlDateFin.Size = New System.Drawing.Size(212, 94)
        Me.LayoutCtrlDateFin.Text = "A la date Livraison"
        Me.LayoutCtrlDateFin.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutCtlSite
        '
        Me.LayoutCtlSite.Control = Me.LkpSite
        Me.LayoutCtlSite.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtlSite.Name = "LayoutCtlSite"
        Me.LayoutCtlSite.Size = New System.Drawing.Size(432, 24)
        Me.LayoutCtlSite.Text = "Site"
        Me.LayoutCtlSite.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutCtlSite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'UnitOfWork1
        '
        '
        'XpCollSite
        '
        Me.XpCollSite.CriteriaString = "[sit_code] = -1"
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'XRUDateADate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 246)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "XRUDateADate"
        Me.Text = "Clôture"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LkpSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDeb.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlDateDeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlDateFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DateFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateDeb As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutCtrlDateDeb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutCtrlDateFin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnCloturer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LkpSite As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutCtlSite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
End Class
