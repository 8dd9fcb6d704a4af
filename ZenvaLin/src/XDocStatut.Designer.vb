<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XDocStatut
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
        Me.XpCollStatut = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GrdCtlStatut = New DevExpress.XtraGrid.GridControl()
        Me.GrvStatut = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldst_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldst_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldst_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollType = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.XpCollStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvStatut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollStatut
        '
        Me.XpCollStatut.ObjectType = GetType(ZenvaLin.ORDER.DOCSTATUT)
        Me.XpCollStatut.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(284, 39)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 229)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(284, 33)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Visible = False
        '
        'GrdCtlStatut
        '
        Me.GrdCtlStatut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlStatut.DataSource = Me.XpCollStatut
        Me.GrdCtlStatut.Location = New System.Drawing.Point(0, 39)
        Me.GrdCtlStatut.MainView = Me.GrvStatut
        Me.GrdCtlStatut.Name = "GrdCtlStatut"
        Me.GrdCtlStatut.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpType})
        Me.GrdCtlStatut.Size = New System.Drawing.Size(284, 190)
        Me.GrdCtlStatut.TabIndex = 2
        Me.GrdCtlStatut.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvStatut})
        '
        'GrvStatut
        '
        Me.GrvStatut.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldst_code, Me.coldst_libelle, Me.coldot_code, Me.coldst_ordre})
        Me.GrvStatut.GridControl = Me.GrdCtlStatut
        Me.GrvStatut.Name = "GrvStatut"
        '
        'coldst_code
        '
        Me.coldst_code.FieldName = "dst_code"
        Me.coldst_code.Name = "coldst_code"
        Me.coldst_code.Visible = True
        Me.coldst_code.VisibleIndex = 0
        '
        'coldst_libelle
        '
        Me.coldst_libelle.FieldName = "dst_libelle"
        Me.coldst_libelle.Name = "coldst_libelle"
        Me.coldst_libelle.Visible = True
        Me.coldst_libelle.VisibleIndex = 1
        '
        'coldot_code
        '
        Me.coldot_code.FieldName = "dot_code"
        Me.coldot_code.Name = "coldot_code"
        '
        'coldst_ordre
        '
        Me.coldst_ordre.FieldName = "dst_ordre"
        Me.coldst_ordre.Name = "coldst_ordre"
        Me.coldst_ordre.Visible = True
        Me.coldst_ordre.VisibleIndex = 2
        '
        'RptLkUpType
        '
        Me.RptLkUpType.AutoHeight = False
        Me.RptLkUpType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dot_titre", "libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpType.DataSource = Me.XpCollType
        Me.RptLkUpType.DisplayMember = "dot_titre"
        Me.RptLkUpType.Name = "RptLkUpType"
        Me.RptLkUpType.ValueMember = "dot_code"
        '
        'XpCollType
        '
        Me.XpCollType.ObjectType = GetType(ZenvaLin.ORDER.DOCTYPE)
        Me.XpCollType.Session = Me.UnitOfWork1
        '
        'XDocStatut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.GrdCtlStatut)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XDocStatut"
        Me.Text = "Statuts"
        CType(Me.XpCollStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollStatut As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrdCtlStatut As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvStatut As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldst_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldst_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldst_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollType As DevExpress.Xpo.XPCollection
End Class
