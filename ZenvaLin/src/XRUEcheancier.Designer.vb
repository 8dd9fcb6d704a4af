<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XRUEcheancier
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
    'Vous pouvez la modifier à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlEcheancier = New DevExpress.XtraGrid.GridControl()
        Me.XpCollDocEcheancier = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvEcheancier = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcmd_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpModele = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollModele = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colmre_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpModeRegl = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollMode = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coldeh_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpCondiType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollCondiType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coldeh_NbJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTextInteger = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldeh_leJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldeh_repartition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTextDecimal = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.coldeh_solde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.coldeh_dateEcheance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.coldoe_montantTTC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldeh_montantEcheance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldeh_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldeh_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldeh_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldeh_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_piece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_tiers = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_code = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlEcheancier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDocEcheancier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvEcheancier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpModele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollModele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpModeRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTextInteger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTextDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnValider, Me.BarBtnSupprimer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(932, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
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
        'GrdCtlEcheancier
        '
        Me.GrdCtlEcheancier.DataSource = Me.XpCollDocEcheancier
        Me.GrdCtlEcheancier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlEcheancier.Location = New System.Drawing.Point(0, 96)
        Me.GrdCtlEcheancier.MainView = Me.GrvEcheancier
        Me.GrdCtlEcheancier.MenuManager = Me.RibbonControl1
        Me.GrdCtlEcheancier.Name = "GrdCtlEcheancier"
        Me.GrdCtlEcheancier.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptCheck, Me.RptLkUpCondiType, Me.RptTextInteger, Me.RptTextDecimal, Me.RptDateEdit, Me.RptLkUpModeRegl, Me.RptLkUpModele})
        Me.GrdCtlEcheancier.Size = New System.Drawing.Size(932, 538)
        Me.GrdCtlEcheancier.TabIndex = 1
        Me.GrdCtlEcheancier.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvEcheancier})
        '
        'XpCollDocEcheancier
        '
        Me.XpCollDocEcheancier.ObjectType = GetType(ZenvaLin.ORDER.DOCECHEANCIER)
        Me.XpCollDocEcheancier.Session = Me.UnitOfWork1
        '
        'GrvEcheancier
        '
        Me.GrvEcheancier.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcmd_code, Me.colmre_code, Me.coldeh_type, Me.coldeh_NbJour, Me.coldeh_leJour, Me.coldeh_repartition, Me.coldeh_solde, Me.coldeh_dateEcheance, Me.coldoe_montantTTC, Me.coldeh_montantEcheance, Me.coldeh_code, Me.coldeh_user, Me.coldeh_dateCreation, Me.coldeh_dateModif, Me.GridColumn1, Me.coldoe_date, Me.coldoe_piece, Me.coldoe_tiers, Me.coldot_code})
        Me.GrvEcheancier.GridControl = Me.GrdCtlEcheancier
        Me.GrvEcheancier.Name = "GrvEcheancier"
        Me.GrvEcheancier.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        '
        'colcmd_code
        '
        Me.colcmd_code.ColumnEdit = Me.RptLkUpModele
        Me.colcmd_code.FieldName = "cmd_code"
        Me.colcmd_code.Name = "colcmd_code"
        Me.colcmd_code.Visible = True
        Me.colcmd_code.VisibleIndex = 0
        Me.colcmd_code.Width = 354
        '
        'RptLkUpModele
        '
        Me.RptLkUpModele.AutoHeight = False
        Me.RptLkUpModele.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpModele.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cmd_libelle", "Modèle", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpModele.DataSource = Me.XpCollModele
        Me.RptLkUpModele.DisplayMember = "cmd_libelle"
        Me.RptLkUpModele.Name = "RptLkUpModele"
        Me.RptLkUpModele.NullText = "-"
        Me.RptLkUpModele.ValueMember = "cmd_code"
        '
        'XpCollModele
        '
        Me.XpCollModele.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_MODELE)
        Me.XpCollModele.Session = Me.UnitOfWork1
        '
        'colmre_code
        '
        Me.colmre_code.ColumnEdit = Me.RptLkUpModeRegl
        Me.colmre_code.FieldName = "mre_code!Key"
        Me.colmre_code.Name = "colmre_code"
        '
        'RptLkUpModeRegl
        '
        Me.RptLkUpModeRegl.AutoHeight = False
        Me.RptLkUpModeRegl.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpModeRegl.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("mre_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpModeRegl.DataSource = Me.XpCollMode
        Me.RptLkUpModeRegl.DisplayMember = "mre_libelle"
        Me.RptLkUpModeRegl.Name = "RptLkUpModeRegl"
        Me.RptLkUpModeRegl.NullText = "-"
        Me.RptLkUpModeRegl.ValueMember = "mre_code"
        '
        'XpCollMode
        '
        Me.XpCollMode.ObjectType = GetType(ZenvaLin.ORDER.MODE_REGLEMENT)
        Me.XpCollMode.Session = Me.UnitOfWork1
        '
        'coldeh_type
        '
        Me.coldeh_type.ColumnEdit = Me.RptLkUpCondiType
        Me.coldeh_type.FieldName = "deh_type"
        Me.coldeh_type.Name = "coldeh_type"
        '
        'RptLkUpCondiType
        '
        Me.RptLkUpCondiType.AutoHeight = False
        Me.RptLkUpCondiType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpCondiType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cte_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpCondiType.DataSource = Me.XpCollCondiType
        Me.RptLkUpCondiType.DisplayMember = "cte_libelle"
        Me.RptLkUpCondiType.Name = "RptLkUpCondiType"
        Me.RptLkUpCondiType.NullText = "-"
        Me.RptLkUpCondiType.ValueMember = "cte_code"
        '
        'XpCollCondiType
        '
        Me.XpCollCondiType.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_TYPE)
        Me.XpCollCondiType.Session = Me.UnitOfWork1
        '
        'coldeh_NbJour
        '
        Me.coldeh_NbJour.ColumnEdit = Me.RptTextInteger
        Me.coldeh_NbJour.FieldName = "deh_NbJour"
        Me.coldeh_NbJour.Name = "coldeh_NbJour"
        '
        'RptTextInteger
        '
        Me.RptTextInteger.AutoHeight = False
        Me.RptTextInteger.Mask.EditMask = "n0"
        Me.RptTextInteger.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptTextInteger.Mask.UseMaskAsDisplayFormat = True
        Me.RptTextInteger.Name = "RptTextInteger"
        '
        'coldeh_leJour
        '
        Me.coldeh_leJour.ColumnEdit = Me.RptTextInteger
        Me.coldeh_leJour.FieldName = "deh_leJour"
        Me.coldeh_leJour.Name = "coldeh_leJour"
        '
        'coldeh_repartition
        '
        Me.coldeh_repartition.ColumnEdit = Me.RptTextDecimal
        Me.coldeh_repartition.FieldName = "deh_repartition"
        Me.coldeh_repartition.Name = "coldeh_repartition"
        '
        'RptTextDecimal
        '
        Me.RptTextDecimal.AutoHeight = False
        Me.RptTextDecimal.Mask.EditMask = "n2"
        Me.RptTextDecimal.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RptTextDecimal.Mask.UseMaskAsDisplayFormat = True
        Me.RptTextDecimal.Name = "RptTextDecimal"
        '
        'coldeh_solde
        '
        Me.coldeh_solde.ColumnEdit = Me.RptCheck
        Me.coldeh_solde.FieldName = "deh_solde"
        Me.coldeh_solde.Name = "coldeh_solde"
        '
        'RptCheck
        '
        Me.RptCheck.AutoHeight = False
        Me.RptCheck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.RptCheck.DisplayValueChecked = "True"
        Me.RptCheck.DisplayValueUnchecked = "False"
        Me.RptCheck.Name = "RptCheck"
        '
        'coldeh_dateEcheance
        '
        Me.coldeh_dateEcheance.ColumnEdit = Me.RptDateEdit
        Me.coldeh_dateEcheance.FieldName = "deh_dateEcheance"
        Me.coldeh_dateEcheance.Name = "coldeh_dateEcheance"
        Me.coldeh_dateEcheance.Visible = True
        Me.coldeh_dateEcheance.VisibleIndex = 1
        Me.coldeh_dateEcheance.Width = 234
        '
        'RptDateEdit
        '
        Me.RptDateEdit.AutoHeight = False
        Me.RptDateEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateEdit.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateEdit.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.RptDateEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.RptDateEdit.Mask.UseMaskAsDisplayFormat = True
        Me.RptDateEdit.Name = "RptDateEdit"
        Me.RptDateEdit.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'coldoe_montantTTC
        '
        Me.coldoe_montantTTC.ColumnEdit = Me.RptTextDecimal
        Me.coldoe_montantTTC.FieldName = "doe_montantTTC"
        Me.coldoe_montantTTC.Name = "coldoe_montantTTC"
        Me.coldoe_montantTTC.Visible = True
        Me.coldoe_montantTTC.VisibleIndex = 2
        Me.coldoe_montantTTC.Width = 154
        '
        'coldeh_montantEcheance
        '
        Me.coldeh_montantEcheance.ColumnEdit = Me.RptTextDecimal
        Me.coldeh_montantEcheance.FieldName = "deh_montantEcheance"
        Me.coldeh_montantEcheance.Name = "coldeh_montantEcheance"
        Me.coldeh_montantEcheance.Visible = True
        Me.coldeh_montantEcheance.VisibleIndex = 3
        Me.coldeh_montantEcheance.Width = 165
        '
        'coldeh_code
        '
        Me.coldeh_code.FieldName = "deh_code"
        Me.coldeh_code.Name = "coldeh_code"
        '
        'coldeh_user
        '
        Me.coldeh_user.FieldName = "deh_user"
        Me.coldeh_user.Name = "coldeh_user"
        '
        'coldeh_dateCreation
        '
        Me.coldeh_dateCreation.FieldName = "deh_dateCreation"
        Me.coldeh_dateCreation.Name = "coldeh_dateCreation"
        '
        'coldeh_dateModif
        '
        Me.coldeh_dateModif.FieldName = "deh_dateModif"
        Me.coldeh_dateModif.Name = "coldeh_dateModif"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "doe_code!Key"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'coldoe_date
        '
        Me.coldoe_date.FieldName = "doe_date"
        Me.coldoe_date.Name = "coldoe_date"
        '
        'coldoe_piece
        '
        Me.coldoe_piece.FieldName = "doe_piece"
        Me.coldoe_piece.Name = "coldoe_piece"
        '
        'coldoe_tiers
        '
        Me.coldoe_tiers.FieldName = "doe_tiers"
        Me.coldoe_tiers.Name = "coldoe_tiers"
        '
        'coldot_code
        '
        Me.coldot_code.FieldName = "dot_code"
        Me.coldot_code.Name = "coldot_code"
        '
        'XRUEcheancier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 634)
        Me.Controls.Add(Me.GrdCtlEcheancier)
        Me.Controls.Add(Me.RibbonControl1)
        Me.MaximizeBox = False
        Me.Name = "XRUEcheancier"
        Me.Text = "Echeancier"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlEcheancier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDocEcheancier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvEcheancier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpModele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollModele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpModeRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTextInteger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTextDecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlEcheancier As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvEcheancier As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XpCollDocEcheancier As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents colmre_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldeh_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpCondiType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollCondiType As DevExpress.Xpo.XPCollection
    Friend WithEvents coldeh_NbJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTextInteger As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents coldeh_leJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldeh_repartition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptTextDecimal As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents coldeh_solde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents coldeh_dateEcheance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents coldoe_montantTTC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldeh_montantEcheance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldeh_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldeh_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldeh_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldeh_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RptLkUpModeRegl As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollMode As DevExpress.Xpo.XPCollection
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_piece As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_tiers As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcmd_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpModele As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollModele As DevExpress.Xpo.XPCollection
End Class
