<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XElementNutritionnel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XElementNutritionnel))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplFermer = New DevExpress.XtraEditors.SimpleButton()
        Me.XpCollElement = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollSousElement = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GrdCtlElement = New DevExpress.XtraGrid.GridControl()
        Me.GrvElement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colelem_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colelem_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colelem_unite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GrilleElement = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplAjouter = New DevExpress.XtraEditors.SimpleButton()
        Me.SplSupprimer = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollElement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSousElement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GrdCtlElement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvElement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrilleElement, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl1.Size = New System.Drawing.Size(393, 57)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 353)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(393, 32)
        Me.PanelControl2.TabIndex = 1
        '
        'SplFermer
        '
        Me.SplFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SplFermer.Image = CType(resources.GetObject("SplFermer.Image"), System.Drawing.Image)
        Me.SplFermer.Location = New System.Drawing.Point(275, 12)
        Me.SplFermer.Name = "SplFermer"
        Me.SplFermer.Size = New System.Drawing.Size(106, 31)
        Me.SplFermer.TabIndex = 0
        Me.SplFermer.Text = "&Fermer"
        Me.SplFermer.Visible = False
        '
        'XpCollElement
        '
        Me.XpCollElement.ObjectType = GetType(ORDER.ELEMENTNUTRITIONNEL)
        Me.XpCollElement.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollSousElement
        '
        Me.XpCollSousElement.ObjectType = GetType(ORDER.SOUSELEMENTNUTRITIONNEL)
        Me.XpCollSousElement.Session = Me.UnitOfWork1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GrdCtlElement)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 57)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(845, 200, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(280, 296)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GrdCtlElement
        '
        Me.GrdCtlElement.DataSource = Me.XpCollElement
        Me.GrdCtlElement.Location = New System.Drawing.Point(12, 12)
        Me.GrdCtlElement.MainView = Me.GrvElement
        Me.GrdCtlElement.Name = "GrdCtlElement"
        Me.GrdCtlElement.Size = New System.Drawing.Size(256, 272)
        Me.GrdCtlElement.TabIndex = 4
        Me.GrdCtlElement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvElement})
        '
        'GrvElement
        '
        Me.GrvElement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colelem_code, Me.colelem_libelle, Me.colelem_unite})
        Me.GrvElement.GridControl = Me.GrdCtlElement
        Me.GrvElement.Name = "GrvElement"
        '
        'colelem_code
        '
        Me.colelem_code.FieldName = "elem_code"
        Me.colelem_code.Name = "colelem_code"
        '
        'colelem_libelle
        '
        Me.colelem_libelle.FieldName = "elem_libelle"
        Me.colelem_libelle.Name = "colelem_libelle"
        Me.colelem_libelle.Visible = True
        Me.colelem_libelle.VisibleIndex = 0
        '
        'colelem_unite
        '
        Me.colelem_unite.FieldName = "elem_unite"
        Me.colelem_unite.Name = "colelem_unite"
        Me.colelem_unite.Visible = True
        Me.colelem_unite.VisibleIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GrilleElement})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(280, 296)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'GrilleElement
        '
        Me.GrilleElement.Control = Me.GrdCtlElement
        Me.GrilleElement.Location = New System.Drawing.Point(0, 0)
        Me.GrilleElement.Name = "GrilleElement"
        Me.GrilleElement.Size = New System.Drawing.Size(260, 276)
        Me.GrilleElement.TextSize = New System.Drawing.Size(0, 0)
        Me.GrilleElement.TextVisible = False
        '
        'SplAjouter
        '
        Me.SplAjouter.Image = CType(resources.GetObject("SplAjouter.Image"), System.Drawing.Image)
        Me.SplAjouter.Location = New System.Drawing.Point(12, 12)
        Me.SplAjouter.Name = "SplAjouter"
        Me.SplAjouter.Size = New System.Drawing.Size(94, 31)
        Me.SplAjouter.TabIndex = 0
        Me.SplAjouter.Text = "&Ajouter"
        '
        'SplSupprimer
        '
        Me.SplSupprimer.Image = CType(resources.GetObject("SplSupprimer.Image"), System.Drawing.Image)
        Me.SplSupprimer.Location = New System.Drawing.Point(112, 12)
        Me.SplSupprimer.Name = "SplSupprimer"
        Me.SplSupprimer.Size = New System.Drawing.Size(91, 31)
        Me.SplSupprimer.TabIndex = 1
        Me.SplSupprimer.Text = "&Supprimer"
        '
        'XElementNutritionnel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 385)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XElementNutritionnel"
        Me.Text = "Eléments Nutritionnels"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollElement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSousElement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GrdCtlElement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvElement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleElement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollElement As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollSousElement As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GrdCtlElement As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvElement As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colelem_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colelem_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GrilleElement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplFermer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colelem_unite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAjouter As DevExpress.XtraEditors.SimpleButton
End Class
