<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUAttribut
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
        Me.BarButtonValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnReOrg = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollAttribut = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GrdAttribut = New DevExpress.XtraGrid.GridControl()
        Me.GrvAttribut = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colatg_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatg_nom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatg_nom2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatg_idWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatg_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colatg_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptAttributType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GrdAttributDetail = New DevExpress.XtraGrid.GridControl()
        Me.XpCollAttributDetail = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvAttributDetail = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colatd_valeur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatd_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatd_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatd_idWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colatd_coeff = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCoeff = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollAttribut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GrdAttribut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAttribut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptAttributType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdAttributDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollAttributDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAttributDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCoeff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.RibbonControl.SearchEditItem, Me.BarButtonValider, Me.BarButtonFermer, Me.BarBtnReOrg})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 4
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(782, 157)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'BarButtonValider
        '
        Me.BarButtonValider.Caption = "Valider"
        Me.BarButtonValider.Id = 1
        Me.BarButtonValider.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.actions_checkcircled
        Me.BarButtonValider.Name = "BarButtonValider"
        '
        'BarButtonFermer
        '
        Me.BarButtonFermer.Caption = "Fermer"
        Me.BarButtonFermer.Id = 2
        Me.BarButtonFermer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.clearheaderandfooter
        Me.BarButtonFermer.Name = "BarButtonFermer"
        '
        'BarBtnReOrg
        '
        Me.BarBtnReOrg.Caption = "Maj de l'ordre"
        Me.BarBtnReOrg.Id = 3
        Me.BarBtnReOrg.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.changeview
        Me.BarBtnReOrg.Name = "BarBtnReOrg"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Menu"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonValider)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnReOrg)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Traitement"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 600)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(782, 22)
        '
        'XpCollAttribut
        '
        Me.XpCollAttribut.ObjectType = GetType(ORDER.ATTRIBUT_GROUPE)
        Me.XpCollAttribut.Session = Me.UnitOfWork1
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 157)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrdAttribut)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrdAttributDetail)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(782, 443)
        Me.SplitContainerControl1.SplitterPosition = 496
        Me.SplitContainerControl1.TabIndex = 2
        '
        'GrdAttribut
        '
        Me.GrdAttribut.DataSource = Me.XpCollAttribut
        Me.GrdAttribut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdAttribut.Location = New System.Drawing.Point(0, 0)
        Me.GrdAttribut.MainView = Me.GrvAttribut
        Me.GrdAttribut.MenuManager = Me.RibbonControl
        Me.GrdAttribut.Name = "GrdAttribut"
        Me.GrdAttribut.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptDate, Me.RptAttributType})
        Me.GrdAttribut.Size = New System.Drawing.Size(496, 443)
        Me.GrdAttribut.TabIndex = 0
        Me.GrdAttribut.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAttribut})
        '
        'GrvAttribut
        '
        Me.GrvAttribut.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colatg_code, Me.colatg_nom, Me.colatg_nom2, Me.colatg_idWeb, Me.colatg_dateModif, Me.colatg_type})
        Me.GrvAttribut.GridControl = Me.GrdAttribut
        Me.GrvAttribut.Name = "GrvAttribut"
        '
        'colatg_code
        '
        Me.colatg_code.FieldName = "atg_code"
        Me.colatg_code.Name = "colatg_code"
        Me.colatg_code.Width = 76
        '
        'colatg_nom
        '
        Me.colatg_nom.FieldName = "atg_nom"
        Me.colatg_nom.Name = "colatg_nom"
        Me.colatg_nom.Visible = True
        Me.colatg_nom.VisibleIndex = 0
        Me.colatg_nom.Width = 156
        '
        'colatg_nom2
        '
        Me.colatg_nom2.FieldName = "atg_nom2"
        Me.colatg_nom2.Name = "colatg_nom2"
        Me.colatg_nom2.Visible = True
        Me.colatg_nom2.VisibleIndex = 1
        Me.colatg_nom2.Width = 168
        '
        'colatg_idWeb
        '
        Me.colatg_idWeb.FieldName = "atg_idWeb"
        Me.colatg_idWeb.Name = "colatg_idWeb"
        Me.colatg_idWeb.Width = 61
        '
        'colatg_dateModif
        '
        Me.colatg_dateModif.ColumnEdit = Me.RptDate
        Me.colatg_dateModif.FieldName = "atg_dateModif"
        Me.colatg_dateModif.Name = "colatg_dateModif"
        '
        'RptDate
        '
        Me.RptDate.AutoHeight = False
        Me.RptDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDate.Mask.EditMask = "g"
        Me.RptDate.Mask.UseMaskAsDisplayFormat = True
        Me.RptDate.Name = "RptDate"
        '
        'colatg_type
        '
        Me.colatg_type.ColumnEdit = Me.RptAttributType
        Me.colatg_type.FieldName = "atg_type"
        Me.colatg_type.Name = "colatg_type"
        Me.colatg_type.Visible = True
        Me.colatg_type.VisibleIndex = 2
        '
        'RptAttributType
        '
        Me.RptAttributType.AutoHeight = False
        Me.RptAttributType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptAttributType.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tarification kilos", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Standard", CType(1, Short), -1)})
        Me.RptAttributType.Name = "RptAttributType"
        '
        'GrdAttributDetail
        '
        Me.GrdAttributDetail.DataSource = Me.XpCollAttributDetail
        Me.GrdAttributDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdAttributDetail.Location = New System.Drawing.Point(0, 0)
        Me.GrdAttributDetail.MainView = Me.GrvAttributDetail
        Me.GrdAttributDetail.MenuManager = Me.RibbonControl
        Me.GrdAttributDetail.Name = "GrdAttributDetail"
        Me.GrdAttributDetail.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptCoeff})
        Me.GrdAttributDetail.Size = New System.Drawing.Size(276, 443)
        Me.GrdAttributDetail.TabIndex = 0
        Me.GrdAttributDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAttributDetail})
        '
        'XpCollAttributDetail
        '
        Me.XpCollAttributDetail.ObjectType = GetType(ORDER.ATTRIBUT_GROUPE_DETAIL)
        Me.XpCollAttributDetail.Session = Me.UnitOfWork1
        '
        'GrvAttributDetail
        '
        Me.GrvAttributDetail.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colatd_valeur, Me.colatd_ordre, Me.GridColumn2, Me.colatd_code, Me.colatd_idWeb, Me.colatd_coeff})
        Me.GrvAttributDetail.GridControl = Me.GrdAttributDetail
        Me.GrvAttributDetail.Name = "GrvAttributDetail"
        Me.GrvAttributDetail.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colatd_ordre, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colatd_valeur
        '
        Me.colatd_valeur.FieldName = "atd_valeur"
        Me.colatd_valeur.Name = "colatd_valeur"
        Me.colatd_valeur.Visible = True
        Me.colatd_valeur.VisibleIndex = 0
        Me.colatd_valeur.Width = 178
        '
        'colatd_ordre
        '
        Me.colatd_ordre.FieldName = "atd_ordre"
        Me.colatd_ordre.Name = "colatd_ordre"
        Me.colatd_ordre.Visible = True
        Me.colatd_ordre.VisibleIndex = 2
        Me.colatd_ordre.Width = 76
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "atg_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colatd_code
        '
        Me.colatd_code.FieldName = "atd_code"
        Me.colatd_code.Name = "colatd_code"
        '
        'colatd_idWeb
        '
        Me.colatd_idWeb.FieldName = "atd_idWeb"
        Me.colatd_idWeb.Name = "colatd_idWeb"
        '
        'colatd_coeff
        '
        Me.colatd_coeff.ColumnEdit = Me.RptCoeff
        Me.colatd_coeff.FieldName = "atd_coeff"
        Me.colatd_coeff.Name = "colatd_coeff"
        Me.colatd_coeff.Visible = True
        Me.colatd_coeff.VisibleIndex = 1
        Me.colatd_coeff.Width = 83
        '
        'RptCoeff
        '
        Me.RptCoeff.AutoHeight = False
        Me.RptCoeff.Mask.EditMask = "n3"
        Me.RptCoeff.Mask.UseMaskAsDisplayFormat = True
        Me.RptCoeff.Name = "RptCoeff"
        '
        'XRUAttribut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 622)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Name = "XRUAttribut"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Attributs Web"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAttribut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GrdAttribut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAttribut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptAttributType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdAttributDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAttributDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAttributDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCoeff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollAttribut As DevExpress.Xpo.XPCollection
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GrdAttribut As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvAttribut As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colatg_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colatg_nom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colatg_idWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdAttributDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollAttributDetail As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvAttributDetail As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colatd_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colatd_valeur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colatd_idWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents colatg_nom2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colatd_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colatg_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnReOrg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RptDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RptAttributType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colatd_coeff As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCoeff As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colatg_type As DevExpress.XtraGrid.Columns.GridColumn
End Class
