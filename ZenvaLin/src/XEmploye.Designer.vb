<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XEmploye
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XEmploye))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplExportExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XpCollEmp = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlEmp = New DevExpress.XtraGrid.GridControl()
        Me.GrvEmp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colemp_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemp_nom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemp_prenom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemp_initiales = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemp_pointe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemp_lastOF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemp_lastOP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptService = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpvwService = New DevExpress.Xpo.XPView(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpvwService, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplExportExcel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(615, 53)
        Me.PanelControl1.TabIndex = 0
        '
        'SplExportExcel
        '
        Me.SplExportExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplExportExcel.Image = CType(resources.GetObject("SplExportExcel.Image"), System.Drawing.Image)
        Me.SplExportExcel.Location = New System.Drawing.Point(474, 12)
        Me.SplExportExcel.Name = "SplExportExcel"
        Me.SplExportExcel.Size = New System.Drawing.Size(136, 33)
        Me.SplExportExcel.TabIndex = 3
        Me.SplExportExcel.Text = "Export Excel"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 346)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(615, 65)
        Me.PanelControl2.TabIndex = 1
        '
        'XpCollEmp
        '
        Me.XpCollEmp.DeleteObjectOnRemove = True
        Me.XpCollEmp.ObjectType = GetType(ZenvaLin.ORDER.EMPLOYE)
        Me.XpCollEmp.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrdCtlEmp
        '
        Me.GrdCtlEmp.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlEmp.DataSource = Me.XpCollEmp
        Me.GrdCtlEmp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlEmp.Location = New System.Drawing.Point(0, 53)
        Me.GrdCtlEmp.MainView = Me.GrvEmp
        Me.GrdCtlEmp.Name = "GrdCtlEmp"
        Me.GrdCtlEmp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptService})
        Me.GrdCtlEmp.Size = New System.Drawing.Size(615, 293)
        Me.GrdCtlEmp.TabIndex = 2
        Me.GrdCtlEmp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvEmp})
        '
        'GrvEmp
        '
        Me.GrvEmp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colemp_code, Me.colemp_nom, Me.colemp_prenom, Me.colemp_initiales, Me.colemp_pointe, Me.colemp_lastOF, Me.colemp_lastOP, Me.GridColumn1})
        Me.GrvEmp.CustomizationFormBounds = New System.Drawing.Rectangle(787, 410, 216, 187)
        Me.GrvEmp.GridControl = Me.GrdCtlEmp
        Me.GrvEmp.Name = "GrvEmp"
        Me.GrvEmp.OptionsDetail.EnableMasterViewMode = False
        '
        'colemp_code
        '
        Me.colemp_code.FieldName = "emp_code"
        Me.colemp_code.Name = "colemp_code"
        Me.colemp_code.Visible = True
        Me.colemp_code.VisibleIndex = 0
        '
        'colemp_nom
        '
        Me.colemp_nom.FieldName = "emp_nom"
        Me.colemp_nom.Name = "colemp_nom"
        Me.colemp_nom.Visible = True
        Me.colemp_nom.VisibleIndex = 1
        '
        'colemp_prenom
        '
        Me.colemp_prenom.FieldName = "emp_prenom"
        Me.colemp_prenom.Name = "colemp_prenom"
        Me.colemp_prenom.Visible = True
        Me.colemp_prenom.VisibleIndex = 2
        '
        'colemp_initiales
        '
        Me.colemp_initiales.FieldName = "emp_initiales"
        Me.colemp_initiales.Name = "colemp_initiales"
        Me.colemp_initiales.Visible = True
        Me.colemp_initiales.VisibleIndex = 3
        '
        'colemp_pointe
        '
        Me.colemp_pointe.FieldName = "emp_pointe"
        Me.colemp_pointe.Name = "colemp_pointe"
        '
        'colemp_lastOF
        '
        Me.colemp_lastOF.FieldName = "emp_lastOF"
        Me.colemp_lastOF.Name = "colemp_lastOF"
        '
        'colemp_lastOP
        '
        Me.colemp_lastOP.FieldName = "emp_lastOP"
        Me.colemp_lastOP.Name = "colemp_lastOP"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Service"
        Me.GridColumn1.ColumnEdit = Me.RptService
        Me.GridColumn1.FieldName = "ems_code!Key"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Tag = "Service"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 4
        '
        'RptService
        '
        Me.RptService.AutoHeight = False
        Me.RptService.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptService.DataSource = Me.XpvwService
        Me.RptService.DisplayMember = "Libelle"
        Me.RptService.Name = "RptService"
        Me.RptService.ValueMember = "ems_code"
        '
        'XpvwService
        '
        Me.XpvwService.ObjectType = GetType(ZenvaLin.ORDER.EMPLOYESERVICE)
        Me.XpvwService.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("ems_code", DevExpress.Xpo.SortDirection.None, "[ems_code]", False, True), New DevExpress.Xpo.ViewProperty("Libelle", DevExpress.Xpo.SortDirection.None, "[ems_libelle]", False, True)})
        Me.XpvwService.Session = Me.UnitOfWork1
        '
        'XEmploye
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 411)
        Me.Controls.Add(Me.GrdCtlEmp)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XEmploye"
        Me.Text = "Liste des employés"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvEmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpvwService, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollEmp As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlEmp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvEmp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colemp_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemp_nom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemp_prenom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemp_initiales As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemp_pointe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemp_lastOF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemp_lastOP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplExportExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RptService As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpvwService As DevExpress.Xpo.XPView

End Class
