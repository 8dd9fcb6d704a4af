<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUTVA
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
        Me.XpCollTva = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlTva = New DevExpress.XtraGrid.GridControl()
        Me.GrvTva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coltva_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coltva_taux = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptText = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coltva_compte = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltva_codeTaxe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltva_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltva_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltva_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltva_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltva_Alcool = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.XpCollTva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlTva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvTva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollTva
        '
        Me.XpCollTva.ObjectType = GetType(ZenvaLin.ORDER.TVA)
        Me.XpCollTva.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnAjouter, Me.BarBtnSupprimer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(531, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 2
        Me.BarBtnAjouter.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled1
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 3
        Me.BarBtnSupprimer.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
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
        'GrdCtlTva
        '
        Me.GrdCtlTva.DataSource = Me.XpCollTva
        Me.GrdCtlTva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlTva.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlTva.MainView = Me.GrvTva
        Me.GrdCtlTva.MenuManager = Me.RibbonControl1
        Me.GrdCtlTva.Name = "GrdCtlTva"
        Me.GrdCtlTva.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpType, Me.RptText, Me.RptCheckEdit1})
        Me.GrdCtlTva.Size = New System.Drawing.Size(531, 281)
        Me.GrdCtlTva.TabIndex = 1
        Me.GrdCtlTva.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvTva})
        '
        'GrvTva
        '
        Me.GrvTva.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coltva_libelle, Me.GridColumn2, Me.coltva_taux, Me.coltva_compte, Me.coltva_codeTaxe, Me.coltva_user, Me.coltva_dateCreation, Me.coltva_dateModif, Me.coltva_code, Me.coltva_Alcool})
        Me.GrvTva.GridControl = Me.GrdCtlTva
        Me.GrvTva.Name = "GrvTva"
        '
        'coltva_libelle
        '
        Me.coltva_libelle.FieldName = "tva_libelle"
        Me.coltva_libelle.Name = "coltva_libelle"
        Me.coltva_libelle.Visible = True
        Me.coltva_libelle.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RptLkUpType
        Me.GridColumn2.FieldName = "tyc_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'RptLkUpType
        '
        Me.RptLkUpType.AutoHeight = False
        Me.RptLkUpType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tyc_libelle", "Type", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpType.DataSource = Me.XpCollType
        Me.RptLkUpType.DisplayMember = "tyc_libelle"
        Me.RptLkUpType.Name = "RptLkUpType"
        Me.RptLkUpType.NullText = "-"
        Me.RptLkUpType.ValueMember = "tyc_code"
        '
        'XpCollType
        '
        Me.XpCollType.ObjectType = GetType(ZenvaLin.ORDER.TYPE_CATEGORIE_COMPTABLE)
        Me.XpCollType.Session = Me.UnitOfWork1
        '
        'coltva_taux
        '
        Me.coltva_taux.ColumnEdit = Me.RptText
        Me.coltva_taux.FieldName = "tva_taux"
        Me.coltva_taux.Name = "coltva_taux"
        Me.coltva_taux.Visible = True
        Me.coltva_taux.VisibleIndex = 2
        '
        'RptText
        '
        Me.RptText.AutoHeight = False
        Me.RptText.Mask.EditMask = "n2"
        Me.RptText.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptText.Mask.UseMaskAsDisplayFormat = True
        Me.RptText.Name = "RptText"
        '
        'coltva_compte
        '
        Me.coltva_compte.FieldName = "tva_compte"
        Me.coltva_compte.Name = "coltva_compte"
        Me.coltva_compte.Visible = True
        Me.coltva_compte.VisibleIndex = 3
        '
        'coltva_codeTaxe
        '
        Me.coltva_codeTaxe.FieldName = "tva_codeTaxe"
        Me.coltva_codeTaxe.Name = "coltva_codeTaxe"
        '
        'coltva_user
        '
        Me.coltva_user.FieldName = "tva_user"
        Me.coltva_user.Name = "coltva_user"
        '
        'coltva_dateCreation
        '
        Me.coltva_dateCreation.FieldName = "tva_dateCreation"
        Me.coltva_dateCreation.Name = "coltva_dateCreation"
        '
        'coltva_dateModif
        '
        Me.coltva_dateModif.FieldName = "tva_dateModif"
        Me.coltva_dateModif.Name = "coltva_dateModif"
        '
        'coltva_code
        '
        Me.coltva_code.FieldName = "tva_code"
        Me.coltva_code.Name = "coltva_code"
        '
        'coltva_Alcool
        '
        Me.coltva_Alcool.ColumnEdit = Me.RptCheckEdit1
        Me.coltva_Alcool.FieldName = "tva_Alcool"
        Me.coltva_Alcool.Name = "coltva_Alcool"
        Me.coltva_Alcool.Visible = True
        Me.coltva_Alcool.VisibleIndex = 4
        '
        'RptCheckEdit1
        '
        Me.RptCheckEdit1.AutoHeight = False
        Me.RptCheckEdit1.Name = "RptCheckEdit1"
        '
        'XRUTVA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 377)
        Me.Controls.Add(Me.GrdCtlTva)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUTVA"
        Me.Text = "TVA"
        CType(Me.XpCollTva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlTva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvTva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollTva As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlTva As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvTva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coltva_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltva_taux As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltva_codeTaxe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltva_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltva_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltva_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltva_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollType As DevExpress.Xpo.XPCollection
    Friend WithEvents RptText As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents coltva_compte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltva_Alcool As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
