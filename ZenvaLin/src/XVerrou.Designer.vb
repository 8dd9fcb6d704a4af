<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XVerrou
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
        Me.XpCollVerrou = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GrdCtrlVerrou = New DevExpress.XtraGrid.GridControl()
        Me.GrvVerrou = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colver_cle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colver_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colver_datecreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colver_datemodif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collibelle = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollVerrou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlVerrou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvVerrou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollVerrou
        '
        Me.XpCollVerrou.ObjectType = GetType(Global.ZenvaLin.VERROU)
        Me.XpCollVerrou.Session = Me.UnitOfWork1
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
        Me.PanelControl1.Size = New System.Drawing.Size(574, 28)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 348)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(574, 47)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Visible = False
        '
        'GrdCtrlVerrou
        '
        Me.GrdCtrlVerrou.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdCtrlVerrou.DataSource = Me.XpCollVerrou
        Me.GrdCtrlVerrou.Location = New System.Drawing.Point(0, 28)
        Me.GrdCtrlVerrou.MainView = Me.GrvVerrou
        Me.GrdCtrlVerrou.Name = "GrdCtrlVerrou"
        Me.GrdCtrlVerrou.Size = New System.Drawing.Size(431, 323)
        Me.GrdCtrlVerrou.TabIndex = 2
        Me.GrdCtrlVerrou.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvVerrou})
        '
        'GrvVerrou
        '
        Me.GrvVerrou.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colver_cle, Me.colver_user, Me.colver_datecreation, Me.colver_datemodif, Me.collibelle})
        Me.GrvVerrou.GridControl = Me.GrdCtrlVerrou
        Me.GrvVerrou.Name = "GrvVerrou"
        '
        'colver_cle
        '
        Me.colver_cle.FieldName = "ver_cle"
        Me.colver_cle.Name = "colver_cle"
        Me.colver_cle.Visible = True
        Me.colver_cle.VisibleIndex = 0
        '
        'colver_user
        '
        Me.colver_user.FieldName = "ver_user"
        Me.colver_user.Name = "colver_user"
        Me.colver_user.Visible = True
        Me.colver_user.VisibleIndex = 1
        '
        'colver_datecreation
        '
        Me.colver_datecreation.FieldName = "ver_datecreation"
        Me.colver_datecreation.Name = "colver_datecreation"
        Me.colver_datecreation.Visible = True
        Me.colver_datecreation.VisibleIndex = 2
        '
        'colver_datemodif
        '
        Me.colver_datemodif.FieldName = "ver_datemodif"
        Me.colver_datemodif.Name = "colver_datemodif"
        Me.colver_datemodif.Visible = True
        Me.colver_datemodif.VisibleIndex = 3
        '
        'collibelle
        '
        Me.collibelle.FieldName = "libelle"
        Me.collibelle.Name = "collibelle"
        '
        'XVerrou
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 395)
        Me.Controls.Add(Me.GrdCtrlVerrou)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XVerrou"
        Me.Text = "Verrou"
        CType(Me.XpCollVerrou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlVerrou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvVerrou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollVerrou As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrdCtrlVerrou As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvVerrou As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colver_cle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colver_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colver_datecreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colver_datemodif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collibelle As DevExpress.XtraGrid.Columns.GridColumn
End Class
