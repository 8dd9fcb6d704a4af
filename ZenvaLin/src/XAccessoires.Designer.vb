<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XAccessoires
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XAccessoires))
        Me.XpCollAccessoire = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplFermer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplSupprimer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAjouter = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GrdCtlAccessoire = New DevExpress.XtraGrid.GridControl()
        Me.GrvAccessoires = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colacc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colacc_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colacc_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollAccessoire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlAccessoire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAccessoires, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollAccessoire
        '
        Me.XpCollAccessoire.ObjectType = GetType(ZenvaLin.ORDER.ACCESSOIRES)
        Me.XpCollAccessoire.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplFermer)
        Me.PanelControl1.Controls.Add(Me.SplSupprimer)
        Me.PanelControl1.Controls.Add(Me.SplAjouter)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(586, 60)
        Me.PanelControl1.TabIndex = 0
        '
        'SplFermer
        '
        Me.SplFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplFermer.Image = CType(resources.GetObject("SplFermer.Image"), System.Drawing.Image)
        Me.SplFermer.Location = New System.Drawing.Point(452, 12)
        Me.SplFermer.Name = "SplFermer"
        Me.SplFermer.Size = New System.Drawing.Size(109, 32)
        Me.SplFermer.TabIndex = 2
        Me.SplFermer.Text = "&Fermer"
        '
        'SplSupprimer
        '
        Me.SplSupprimer.Image = CType(resources.GetObject("SplSupprimer.Image"), System.Drawing.Image)
        Me.SplSupprimer.Location = New System.Drawing.Point(169, 12)
        Me.SplSupprimer.Name = "SplSupprimer"
        Me.SplSupprimer.Size = New System.Drawing.Size(109, 32)
        Me.SplSupprimer.TabIndex = 1
        Me.SplSupprimer.Text = "&Supprimer"
        '
        'SplAjouter
        '
        Me.SplAjouter.Image = CType(resources.GetObject("SplAjouter.Image"), System.Drawing.Image)
        Me.SplAjouter.Location = New System.Drawing.Point(21, 12)
        Me.SplAjouter.Name = "SplAjouter"
        Me.SplAjouter.Size = New System.Drawing.Size(109, 32)
        Me.SplAjouter.TabIndex = 0
        Me.SplAjouter.Text = "&Ajouter"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 325)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(586, 57)
        Me.PanelControl2.TabIndex = 1
        '
        'GrdCtlAccessoire
        '
        Me.GrdCtlAccessoire.DataSource = Me.XpCollAccessoire
        Me.GrdCtlAccessoire.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrdCtlAccessoire.Location = New System.Drawing.Point(0, 60)
        Me.GrdCtlAccessoire.MainView = Me.GrvAccessoires
        Me.GrdCtlAccessoire.Name = "GrdCtlAccessoire"
        Me.GrdCtlAccessoire.Size = New System.Drawing.Size(341, 265)
        Me.GrdCtlAccessoire.TabIndex = 2
        Me.GrdCtlAccessoire.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAccessoires})
        '
        'GrvAccessoires
        '
        Me.GrvAccessoires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colacc_code, Me.colacc_libelle, Me.colacc_ordre})
        Me.GrvAccessoires.GridControl = Me.GrdCtlAccessoire
        Me.GrvAccessoires.Name = "GrvAccessoires"
        '
        'colacc_code
        '
        Me.colacc_code.FieldName = "acc_code"
        Me.colacc_code.Name = "colacc_code"
        '
        'colacc_libelle
        '
        Me.colacc_libelle.FieldName = "acc_libelle"
        Me.colacc_libelle.Name = "colacc_libelle"
        Me.colacc_libelle.Visible = True
        Me.colacc_libelle.VisibleIndex = 0
        Me.colacc_libelle.Width = 1119
        '
        'colacc_ordre
        '
        Me.colacc_ordre.FieldName = "acc_ordre"
        Me.colacc_ordre.Name = "colacc_ordre"
        Me.colacc_ordre.Visible = True
        Me.colacc_ordre.VisibleIndex = 1
        Me.colacc_ordre.Width = 270
        '
        'XAccessoires
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 382)
        Me.Controls.Add(Me.GrdCtlAccessoire)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XAccessoires"
        Me.Text = "Liste des accessoires"
        CType(Me.XpCollAccessoire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlAccessoire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAccessoires, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XpCollAccessoire As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrdCtlAccessoire As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvAccessoires As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colacc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colacc_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colacc_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplFermer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAjouter As DevExpress.XtraEditors.SimpleButton
End Class
