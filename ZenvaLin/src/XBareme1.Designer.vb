<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XBareme1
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LkpOperation = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollOperation = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XpCollBareme = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colbar_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbar_qteMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbar_qteMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbar_PourcentRemiseTemps = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LkpOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollBareme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LkpOperation)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(546, 69)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(34, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Pour l'opération"
        '
        'LkpOperation
        '
        Me.LkpOperation.Location = New System.Drawing.Point(126, 23)
        Me.LkpOperation.Name = "LkpOperation"
        Me.LkpOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpOperation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ope_code", "ope_code", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ope_libelle", "ope_libelle", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LkpOperation.Properties.DataSource = Me.XpCollOperation
        Me.LkpOperation.Properties.DisplayMember = "ope_libelle"
        Me.LkpOperation.Properties.DropDownRows = 10
        Me.LkpOperation.Properties.NullText = "-"
        Me.LkpOperation.Properties.ValueMember = "ope_code"
        Me.LkpOperation.Size = New System.Drawing.Size(220, 20)
        Me.LkpOperation.TabIndex = 0
        '
        'XpCollOperation
        '
        Me.XpCollOperation.CriteriaString = "[ope_applicationBareme] = True"
        Me.XpCollOperation.ObjectType = GetType(ZenvaLin.ORDER.OPERATION)
        Me.XpCollOperation.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 293)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(546, 100)
        Me.PanelControl2.TabIndex = 0
        '
        'XpCollBareme
        '
        Me.XpCollBareme.CriteriaString = "[bar_code] = -1"
        Me.XpCollBareme.ObjectType = GetType(ZenvaLin.ORDER.TEMPS_BAREME)
        Me.XpCollBareme.Session = Me.UnitOfWork1
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollBareme
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 69)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(546, 224)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridControl1.Visible = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colbar_code, Me.colbar_qteMin, Me.colbar_qteMax, Me.colbar_PourcentRemiseTemps})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'colbar_code
        '
        Me.colbar_code.FieldName = "bar_code"
        Me.colbar_code.Name = "colbar_code"
        '
        'colbar_qteMin
        '
        Me.colbar_qteMin.FieldName = "bar_qteMin"
        Me.colbar_qteMin.Name = "colbar_qteMin"
        Me.colbar_qteMin.Visible = True
        Me.colbar_qteMin.VisibleIndex = 0
        '
        'colbar_qteMax
        '
        Me.colbar_qteMax.FieldName = "bar_qteMax"
        Me.colbar_qteMax.Name = "colbar_qteMax"
        Me.colbar_qteMax.Visible = True
        Me.colbar_qteMax.VisibleIndex = 1
        '
        'colbar_PourcentRemiseTemps
        '
        Me.colbar_PourcentRemiseTemps.DisplayFormat.FormatString = "p2"
        Me.colbar_PourcentRemiseTemps.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colbar_PourcentRemiseTemps.FieldName = "bar_PourcentRemiseTemps"
        Me.colbar_PourcentRemiseTemps.Name = "colbar_PourcentRemiseTemps"
        Me.colbar_PourcentRemiseTemps.Visible = True
        Me.colbar_PourcentRemiseTemps.VisibleIndex = 2
        '
        'XBareme1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 393)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XBareme1"
        Me.Text = "Barême"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.LkpOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollBareme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollBareme As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colbar_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbar_qteMin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbar_qteMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbar_PourcentRemiseTemps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LkpOperation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents XpCollOperation As DevExpress.Xpo.XPCollection
End Class
