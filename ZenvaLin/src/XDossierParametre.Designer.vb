<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XDossierParametre
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XDossierParametre))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GrdCtlParamGroupe = New DevExpress.XtraGrid.GridControl()
        Me.XpCollPAramGroupe = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.WinExploGroupe = New DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView()
        Me.colpag_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpag_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpag_domaine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdCtlParam = New DevExpress.XtraGrid.GridControl()
        Me.XpCollParam = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvParam = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colpar_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpar_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpag_code1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpar_valeur = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GrdCtlParamGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollPAramGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WinExploGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(630, 48)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 228)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(630, 44)
        Me.PanelControl2.TabIndex = 1
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 48)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrdCtlParamGroupe)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrdCtlParam)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(630, 180)
        Me.SplitContainerControl1.SplitterPosition = 209
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GrdCtlParamGroupe
        '
        Me.GrdCtlParamGroupe.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlParamGroupe.DataSource = Me.XpCollPAramGroupe
        Me.GrdCtlParamGroupe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlParamGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlParamGroupe.MainView = Me.WinExploGroupe
        Me.GrdCtlParamGroupe.Name = "GrdCtlParamGroupe"
        Me.GrdCtlParamGroupe.Size = New System.Drawing.Size(209, 180)
        Me.GrdCtlParamGroupe.TabIndex = 0
        Me.GrdCtlParamGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.WinExploGroupe})
        '
        'XpCollPAramGroupe
        '
        Me.XpCollPAramGroupe.ObjectType = GetType(ZenvaLin.ORDER.PARAM_GROUPE)
        Me.XpCollPAramGroupe.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'WinExploGroupe
        '
        Me.WinExploGroupe.Appearance.GroupNormal.Image = CType(resources.GetObject("WinExploGroupe.Appearance.GroupNormal.Image"), System.Drawing.Image)
        Me.WinExploGroupe.Appearance.GroupNormal.Options.UseImage = True
        Me.WinExploGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colpag_code, Me.colpag_designation, Me.colpag_domaine})
        Me.WinExploGroupe.ColumnSet.CheckBoxColumn = Me.colpag_designation
        Me.WinExploGroupe.ColumnSet.GroupColumn = Me.colpag_domaine
        Me.WinExploGroupe.ColumnSet.TextColumn = Me.colpag_designation
        Me.WinExploGroupe.GridControl = Me.GrdCtlParamGroupe
        Me.WinExploGroupe.GroupCount = 1
        Me.WinExploGroupe.Name = "WinExploGroupe"
        Me.WinExploGroupe.OptionsView.Style = DevExpress.XtraGrid.Views.WinExplorer.WinExplorerViewStyle.Small
        Me.WinExploGroupe.OptionsViewStyles.Content.ItemWidth = 124
        '
        'colpag_code
        '
        Me.colpag_code.FieldName = "pag_code"
        Me.colpag_code.Name = "colpag_code"
        Me.colpag_code.Visible = True
        Me.colpag_code.VisibleIndex = 0
        '
        'colpag_designation
        '
        Me.colpag_designation.FieldName = "pag_designation"
        Me.colpag_designation.Name = "colpag_designation"
        Me.colpag_designation.Visible = True
        Me.colpag_designation.VisibleIndex = 0
        '
        'colpag_domaine
        '
        Me.colpag_domaine.FieldName = "pag_domaine"
        Me.colpag_domaine.Name = "colpag_domaine"
        Me.colpag_domaine.Visible = True
        Me.colpag_domaine.VisibleIndex = 1
        '
        'GrdCtlParam
        '
        Me.GrdCtlParam.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlParam.DataSource = Me.XpCollParam
        Me.GrdCtlParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlParam.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlParam.MainView = Me.GrvParam
        Me.GrdCtlParam.Name = "GrdCtlParam"
        Me.GrdCtlParam.Size = New System.Drawing.Size(413, 180)
        Me.GrdCtlParam.TabIndex = 0
        Me.GrdCtlParam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvParam})
        '
        'XpCollParam
        '
        Me.XpCollParam.ObjectType = GetType(ZenvaLin.ORDER.PARAM)
        Me.XpCollParam.Session = Me.UnitOfWork1
        '
        'GrvParam
        '
        Me.GrvParam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colpar_code, Me.colpar_libelle, Me.colpag_code1, Me.colpar_valeur})
        Me.GrvParam.GridControl = Me.GrdCtlParam
        Me.GrvParam.Name = "GrvParam"
        '
        'colpar_code
        '
        Me.colpar_code.FieldName = "par_code"
        Me.colpar_code.Name = "colpar_code"
        Me.colpar_code.Visible = True
        Me.colpar_code.VisibleIndex = 0
        '
        'colpar_libelle
        '
        Me.colpar_libelle.FieldName = "par_libelle"
        Me.colpar_libelle.Name = "colpar_libelle"
        Me.colpar_libelle.Visible = True
        Me.colpar_libelle.VisibleIndex = 1
        '
        'colpag_code1
        '
        Me.colpag_code1.FieldName = "pag_code"
        Me.colpag_code1.Name = "colpag_code1"
        Me.colpag_code1.Visible = True
        Me.colpag_code1.VisibleIndex = 2
        '
        'colpar_valeur
        '
        Me.colpar_valeur.FieldName = "par_valeur"
        Me.colpar_valeur.Name = "colpar_valeur"
        Me.colpar_valeur.Visible = True
        Me.colpar_valeur.VisibleIndex = 3
        '
        'XDossierParametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 272)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XDossierParametre"
        Me.Text = "Xparametre"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GrdCtlParamGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollPAramGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WinExploGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GrdCtlParamGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrdCtlParam As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvParam As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XpCollPAramGroupe As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollParam As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents WinExploGroupe As DevExpress.XtraGrid.Views.WinExplorer.WinExplorerView
    Friend WithEvents colpag_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpag_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpag_domaine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpar_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpar_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpag_code1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpar_valeur As DevExpress.XtraGrid.Columns.GridColumn
End Class
