<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUImportTarifArticle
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
        Me.BarBtnImport = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.CheckMajTauxMarge = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckMajTVA = New DevExpress.XtraEditors.CheckEdit()
        Me.SplMajTarif = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonFichier = New DevExpress.XtraEditors.ButtonEdit()
        Me.CheckMajModeCalc = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CheckMajMarge = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckMajPxVente = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckMajPxAch = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutMajPxAch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutMajPxVente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutMajMarge = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutMajModeCalc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtlMajTVA = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtlMajTauxMarge = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutFichier = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutBtnImport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutProgess = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.CheckMajDesignation = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlChkDesignation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckMajPrixKiloWeb = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlICheckPrixKGWeb = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.CheckMajTauxMarge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMajTVA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMajModeCalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMajMarge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMajPxVente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMajPxAch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMajPxAch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMajPxVente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMajMarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutMajModeCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlMajTVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtlMajTauxMarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutFichier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutBtnImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutProgess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMajDesignation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlChkDesignation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMajPrixKiloWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlICheckPrixKGWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnImport})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 2
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(503, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.Visible = False
        '
        'BarBtnImport
        '
        Me.BarBtnImport.Id = 1
        Me.BarBtnImport.Name = "BarBtnImport"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.CheckMajTauxMarge)
        Me.LayoutControl1.Controls.Add(Me.CheckMajTVA)
        Me.LayoutControl1.Controls.Add(Me.SplMajTarif)
        Me.LayoutControl1.Controls.Add(Me.ButtonFichier)
        Me.LayoutControl1.Controls.Add(Me.CheckMajModeCalc)
        Me.LayoutControl1.Controls.Add(Me.ProgressBarControl1)
        Me.LayoutControl1.Controls.Add(Me.CheckMajMarge)
        Me.LayoutControl1.Controls.Add(Me.CheckMajPxVente)
        Me.LayoutControl1.Controls.Add(Me.CheckMajPxAch)
        Me.LayoutControl1.Controls.Add(Me.CheckMajDesignation)
        Me.LayoutControl1.Controls.Add(Me.CheckMajPrixKiloWeb)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1011, 268, 650, 400)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(503, 408)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'CheckMajTauxMarge
        '
        Me.CheckMajTauxMarge.Location = New System.Drawing.Point(109, 180)
        Me.CheckMajTauxMarge.MenuManager = Me.RibbonControl1
        Me.CheckMajTauxMarge.Name = "CheckMajTauxMarge"
        Me.CheckMajTauxMarge.Properties.Caption = ""
        Me.CheckMajTauxMarge.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajTauxMarge.StyleController = Me.LayoutControl1
        Me.CheckMajTauxMarge.TabIndex = 12
        '
        'CheckMajTVA
        '
        Me.CheckMajTVA.Location = New System.Drawing.Point(109, 224)
        Me.CheckMajTVA.MenuManager = Me.RibbonControl1
        Me.CheckMajTVA.Name = "CheckMajTVA"
        Me.CheckMajTVA.Properties.Caption = ""
        Me.CheckMajTVA.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajTVA.StyleController = Me.LayoutControl1
        Me.CheckMajTVA.TabIndex = 11
        '
        'SplMajTarif
        '
        Me.SplMajTarif.ImageOptions.SvgImage = My.Resources.Resources.Sauvegarde_xmdi
        Me.SplMajTarif.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplMajTarif.Location = New System.Drawing.Point(24, 335)
        Me.SplMajTarif.Name = "SplMajTarif"
        Me.SplMajTarif.Size = New System.Drawing.Size(455, 22)
        Me.SplMajTarif.StyleController = Me.LayoutControl1
        Me.SplMajTarif.TabIndex = 10
        Me.SplMajTarif.Text = "Mettre à jour"
        '
        'ButtonFichier
        '
        Me.ButtonFichier.Location = New System.Drawing.Point(109, 45)
        Me.ButtonFichier.MenuManager = Me.RibbonControl1
        Me.ButtonFichier.Name = "ButtonFichier"
        Me.ButtonFichier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonFichier.Size = New System.Drawing.Size(370, 20)
        Me.ButtonFichier.StyleController = Me.LayoutControl1
        Me.ButtonFichier.TabIndex = 9
        '
        'CheckMajModeCalc
        '
        Me.CheckMajModeCalc.Location = New System.Drawing.Point(109, 136)
        Me.CheckMajModeCalc.MenuManager = Me.RibbonControl1
        Me.CheckMajModeCalc.Name = "CheckMajModeCalc"
        Me.CheckMajModeCalc.Properties.Caption = ""
        Me.CheckMajModeCalc.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajModeCalc.StyleController = Me.LayoutControl1
        Me.CheckMajModeCalc.TabIndex = 8
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(24, 361)
        Me.ProgressBarControl1.MenuManager = Me.RibbonControl1
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(455, 13)
        Me.ProgressBarControl1.StyleController = Me.LayoutControl1
        Me.ProgressBarControl1.TabIndex = 7
        '
        'CheckMajMarge
        '
        Me.CheckMajMarge.Location = New System.Drawing.Point(109, 202)
        Me.CheckMajMarge.MenuManager = Me.RibbonControl1
        Me.CheckMajMarge.Name = "CheckMajMarge"
        Me.CheckMajMarge.Properties.Caption = ""
        Me.CheckMajMarge.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajMarge.StyleController = Me.LayoutControl1
        Me.CheckMajMarge.TabIndex = 6
        '
        'CheckMajPxVente
        '
        Me.CheckMajPxVente.Location = New System.Drawing.Point(109, 246)
        Me.CheckMajPxVente.MenuManager = Me.RibbonControl1
        Me.CheckMajPxVente.Name = "CheckMajPxVente"
        Me.CheckMajPxVente.Properties.Caption = ""
        Me.CheckMajPxVente.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajPxVente.StyleController = Me.LayoutControl1
        Me.CheckMajPxVente.TabIndex = 5
        '
        'CheckMajPxAch
        '
        Me.CheckMajPxAch.Location = New System.Drawing.Point(109, 158)
        Me.CheckMajPxAch.MenuManager = Me.RibbonControl1
        Me.CheckMajPxAch.Name = "CheckMajPxAch"
        Me.CheckMajPxAch.Properties.Caption = ""
        Me.CheckMajPxAch.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajPxAch.StyleController = Me.LayoutControl1
        Me.CheckMajPxAch.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.EmptySpaceItem3, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(503, 408)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutMajPxAch, Me.LayoutMajPxVente, Me.LayoutMajMarge, Me.LayoutMajModeCalc, Me.LayoutCtlMajTVA, Me.LayoutCtlMajTauxMarge, Me.LayoutControlChkDesignation, Me.LayoutControlICheckPrixKGWeb, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(483, 221)
        Me.LayoutControlGroup1.Text = "Options de mise à jour"
        '
        'LayoutMajPxAch
        '
        Me.LayoutMajPxAch.Control = Me.CheckMajPxAch
        Me.LayoutMajPxAch.Location = New System.Drawing.Point(0, 44)
        Me.LayoutMajPxAch.Name = "LayoutMajPxAch"
        Me.LayoutMajPxAch.Size = New System.Drawing.Size(292, 22)
        Me.LayoutMajPxAch.Text = "Prix d'achat"
        Me.LayoutMajPxAch.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutMajPxVente
        '
        Me.LayoutMajPxVente.Control = Me.CheckMajPxVente
        Me.LayoutMajPxVente.Location = New System.Drawing.Point(0, 132)
        Me.LayoutMajPxVente.Name = "LayoutMajPxVente"
        Me.LayoutMajPxVente.Size = New System.Drawing.Size(292, 22)
        Me.LayoutMajPxVente.Text = "Prix de vente"
        Me.LayoutMajPxVente.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(292, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(167, 176)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutMajMarge
        '
        Me.LayoutMajMarge.Control = Me.CheckMajMarge
        Me.LayoutMajMarge.Location = New System.Drawing.Point(0, 88)
        Me.LayoutMajMarge.Name = "LayoutMajMarge"
        Me.LayoutMajMarge.Size = New System.Drawing.Size(292, 22)
        Me.LayoutMajMarge.Text = "Marge"
        Me.LayoutMajMarge.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutMajModeCalc
        '
        Me.LayoutMajModeCalc.Control = Me.CheckMajModeCalc
        Me.LayoutMajModeCalc.Location = New System.Drawing.Point(0, 22)
        Me.LayoutMajModeCalc.Name = "LayoutMajModeCalc"
        Me.LayoutMajModeCalc.Size = New System.Drawing.Size(292, 22)
        Me.LayoutMajModeCalc.Text = "Mode de calcul"
        Me.LayoutMajModeCalc.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutCtlMajTVA
        '
        Me.LayoutCtlMajTVA.Control = Me.CheckMajTVA
        Me.LayoutCtlMajTVA.Location = New System.Drawing.Point(0, 110)
        Me.LayoutCtlMajTVA.Name = "LayoutCtlMajTVA"
        Me.LayoutCtlMajTVA.Size = New System.Drawing.Size(292, 22)
        Me.LayoutCtlMajTVA.Text = "TVA"
        Me.LayoutCtlMajTVA.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutCtlMajTauxMarge
        '
        Me.LayoutCtlMajTauxMarge.Control = Me.CheckMajTauxMarge
        Me.LayoutCtlMajTauxMarge.Location = New System.Drawing.Point(0, 66)
        Me.LayoutCtlMajTauxMarge.Name = "LayoutCtlMajTauxMarge"
        Me.LayoutCtlMajTauxMarge.Size = New System.Drawing.Size(292, 22)
        Me.LayoutCtlMajTauxMarge.Text = "Taux de marge"
        Me.LayoutCtlMajTauxMarge.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 378)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(483, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutFichier})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(483, 69)
        Me.LayoutControlGroup2.Text = "Fichier d'import"
        '
        'LayoutFichier
        '
        Me.LayoutFichier.Control = Me.ButtonFichier
        Me.LayoutFichier.Location = New System.Drawing.Point(0, 0)
        Me.LayoutFichier.Name = "LayoutFichier"
        Me.LayoutFichier.Size = New System.Drawing.Size(459, 24)
        Me.LayoutFichier.Text = "Chemin du fichier"
        Me.LayoutFichier.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutBtnImport, Me.LayoutProgess})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 290)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(483, 88)
        Me.LayoutControlGroup3.Text = "Action"
        '
        'LayoutBtnImport
        '
        Me.LayoutBtnImport.Control = Me.SplMajTarif
        Me.LayoutBtnImport.Location = New System.Drawing.Point(0, 0)
        Me.LayoutBtnImport.Name = "LayoutBtnImport"
        Me.LayoutBtnImport.Size = New System.Drawing.Size(459, 26)
        Me.LayoutBtnImport.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutBtnImport.TextVisible = False
        '
        'LayoutProgess
        '
        Me.LayoutProgess.Control = Me.ProgressBarControl1
        Me.LayoutProgess.Location = New System.Drawing.Point(0, 26)
        Me.LayoutProgess.Name = "LayoutProgess"
        Me.LayoutProgess.Size = New System.Drawing.Size(459, 17)
        Me.LayoutProgess.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutProgess.TextVisible = False
        '
        'CheckMajDesignation
        '
        Me.CheckMajDesignation.Location = New System.Drawing.Point(109, 114)
        Me.CheckMajDesignation.MenuManager = Me.RibbonControl1
        Me.CheckMajDesignation.Name = "CheckMajDesignation"
        Me.CheckMajDesignation.Properties.Caption = ""
        Me.CheckMajDesignation.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajDesignation.StyleController = Me.LayoutControl1
        Me.CheckMajDesignation.TabIndex = 13
        '
        'LayoutControlChkDesignation
        '
        Me.LayoutControlChkDesignation.Control = Me.CheckMajDesignation
        Me.LayoutControlChkDesignation.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlChkDesignation.Name = "LayoutControlChkDesignation"
        Me.LayoutControlChkDesignation.Size = New System.Drawing.Size(292, 22)
        Me.LayoutControlChkDesignation.Text = "Désignation"
        Me.LayoutControlChkDesignation.TextSize = New System.Drawing.Size(82, 13)
        '
        'CheckMajPrixKiloWeb
        '
        Me.CheckMajPrixKiloWeb.Location = New System.Drawing.Point(109, 268)
        Me.CheckMajPrixKiloWeb.MenuManager = Me.RibbonControl1
        Me.CheckMajPrixKiloWeb.Name = "CheckMajPrixKiloWeb"
        Me.CheckMajPrixKiloWeb.Properties.Caption = ""
        Me.CheckMajPrixKiloWeb.Size = New System.Drawing.Size(203, 18)
        Me.CheckMajPrixKiloWeb.StyleController = Me.LayoutControl1
        Me.CheckMajPrixKiloWeb.TabIndex = 14
        '
        'LayoutControlICheckPrixKGWeb
        '
        Me.LayoutControlICheckPrixKGWeb.Control = Me.CheckMajPrixKiloWeb
        Me.LayoutControlICheckPrixKGWeb.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlICheckPrixKGWeb.Name = "LayoutControlICheckPrixKGWeb"
        Me.LayoutControlICheckPrixKGWeb.Size = New System.Drawing.Size(292, 22)
        Me.LayoutControlICheckPrixKGWeb.Text = "Prix au Kilo Web"
        Me.LayoutControlICheckPrixKGWeb.TextSize = New System.Drawing.Size(82, 13)
        '
        'XRUImportTarifArticle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 504)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUImportTarifArticle"
        Me.Text = "Mise à jour des tarifs articles"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.CheckMajTauxMarge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMajTVA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMajModeCalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMajMarge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMajPxVente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMajPxAch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMajPxAch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMajPxVente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMajMarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMajModeCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlMajTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtlMajTauxMarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutFichier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutBtnImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutProgess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMajDesignation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlChkDesignation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMajPrixKiloWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlICheckPrixKGWeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarBtnImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CheckMajModeCalc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CheckMajMarge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckMajPxVente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckMajPxAch As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutMajPxAch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutMajPxVente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutMajMarge As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutProgess As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutMajModeCalc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplMajTarif As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonFichier As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutFichier As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutBtnImport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents CheckMajTVA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutCtlMajTVA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckMajTauxMarge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutCtlMajTauxMarge As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckMajDesignation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckMajPrixKiloWeb As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlChkDesignation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlICheckPrixKGWeb As DevExpress.XtraLayout.LayoutControlItem
End Class
