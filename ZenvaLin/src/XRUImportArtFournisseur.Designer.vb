<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUImportArtFournisseur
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
        Me.XpCollFTP = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnImporter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TxtFournisseur = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDelimite = New DevExpress.XtraEditors.TextEdit()
        Me.TxtNumLigne = New DevExpress.XtraEditors.TextEdit()
        Me.LkUpFtp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlFtp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlLigneImport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtrlDelimite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtrlFourn = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.ZenvaLin.WaitForm1), True, True)
        CType(Me.XpCollFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TxtFournisseur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDelimite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNumLigne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkUpFtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlFtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlLigneImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlDelimite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlFourn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollFTP
        '
        Me.XpCollFTP.ObjectType = GetType(ZenvaLin.ORDER.FTP)
        Me.XpCollFTP.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnImporter, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(852, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnImporter
        '
        Me.BarBtnImporter.Caption = "Importer"
        Me.BarBtnImporter.Id = 1
        Me.BarBtnImporter.ImageOptions.SvgImage = My.Resources.Resources.actions_checkcircled
        Me.BarBtnImporter.Name = "BarBtnImporter"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnImporter)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TxtFournisseur)
        Me.LayoutControl1.Controls.Add(Me.TxtDelimite)
        Me.LayoutControl1.Controls.Add(Me.TxtNumLigne)
        Me.LayoutControl1.Controls.Add(Me.LkUpFtp)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(852, 307)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TxtFournisseur
        '
        Me.TxtFournisseur.Location = New System.Drawing.Point(153, 38)
        Me.TxtFournisseur.MenuManager = Me.RibbonControl1
        Me.TxtFournisseur.Name = "TxtFournisseur"
        Me.TxtFournisseur.Size = New System.Drawing.Size(280, 22)
        Me.TxtFournisseur.StyleController = Me.LayoutControl1
        Me.TxtFournisseur.TabIndex = 7
        '
        'TxtDelimite
        '
        Me.TxtDelimite.Location = New System.Drawing.Point(153, 90)
        Me.TxtDelimite.MenuManager = Me.RibbonControl1
        Me.TxtDelimite.Name = "TxtDelimite"
        Me.TxtDelimite.Size = New System.Drawing.Size(107, 22)
        Me.TxtDelimite.StyleController = Me.LayoutControl1
        Me.TxtDelimite.TabIndex = 6
        '
        'TxtNumLigne
        '
        Me.TxtNumLigne.Location = New System.Drawing.Point(153, 64)
        Me.TxtNumLigne.MenuManager = Me.RibbonControl1
        Me.TxtNumLigne.Name = "TxtNumLigne"
        Me.TxtNumLigne.Size = New System.Drawing.Size(107, 22)
        Me.TxtNumLigne.StyleController = Me.LayoutControl1
        Me.TxtNumLigne.TabIndex = 5
        '
        'LkUpFtp
        '
        Me.LkUpFtp.Location = New System.Drawing.Point(153, 12)
        Me.LkUpFtp.MenuManager = Me.RibbonControl1
        Me.LkUpFtp.Name = "LkUpFtp"
        Me.LkUpFtp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkUpFtp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ftp_libelle", "Ftp", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkUpFtp.Properties.DataSource = Me.XpCollFTP
        Me.LkUpFtp.Properties.DisplayMember = "ftp_libelle"
        Me.LkUpFtp.Properties.NullText = "-"
        Me.LkUpFtp.Properties.ShowHeader = False
        Me.LkUpFtp.Properties.ValueMember = "ftp_code"
        Me.LkUpFtp.Size = New System.Drawing.Size(280, 22)
        Me.LkUpFtp.StyleController = Me.LayoutControl1
        Me.LkUpFtp.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlFtp, Me.LayoutCtrlLigneImport, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutCtrlDelimite, Me.EmptySpaceItem4, Me.LayoutCtrlFourn, Me.EmptySpaceItem5})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(852, 307)
        Me.Root.TextVisible = False
        '
        'LayoutCtrlFtp
        '
        Me.LayoutCtrlFtp.Control = Me.LkUpFtp
        Me.LayoutCtrlFtp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlFtp.Name = "LayoutCtrlFtp"
        Me.LayoutCtrlFtp.Size = New System.Drawing.Size(425, 26)
        Me.LayoutCtrlFtp.Text = "Ftp"
        Me.LayoutCtrlFtp.TextSize = New System.Drawing.Size(138, 16)
        '
        'LayoutCtrlLigneImport
        '
        Me.LayoutCtrlLigneImport.Control = Me.TxtNumLigne
        Me.LayoutCtrlLigneImport.Location = New System.Drawing.Point(0, 52)
        Me.LayoutCtrlLigneImport.Name = "LayoutCtrlLigneImport"
        Me.LayoutCtrlLigneImport.Size = New System.Drawing.Size(252, 26)
        Me.LayoutCtrlLigneImport.Text = "Commence à la ligne N°"
        Me.LayoutCtrlLigneImport.TextSize = New System.Drawing.Size(138, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 104)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(832, 183)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(425, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(407, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(252, 52)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(580, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtrlDelimite
        '
        Me.LayoutCtrlDelimite.Control = Me.TxtDelimite
        Me.LayoutCtrlDelimite.Location = New System.Drawing.Point(0, 78)
        Me.LayoutCtrlDelimite.Name = "LayoutCtrlDelimite"
        Me.LayoutCtrlDelimite.Size = New System.Drawing.Size(252, 26)
        Me.LayoutCtrlDelimite.Text = "Délimité par"
        Me.LayoutCtrlDelimite.TextSize = New System.Drawing.Size(138, 16)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(252, 78)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(580, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtrlFourn
        '
        Me.LayoutCtrlFourn.Control = Me.TxtFournisseur
        Me.LayoutCtrlFourn.Enabled = False
        Me.LayoutCtrlFourn.Location = New System.Drawing.Point(0, 26)
        Me.LayoutCtrlFourn.Name = "LayoutCtrlFourn"
        Me.LayoutCtrlFourn.Size = New System.Drawing.Size(425, 26)
        Me.LayoutCtrlFourn.Text = "Fournisseur"
        Me.LayoutCtrlFourn.TextSize = New System.Drawing.Size(138, 16)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(425, 26)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(407, 26)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'XRUImportArtFournisseur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 425)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUImportArtFournisseur"
        Me.Text = "Import des articles par fournisseur"
        CType(Me.XpCollFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TxtFournisseur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDelimite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNumLigne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkUpFtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlFtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlLigneImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlDelimite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlFourn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollFTP As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnImporter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LkUpFtp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutCtrlFtp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TxtDelimite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNumLigne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutCtrlLigneImport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutCtrlDelimite As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TxtFournisseur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutCtrlFourn As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
