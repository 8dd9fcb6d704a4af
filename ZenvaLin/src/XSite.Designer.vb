<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XSite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XSite))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplFermer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplSupprimer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAjouter = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XpCollSite = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlSite = New DevExpress.XtraGrid.GridControl()
        Me.GrvSite = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsit_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsit_principal = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvSite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplFermer)
        Me.PanelControl1.Controls.Add(Me.SplSupprimer)
        Me.PanelControl1.Controls.Add(Me.SplAjouter)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(538, 60)
        Me.PanelControl1.TabIndex = 0
        '
        'SplFermer
        '
        Me.SplFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplFermer.Image = CType(resources.GetObject("SplFermer.Image"), System.Drawing.Image)
        Me.SplFermer.Location = New System.Drawing.Point(437, 12)
        Me.SplFermer.Name = "SplFermer"
        Me.SplFermer.Size = New System.Drawing.Size(89, 28)
        Me.SplFermer.TabIndex = 2
        Me.SplFermer.Text = "&Fermer"
        '
        'SplSupprimer
        '
        Me.SplSupprimer.Image = CType(resources.GetObject("SplSupprimer.Image"), System.Drawing.Image)
        Me.SplSupprimer.Location = New System.Drawing.Point(118, 12)
        Me.SplSupprimer.Name = "SplSupprimer"
        Me.SplSupprimer.Size = New System.Drawing.Size(89, 28)
        Me.SplSupprimer.TabIndex = 1
        Me.SplSupprimer.Text = "&Supprimer"
        '
        'SplAjouter
        '
        Me.SplAjouter.Image = CType(resources.GetObject("SplAjouter.Image"), System.Drawing.Image)
        Me.SplAjouter.Location = New System.Drawing.Point(12, 12)
        Me.SplAjouter.Name = "SplAjouter"
        Me.SplAjouter.Size = New System.Drawing.Size(89, 28)
        Me.SplAjouter.TabIndex = 0
        Me.SplAjouter.Text = "&Ajouter"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 302)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(538, 55)
        Me.PanelControl2.TabIndex = 1
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrdCtlSite
        '
        Me.GrdCtlSite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrdCtlSite.DataSource = Me.XpCollSite
        Me.GrdCtlSite.Location = New System.Drawing.Point(0, 75)
        Me.GrdCtlSite.MainView = Me.GrvSite
        Me.GrdCtlSite.Name = "GrdCtlSite"
        Me.GrdCtlSite.Size = New System.Drawing.Size(279, 221)
        Me.GrdCtlSite.TabIndex = 2
        Me.GrdCtlSite.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvSite})
        '
        'GrvSite
        '
        Me.GrvSite.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsit_code, Me.colsit_libelle, Me.colsit_principal})
        Me.GrvSite.GridControl = Me.GrdCtlSite
        Me.GrvSite.Name = "GrvSite"
        '
        'colsit_code
        '
        Me.colsit_code.FieldName = "sit_code"
        Me.colsit_code.Name = "colsit_code"
        '
        'colsit_libelle
        '
        Me.colsit_libelle.FieldName = "sit_libelle"
        Me.colsit_libelle.Name = "colsit_libelle"
        Me.colsit_libelle.Visible = True
        Me.colsit_libelle.VisibleIndex = 0
        '
        'colsit_principal
        '
        Me.colsit_principal.FieldName = "sit_principal"
        Me.colsit_principal.Name = "colsit_principal"
        Me.colsit_principal.Visible = True
        Me.colsit_principal.VisibleIndex = 1
        '
        'XSite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 357)
        Me.Controls.Add(Me.GrdCtlSite)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XSite"
        Me.Text = "Site"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvSite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollSite As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlSite As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvSite As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsit_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsit_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAjouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplFermer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colsit_principal As DevExpress.XtraGrid.Columns.GridColumn
End Class
