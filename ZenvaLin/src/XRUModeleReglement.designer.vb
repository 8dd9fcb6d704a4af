<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUModeleReglement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUModeleReglement))
        Me.XpCollCondiModele = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollLigneRegl = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnCondiType = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlModele = New DevExpress.XtraGrid.GridControl()
        Me.GrvModele = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcmd_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcmd_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcmd_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcmd_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcmd_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdCtlModeleRegl = New DevExpress.XtraGrid.GridControl()
        Me.GrvModeleRegl = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpMode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollModeRegl = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpCondiType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollConditionType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colcre_nbJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcre_leJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcre_solde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptChck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colcre_repartition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcre_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcre_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcre_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcre_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.RptText = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.XpCollCondiModele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigneRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlModele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvModele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlModeleRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvModeleRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollModeRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollConditionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.RptText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollCondiModele
        '
        Me.XpCollCondiModele.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_MODELE)
        Me.XpCollCondiModele.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollLigneRegl
        '
        Me.XpCollLigneRegl.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_MODELE_REGLEMENT)
        Me.XpCollLigneRegl.Session = Me.UnitOfWork1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnValider, Me.BarBtnCondiType})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(885, 96)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 2
        Me.BarBtnValider.ImageOptions.SvgImage = My.Resources.Resources.actions_checkcircled
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnCondiType
        '
        Me.BarBtnCondiType.Caption = "Type"
        Me.BarBtnCondiType.Id = 3
        Me.BarBtnCondiType.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnCondiType.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnCondiType.Name = "BarBtnCondiType"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnCondiType)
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
        'GrdCtlModele
        '
        Me.GrdCtlModele.DataSource = Me.XpCollCondiModele
        Me.GrdCtlModele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlModele.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlModele.MainView = Me.GrvModele
        Me.GrdCtlModele.MenuManager = Me.RibbonControl1
        Me.GrdCtlModele.Name = "GrdCtlModele"
        Me.GrdCtlModele.Size = New System.Drawing.Size(390, 363)
        Me.GrdCtlModele.TabIndex = 1
        Me.GrdCtlModele.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvModele})
        '
        'GrvModele
        '
        Me.GrvModele.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcmd_code, Me.colcmd_libelle, Me.colcmd_user, Me.colcmd_dateCreation, Me.colcmd_dateModif})
        Me.GrvModele.GridControl = Me.GrdCtlModele
        Me.GrvModele.Name = "GrvModele"
        '
        'colcmd_code
        '
        Me.colcmd_code.FieldName = "cmd_code"
        Me.colcmd_code.Name = "colcmd_code"
        '
        'colcmd_libelle
        '
        Me.colcmd_libelle.FieldName = "cmd_libelle"
        Me.colcmd_libelle.Name = "colcmd_libelle"
        Me.colcmd_libelle.Visible = True
        Me.colcmd_libelle.VisibleIndex = 0
        '
        'colcmd_user
        '
        Me.colcmd_user.FieldName = "cmd_user"
        Me.colcmd_user.Name = "colcmd_user"
        '
        'colcmd_dateCreation
        '
        Me.colcmd_dateCreation.FieldName = "cmd_dateCreation"
        Me.colcmd_dateCreation.Name = "colcmd_dateCreation"
        '
        'colcmd_dateModif
        '
        Me.colcmd_dateModif.FieldName = "cmd_dateModif"
        Me.colcmd_dateModif.Name = "colcmd_dateModif"
        '
        'GrdCtlModeleRegl
        '
        Me.GrdCtlModeleRegl.DataSource = Me.XpCollLigneRegl
        Me.GrdCtlModeleRegl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlModeleRegl.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlModeleRegl.MainView = Me.GrvModeleRegl
        Me.GrdCtlModeleRegl.MenuManager = Me.RibbonControl1
        Me.GrdCtlModeleRegl.Name = "GrdCtlModeleRegl"
        Me.GrdCtlModeleRegl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpMode, Me.RptLkUpCondiType, Me.RptChck, Me.RptText})
        Me.GrdCtlModeleRegl.Size = New System.Drawing.Size(485, 363)
        Me.GrdCtlModeleRegl.TabIndex = 3
        Me.GrdCtlModeleRegl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvModeleRegl})
        '
        'GrvModeleRegl
        '
        Me.GrvModeleRegl.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn6, Me.colcre_nbJour, Me.colcre_leJour, Me.colcre_solde, Me.colcre_repartition, Me.GridColumn2, Me.colcre_code, Me.colcre_user, Me.colcre_dateCreation, Me.colcre_dateModif})
        Me.GrvModeleRegl.GridControl = Me.GrdCtlModeleRegl
        Me.GrvModeleRegl.Name = "GrvModeleRegl"
        '
        'GridColumn4
        '
        Me.GridColumn4.ColumnEdit = Me.RptLkUpMode
        Me.GridColumn4.FieldName = "mre_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'RptLkUpMode
        '
        Me.RptLkUpMode.AutoHeight = False
        Me.RptLkUpMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpMode.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("mre_libelle", "Libellé")})
        Me.RptLkUpMode.DataSource = Me.XpCollModeRegl
        Me.RptLkUpMode.DisplayMember = "mre_libelle"
        Me.RptLkUpMode.Name = "RptLkUpMode"
        Me.RptLkUpMode.NullText = "-"
        Me.RptLkUpMode.ValueMember = "mre_code"
        '
        'XpCollModeRegl
        '
        Me.XpCollModeRegl.ObjectType = GetType(ZenvaLin.ORDER.MODE_REGLEMENT)
        Me.XpCollModeRegl.Session = Me.UnitOfWork1
        '
        'GridColumn6
        '
        Me.GridColumn6.ColumnEdit = Me.RptLkUpCondiType
        Me.GridColumn6.FieldName = "cte_code!Key"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        '
        'RptLkUpCondiType
        '
        Me.RptLkUpCondiType.AutoHeight = False
        Me.RptLkUpCondiType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpCondiType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cte_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpCondiType.DataSource = Me.XpCollConditionType
        Me.RptLkUpCondiType.DisplayMember = "cte_libelle"
        Me.RptLkUpCondiType.Name = "RptLkUpCondiType"
        Me.RptLkUpCondiType.NullText = "-"
        Me.RptLkUpCondiType.ValueMember = "cte_code"
        '
        'XpCollConditionType
        '
        Me.XpCollConditionType.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_TYPE)
        Me.XpCollConditionType.Session = Me.UnitOfWork1
        '
        'colcre_nbJour
        '
        Me.colcre_nbJour.FieldName = "cre_nbJour"
        Me.colcre_nbJour.Name = "colcre_nbJour"
        Me.colcre_nbJour.Visible = True
        Me.colcre_nbJour.VisibleIndex = 2
        '
        'colcre_leJour
        '
        Me.colcre_leJour.FieldName = "cre_leJour"
        Me.colcre_leJour.Name = "colcre_leJour"
        Me.colcre_leJour.Visible = True
        Me.colcre_leJour.VisibleIndex = 3
        '
        'colcre_solde
        '
        Me.colcre_solde.ColumnEdit = Me.RptChck
        Me.colcre_solde.FieldName = "cre_solde"
        Me.colcre_solde.Name = "colcre_solde"
        Me.colcre_solde.Visible = True
        Me.colcre_solde.VisibleIndex = 4
        '
        'RptChck
        '
        Me.RptChck.AutoHeight = False
        Me.RptChck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.RptChck.DisplayValueChecked = "True"
        Me.RptChck.DisplayValueUnchecked = "False"
        Me.RptChck.Name = "RptChck"
        '
        'colcre_repartition
        '
        Me.colcre_repartition.ColumnEdit = Me.RptText
        Me.colcre_repartition.FieldName = "cre_repartition"
        Me.colcre_repartition.Name = "colcre_repartition"
        Me.colcre_repartition.Visible = True
        Me.colcre_repartition.VisibleIndex = 5
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "cmd_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colcre_code
        '
        Me.colcre_code.FieldName = "cre_code"
        Me.colcre_code.Name = "colcre_code"
        '
        'colcre_user
        '
        Me.colcre_user.FieldName = "cre_user"
        Me.colcre_user.Name = "colcre_user"
        '
        'colcre_dateCreation
        '
        Me.colcre_dateCreation.FieldName = "cre_dateCreation"
        Me.colcre_dateCreation.Name = "colcre_dateCreation"
        '
        'colcre_dateModif
        '
        Me.colcre_dateModif.FieldName = "cre_dateModif"
        Me.colcre_dateModif.Name = "colcre_dateModif"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 96)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrdCtlModele)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrdCtlModeleRegl)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(885, 363)
        Me.SplitContainerControl1.SplitterPosition = 390
        Me.SplitContainerControl1.TabIndex = 4
        '
        'RptText
        '
        Me.RptText.AutoHeight = False
        Me.RptText.Mask.EditMask = "n2"
        Me.RptText.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptText.Mask.UseMaskAsDisplayFormat = True
        Me.RptText.Name = "RptText"
        '
        'XRUModeleReglement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 459)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUModeleReglement"
        Me.Text = "Modèle de Reglement"
        CType(Me.XpCollCondiModele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigneRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlModele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvModele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlModeleRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvModeleRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollModeRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollConditionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.RptText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XpCollCondiModele As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollLigneRegl As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GrdCtlModele As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvModele As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcmd_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcmd_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcmd_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcmd_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcmd_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdCtlModeleRegl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvModeleRegl As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_nbJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_leJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_solde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_repartition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcre_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpMode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkUpCondiType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents XpCollModeRegl As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollConditionType As DevExpress.Xpo.XPCollection
    Friend WithEvents RptChck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarBtnCondiType As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RptText As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
