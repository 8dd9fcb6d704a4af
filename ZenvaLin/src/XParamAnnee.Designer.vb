<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XParamAnnee
    Inherits DevExpress.XtraEditors.XtraForm

    'Form écrase la méthode Dispose pour nettoyer la liste des composants.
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplParamAnnee = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollParamAnnee = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlAnnee = New DevExpress.XtraGrid.GridControl()
        Me.GrvAnnee = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcan_annee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcan_premierlundi = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollParamAnnee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlAnnee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAnnee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplParamAnnee)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(545, 65)
        Me.PanelControl1.TabIndex = 0
        '
        'SplParamAnnee
        '
        Me.SplParamAnnee.Image = My.Resources.Resources.properties_16x16
        Me.SplParamAnnee.Location = New System.Drawing.Point(24, 13)
        Me.SplParamAnnee.Name = "SplParamAnnee"
        Me.SplParamAnnee.Size = New System.Drawing.Size(181, 37)
        Me.SplParamAnnee.TabIndex = 0
        Me.SplParamAnnee.Text = "Génération des semaines"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 212)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(545, 60)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollParamAnnee
        '
        Me.XpCollParamAnnee.ObjectType = GetType(ZenvaLin.ORDER.P_ANNEE)
        Me.XpCollParamAnnee.Session = Me.UnitOfWork1
        '
        'GrdCtlAnnee
        '
        Me.GrdCtlAnnee.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlAnnee.DataSource = Me.XpCollParamAnnee
        Me.GrdCtlAnnee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlAnnee.Location = New System.Drawing.Point(0, 65)
        Me.GrdCtlAnnee.MainView = Me.GrvAnnee
        Me.GrdCtlAnnee.Name = "GrdCtlAnnee"
        Me.GrdCtlAnnee.Size = New System.Drawing.Size(545, 147)
        Me.GrdCtlAnnee.TabIndex = 2
        Me.GrdCtlAnnee.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAnnee})
        '
        'GrvAnnee
        '
        Me.GrvAnnee.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcan_annee, Me.colcan_premierlundi})
        Me.GrvAnnee.GridControl = Me.GrdCtlAnnee
        Me.GrvAnnee.Name = "GrvAnnee"
        '
        'colcan_annee
        '
        Me.colcan_annee.FieldName = "can_annee"
        Me.colcan_annee.Name = "colcan_annee"
        Me.colcan_annee.Visible = True
        Me.colcan_annee.VisibleIndex = 0
        '
        'colcan_premierlundi
        '
        Me.colcan_premierlundi.FieldName = "can_premierlundi"
        Me.colcan_premierlundi.Name = "colcan_premierlundi"
        Me.colcan_premierlundi.Visible = True
        Me.colcan_premierlundi.VisibleIndex = 1
        '
        'XParamAnnee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 272)
        Me.Controls.Add(Me.GrdCtlAnnee)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XParamAnnee"
        Me.Text = "Paramètrage Année / Semaine"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollParamAnnee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlAnnee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAnnee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollParamAnnee As DevExpress.Xpo.XPCollection
    Friend WithEvents SplParamAnnee As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrdCtlAnnee As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvAnnee As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcan_annee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcan_premierlundi As DevExpress.XtraGrid.Columns.GridColumn
End Class
