<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XAllergene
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XAllergene))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Spl_Quitter = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_VoirDetailArt = New DevExpress.XtraEditors.SimpleButton()
        Me.SplSupprimer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAjouter = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GrdCtrlAllergene = New DevExpress.XtraGrid.GridControl()
        Me.XpCollAllergene = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvAllergene = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colale_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colale_nom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colale_description = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtrlAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAllergene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Spl_Quitter)
        Me.PanelControl1.Controls.Add(Me.Spl_VoirDetailArt)
        Me.PanelControl1.Controls.Add(Me.SplSupprimer)
        Me.PanelControl1.Controls.Add(Me.SplAjouter)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(558, 59)
        Me.PanelControl1.TabIndex = 0
        '
        'Spl_Quitter
        '
        Me.Spl_Quitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spl_Quitter.Image = CType(resources.GetObject("Spl_Quitter.Image"), System.Drawing.Image)
        Me.Spl_Quitter.Location = New System.Drawing.Point(441, 12)
        Me.Spl_Quitter.Name = "Spl_Quitter"
        Me.Spl_Quitter.Size = New System.Drawing.Size(112, 33)
        Me.Spl_Quitter.TabIndex = 0
        Me.Spl_Quitter.Text = "&Fermer"
        Me.Spl_Quitter.Visible = False
        '
        'Spl_VoirDetailArt
        '
        Me.Spl_VoirDetailArt.Image = CType(resources.GetObject("Spl_VoirDetailArt.Image"), System.Drawing.Image)
        Me.Spl_VoirDetailArt.Location = New System.Drawing.Point(228, 12)
        Me.Spl_VoirDetailArt.Name = "Spl_VoirDetailArt"
        Me.Spl_VoirDetailArt.Size = New System.Drawing.Size(120, 33)
        Me.Spl_VoirDetailArt.TabIndex = 2
        Me.Spl_VoirDetailArt.Text = "Articles associés"
        '
        'SplSupprimer
        '
        Me.SplSupprimer.Image = CType(resources.GetObject("SplSupprimer.Image"), System.Drawing.Image)
        Me.SplSupprimer.Location = New System.Drawing.Point(118, 12)
        Me.SplSupprimer.Name = "SplSupprimer"
        Me.SplSupprimer.Size = New System.Drawing.Size(104, 33)
        Me.SplSupprimer.TabIndex = 1
        Me.SplSupprimer.Text = "&Supprimer"
        '
        'SplAjouter
        '
        Me.SplAjouter.Image = CType(resources.GetObject("SplAjouter.Image"), System.Drawing.Image)
        Me.SplAjouter.Location = New System.Drawing.Point(12, 12)
        Me.SplAjouter.Name = "SplAjouter"
        Me.SplAjouter.Size = New System.Drawing.Size(100, 33)
        Me.SplAjouter.TabIndex = 0
        Me.SplAjouter.Text = "&Ajouter"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 368)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(558, 42)
        Me.PanelControl2.TabIndex = 1
        '
        'GrdCtrlAllergene
        '
        Me.GrdCtrlAllergene.DataSource = Me.XpCollAllergene
        Me.GrdCtrlAllergene.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtrlAllergene.Location = New System.Drawing.Point(0, 59)
        Me.GrdCtrlAllergene.MainView = Me.GrvAllergene
        Me.GrdCtrlAllergene.Name = "GrdCtrlAllergene"
        Me.GrdCtrlAllergene.Size = New System.Drawing.Size(558, 309)
        Me.GrdCtrlAllergene.TabIndex = 2
        Me.GrdCtrlAllergene.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAllergene})
        '
        'XpCollAllergene
        '
        Me.XpCollAllergene.ObjectType = GetType(ZenvaLin.ORDER.ALLERGENE)
        Me.XpCollAllergene.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvAllergene
        '
        Me.GrvAllergene.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colale_code, Me.colale_nom, Me.colale_description})
        Me.GrvAllergene.GridControl = Me.GrdCtrlAllergene
        Me.GrvAllergene.Name = "GrvAllergene"
        '
        'colale_code
        '
        Me.colale_code.FieldName = "ale_code"
        Me.colale_code.Name = "colale_code"
        '
        'colale_nom
        '
        Me.colale_nom.FieldName = "ale_nom"
        Me.colale_nom.Name = "colale_nom"
        Me.colale_nom.Visible = True
        Me.colale_nom.VisibleIndex = 0
        Me.colale_nom.Width = 240
        '
        'colale_description
        '
        Me.colale_description.FieldName = "ale_description"
        Me.colale_description.Name = "colale_description"
        Me.colale_description.Visible = True
        Me.colale_description.VisibleIndex = 1
        Me.colale_description.Width = 1152
        '
        'XAllergene
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 410)
        Me.Controls.Add(Me.GrdCtrlAllergene)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XAllergene"
        Me.Text = "Allergènes"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtrlAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrdCtrlAllergene As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvAllergene As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollAllergene As DevExpress.Xpo.XPCollection
    Friend WithEvents colale_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colale_nom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colale_description As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Spl_Quitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAjouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_VoirDetailArt As DevExpress.XtraEditors.SimpleButton
End Class
