<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUSynchroPrestashop
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItemStartSynchro = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStop = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemFamille = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemAttributs = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemArticle = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarEditItemCommande = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarButtonDownloadImage = New DevExpress.XtraBars.BarButtonItem()
        Me.Synchronisation = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupOptions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GrdCommande = New DevExpress.XtraGrid.GridControl()
        Me.GrvCommande = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TextEditLog = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditDatedernCommande = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDateSynchro = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItemDateSynchro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemDateDernCommande = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GrdCommande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvCommande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDatedernCommande.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDateSynchro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateSynchro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateDernCommande, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.AutoSizeItems = True
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.RibbonControl.SearchEditItem, Me.BarButtonItemStartSynchro, Me.BarButtonItemStop, Me.BarButtonItem1, Me.BarEditItemFamille, Me.BarEditItemAttributs, Me.BarEditItemArticle, Me.BarEditItemCommande, Me.BarButtonDownloadImage})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl.MaxItemId = 20
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.Synchronisation})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit5})
        Me.RibbonControl.Size = New System.Drawing.Size(912, 192)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'BarButtonItemStartSynchro
        '
        Me.BarButtonItemStartSynchro.Caption = "Démarrer la Synchro"
        Me.BarButtonItemStartSynchro.Id = 1
        Me.BarButtonItemStartSynchro.ImageOptions.SvgImage = My.Resources.Resources.gettingstarted
        Me.BarButtonItemStartSynchro.Name = "BarButtonItemStartSynchro"
        '
        'BarButtonItemStop
        '
        Me.BarButtonItemStop.Caption = "Arrêter la Synchro"
        Me.BarButtonItemStop.Enabled = False
        Me.BarButtonItemStop.Id = 2
        Me.BarButtonItemStop.ImageOptions.SvgImage = My.Resources.Resources.actions_removecircled
        Me.BarButtonItemStop.Name = "BarButtonItemStop"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Fermer"
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.ImageOptions.SvgImage = My.Resources.Resources.close1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarEditItemFamille
        '
        Me.BarEditItemFamille.Caption = "Familles "
        Me.BarEditItemFamille.Edit = Me.RepositoryItemCheckEdit1
        Me.BarEditItemFamille.EditValue = False
        Me.BarEditItemFamille.Id = 12
        Me.BarEditItemFamille.Name = "BarEditItemFamille"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarEditItemAttributs
        '
        Me.BarEditItemAttributs.Caption = "Attributs"
        Me.BarEditItemAttributs.Edit = Me.RepositoryItemCheckEdit2
        Me.BarEditItemAttributs.EditValue = False
        Me.BarEditItemAttributs.Id = 13
        Me.BarEditItemAttributs.Name = "BarEditItemAttributs"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'BarEditItemArticle
        '
        Me.BarEditItemArticle.Caption = "Articles  "
        Me.BarEditItemArticle.Edit = Me.RepositoryItemCheckEdit3
        Me.BarEditItemArticle.EditValue = True
        Me.BarEditItemArticle.Id = 14
        Me.BarEditItemArticle.Name = "BarEditItemArticle"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'BarEditItemCommande
        '
        Me.BarEditItemCommande.Caption = "Commandes"
        Me.BarEditItemCommande.Edit = Me.RepositoryItemCheckEdit4
        Me.BarEditItemCommande.EditValue = True
        Me.BarEditItemCommande.Id = 15
        Me.BarEditItemCommande.Name = "BarEditItemCommande"
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'BarButtonDownloadImage
        '
        Me.BarButtonDownloadImage.Caption = "Téléchargement Base  Image"
        Me.BarButtonDownloadImage.Id = 18
        Me.BarButtonDownloadImage.ImageOptions.SvgImage = My.Resources.Resources.boundimage
        Me.BarButtonDownloadImage.Name = "BarButtonDownloadImage"
        Me.BarButtonDownloadImage.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'Synchronisation
        '
        Me.Synchronisation.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroupOptions})
        Me.Synchronisation.Name = "Synchronisation"
        Me.Synchronisation.Text = "Synchronisation"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemStartSynchro)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemStop)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Action"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonDownloadImage)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroupOptions
        '
        Me.RibbonPageGroupOptions.AllowTextClipping = False
        Me.RibbonPageGroupOptions.ItemLinks.Add(Me.BarEditItemFamille)
        Me.RibbonPageGroupOptions.ItemLinks.Add(Me.BarEditItemAttributs)
        Me.RibbonPageGroupOptions.ItemLinks.Add(Me.BarEditItemArticle)
        Me.RibbonPageGroupOptions.ItemLinks.Add(Me.BarEditItemCommande)
        Me.RibbonPageGroupOptions.Name = "RibbonPageGroupOptions"
        Me.RibbonPageGroupOptions.Text = "Options synchronisation"
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 798)
        Me.RibbonStatusBar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(912, 28)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GrdCommande)
        Me.LayoutControl1.Controls.Add(Me.TextEditLog)
        Me.LayoutControl1.Controls.Add(Me.TextEditDatedernCommande)
        Me.LayoutControl1.Controls.Add(Me.TxtDateSynchro)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(912, 606)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GrdCommande
        '
        Me.GrdCommande.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.GrdCommande.Location = New System.Drawing.Point(14, 200)
        Me.GrdCommande.MainView = Me.GrvCommande
        Me.GrdCommande.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrdCommande.MenuManager = Me.RibbonControl
        Me.GrdCommande.Name = "GrdCommande"
        Me.GrdCommande.Size = New System.Drawing.Size(440, 392)
        Me.GrdCommande.TabIndex = 7
        Me.GrdCommande.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvCommande})
        '
        'GrvCommande
        '
        Me.GrvCommande.DetailHeight = 431
        Me.GrvCommande.GridControl = Me.GrdCommande
        Me.GrvCommande.Name = "GrvCommande"
        '
        'TextEditLog
        '
        Me.TextEditLog.Location = New System.Drawing.Point(27, 54)
        Me.TextEditLog.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditLog.MenuManager = Me.RibbonControl
        Me.TextEditLog.Name = "TextEditLog"
        Me.TextEditLog.Properties.ReadOnly = True
        Me.TextEditLog.Size = New System.Drawing.Size(846, 22)
        Me.TextEditLog.StyleController = Me.LayoutControl1
        Me.TextEditLog.TabIndex = 6
        '
        'TextEditDatedernCommande
        '
        Me.TextEditDatedernCommande.Location = New System.Drawing.Point(175, 160)
        Me.TextEditDatedernCommande.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditDatedernCommande.MenuManager = Me.RibbonControl
        Me.TextEditDatedernCommande.Name = "TextEditDatedernCommande"
        Me.TextEditDatedernCommande.Size = New System.Drawing.Size(260, 22)
        Me.TextEditDatedernCommande.StyleController = Me.LayoutControl1
        Me.TextEditDatedernCommande.TabIndex = 5
        '
        'TxtDateSynchro
        '
        Me.TxtDateSynchro.Location = New System.Drawing.Point(175, 134)
        Me.TxtDateSynchro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDateSynchro.MenuManager = Me.RibbonControl
        Me.TxtDateSynchro.Name = "TxtDateSynchro"
        Me.TxtDateSynchro.Size = New System.Drawing.Size(260, 22)
        Me.TxtDateSynchro.StyleController = Me.LayoutControl1
        Me.TxtDateSynchro.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlGroup1, Me.LayoutControlGroup2, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(912, 606)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(444, 186)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(444, 396)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(876, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(12, 186)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDateSynchro, Me.LayoutControlItemDateDernCommande, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(876, 106)
        Me.LayoutControlGroup1.Text = "Critères"
        '
        'LayoutControlItemDateSynchro
        '
        Me.LayoutControlItemDateSynchro.Control = Me.TxtDateSynchro
        Me.LayoutControlItemDateSynchro.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDateSynchro.Name = "LayoutControlItemDateSynchro"
        Me.LayoutControlItemDateSynchro.Size = New System.Drawing.Size(412, 26)
        Me.LayoutControlItemDateSynchro.Text = "Date Synchro"
        Me.LayoutControlItemDateSynchro.TextSize = New System.Drawing.Size(145, 16)
        '
        'LayoutControlItemDateDernCommande
        '
        Me.LayoutControlItemDateDernCommande.Control = Me.TextEditDatedernCommande
        Me.LayoutControlItemDateDernCommande.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItemDateDernCommande.Name = "LayoutControlItemDateDernCommande"
        Me.LayoutControlItemDateDernCommande.Size = New System.Drawing.Size(412, 26)
        Me.LayoutControlItemDateDernCommande.Text = "Date dernière commande"
        Me.LayoutControlItemDateDernCommande.TextSize = New System.Drawing.Size(145, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(412, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(438, 52)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(876, 80)
        Me.LayoutControlGroup2.Text = "Traitement"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEditLog
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(850, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GrdCommande
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(444, 396)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'XRUSynchroPrestashop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 826)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XRUSynchroPrestashop"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Traitement Synchro"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GrdCommande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvCommande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDatedernCommande.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDateSynchro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateSynchro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateDernCommande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents Synchronisation As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BarButtonItemStartSynchro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TextEditDatedernCommande As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDateSynchro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItemDateSynchro As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemDateDernCommande As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents TextEditLog As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GrdCommande As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvCommande As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BarEditItemFamille As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarEditItemAttributs As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarEditItemArticle As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarEditItemCommande As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RibbonPageGroupOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarButtonDownloadImage As DevExpress.XtraBars.BarButtonItem
End Class
