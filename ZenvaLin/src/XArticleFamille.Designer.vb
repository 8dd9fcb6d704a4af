<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XArticleFamille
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XArticleFamille))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.SplValider = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GrdCtlFam = New DevExpress.XtraGrid.GridControl()
        Me.XpCollFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvFam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfam_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdSsFam = New DevExpress.XtraGrid.GridControl()
        Me.XpCollSsFam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvSsFam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsfm_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsfm_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfam_code1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GrdCtlFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdSsFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSsFam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvSsFam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(708, 69)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplQuitter)
        Me.PanelControl2.Controls.Add(Me.SplValider)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 348)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(708, 48)
        Me.PanelControl2.TabIndex = 1
        '
        'SplQuitter
        '
        Me.SplQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplQuitter.Image = CType(resources.GetObject("SplQuitter.Image"), System.Drawing.Image)
        Me.SplQuitter.Location = New System.Drawing.Point(563, 5)
        Me.SplQuitter.Name = "SplQuitter"
        Me.SplQuitter.Size = New System.Drawing.Size(140, 36)
        Me.SplQuitter.TabIndex = 3
        Me.SplQuitter.Text = "&Fermer"
        '
        'SplValider
        '
        Me.SplValider.Image = CType(resources.GetObject("SplValider.Image"), System.Drawing.Image)
        Me.SplValider.Location = New System.Drawing.Point(9, 6)
        Me.SplValider.Name = "SplValider"
        Me.SplValider.Size = New System.Drawing.Size(140, 36)
        Me.SplValider.TabIndex = 2
        Me.SplValider.Text = "Valider"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 69)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrdCtlFam)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrdSsFam)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(708, 279)
        Me.SplitContainerControl1.SplitterPosition = 423
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GrdCtlFam
        '
        Me.GrdCtlFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlFam.DataSource = Me.XpCollFam
        Me.GrdCtlFam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlFam.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlFam.MainView = Me.GrvFam
        Me.GrdCtlFam.Name = "GrdCtlFam"
        Me.GrdCtlFam.Size = New System.Drawing.Size(423, 279)
        Me.GrdCtlFam.TabIndex = 0
        Me.GrdCtlFam.UseEmbeddedNavigator = True
        Me.GrdCtlFam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvFam})
        '
        'XpCollFam
        '
        Me.XpCollFam.ObjectType = GetType(Global.ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFam.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvFam
        '
        Me.GrvFam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfam_code, Me.colfam_libelle})
        Me.GrvFam.GridControl = Me.GrdCtlFam
        Me.GrvFam.Name = "GrvFam"
        Me.GrvFam.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfam_libelle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colfam_code
        '
        Me.colfam_code.FieldName = "fam_code"
        Me.colfam_code.Name = "colfam_code"
        '
        'colfam_libelle
        '
        Me.colfam_libelle.FieldName = "fam_libelle"
        Me.colfam_libelle.Name = "colfam_libelle"
        Me.colfam_libelle.Visible = True
        Me.colfam_libelle.VisibleIndex = 0
        '
        'GrdSsFam
        '
        Me.GrdSsFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdSsFam.DataSource = Me.XpCollSsFam
        Me.GrdSsFam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdSsFam.Location = New System.Drawing.Point(0, 0)
        Me.GrdSsFam.MainView = Me.GrvSsFam
        Me.GrdSsFam.Name = "GrdSsFam"
        Me.GrdSsFam.Size = New System.Drawing.Size(280, 279)
        Me.GrdSsFam.TabIndex = 0
        Me.GrdSsFam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvSsFam})
        '
        'XpCollSsFam
        '
        Me.XpCollSsFam.CriteriaString = "[fam_code] = -1"
        Me.XpCollSsFam.ObjectType = GetType(Global.ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSsFam.Session = Me.UnitOfWork1
        '
        'GrvSsFam
        '
        Me.GrvSsFam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsfm_code, Me.colsfm_designation, Me.colfam_code1})
        Me.GrvSsFam.GridControl = Me.GrdSsFam
        Me.GrvSsFam.Name = "GrvSsFam"
        Me.GrvSsFam.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colsfm_designation, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colsfm_code
        '
        Me.colsfm_code.FieldName = "sfm_code"
        Me.colsfm_code.Name = "colsfm_code"
        '
        'colsfm_designation
        '
        Me.colsfm_designation.FieldName = "sfm_designation"
        Me.colsfm_designation.Name = "colsfm_designation"
        Me.colsfm_designation.Visible = True
        Me.colsfm_designation.VisibleIndex = 0
        '
        'colfam_code1
        '
        Me.colfam_code1.FieldName = "fam_code"
        Me.colfam_code1.Name = "colfam_code1"
        '
        'XArticleFamille
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 396)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XArticleFamille"
        Me.Text = "Paramètrage des familles"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GrdCtlFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvSsFam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollFam As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSsFam As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlFam As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvFam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfam_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdSsFam As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvSsFam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsfm_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsfm_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfam_code1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplValider As DevExpress.XtraEditors.SimpleButton
End Class
