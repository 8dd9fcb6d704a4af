<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XListeEditions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XListeEditions))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Spl_Designer = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_supprimer = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Fermer = New DevExpress.XtraEditors.SimpleButton()
        Me.XpCollEdition = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdEdition = New DevExpress.XtraGrid.GridControl()
        Me.GrvEdition = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coledi_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_nomEdition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_cheminFichier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptButtonChemin = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.coledi_typeEdition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpLkUp_type = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.coledi_poid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coledi_Multi = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.XpCollEdition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdEdition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvEdition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptButtonChemin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpLkUp_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(645, 48)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Spl_Designer)
        Me.PanelControl2.Controls.Add(Me.Spl_supprimer)
        Me.PanelControl2.Controls.Add(Me.Spl_Fermer)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 304)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(645, 66)
        Me.PanelControl2.TabIndex = 1
        '
        'Spl_Designer
        '
        Me.Spl_Designer.ImageOptions.Image = CType(resources.GetObject("Spl_Designer.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_Designer.Location = New System.Drawing.Point(121, 15)
        Me.Spl_Designer.Name = "Spl_Designer"
        Me.Spl_Designer.Size = New System.Drawing.Size(99, 39)
        Me.Spl_Designer.TabIndex = 2
        Me.Spl_Designer.Text = "Designer"
        '
        'Spl_supprimer
        '
        Me.Spl_supprimer.ImageOptions.Image = CType(resources.GetObject("Spl_supprimer.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_supprimer.Location = New System.Drawing.Point(12, 15)
        Me.Spl_supprimer.Name = "Spl_supprimer"
        Me.Spl_supprimer.Size = New System.Drawing.Size(103, 39)
        Me.Spl_supprimer.TabIndex = 1
        Me.Spl_supprimer.Text = "Supprimer"
        '
        'Spl_Fermer
        '
        Me.Spl_Fermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spl_Fermer.ImageOptions.Image = CType(resources.GetObject("Spl_Fermer.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_Fermer.Location = New System.Drawing.Point(515, 15)
        Me.Spl_Fermer.Name = "Spl_Fermer"
        Me.Spl_Fermer.Size = New System.Drawing.Size(118, 39)
        Me.Spl_Fermer.TabIndex = 0
        Me.Spl_Fermer.Text = "&Fermer"
        '
        'XpCollEdition
        '
        Me.XpCollEdition.ObjectType = GetType(ORDER.EDITION)
        Me.XpCollEdition.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrdEdition
        '
        Me.GrdEdition.DataSource = Me.XpCollEdition
        Me.GrdEdition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdEdition.Location = New System.Drawing.Point(0, 48)
        Me.GrdEdition.MainView = Me.GrvEdition
        Me.GrdEdition.Name = "GrdEdition"
        Me.GrdEdition.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpLkUp_type, Me.RptButtonChemin})
        Me.GrdEdition.Size = New System.Drawing.Size(645, 256)
        Me.GrdEdition.TabIndex = 2
        Me.GrdEdition.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvEdition})
        '
        'GrvEdition
        '
        Me.GrvEdition.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coledi_code, Me.coledi_nomEdition, Me.coledi_cheminFichier, Me.coledi_typeEdition, Me.coledi_poid, Me.coledi_Multi})
        Me.GrvEdition.GridControl = Me.GrdEdition
        Me.GrvEdition.Name = "GrvEdition"
        '
        'coledi_code
        '
        Me.coledi_code.FieldName = "edi_code"
        Me.coledi_code.Name = "coledi_code"
        '
        'coledi_nomEdition
        '
        Me.coledi_nomEdition.FieldName = "edi_nomEdition"
        Me.coledi_nomEdition.Name = "coledi_nomEdition"
        Me.coledi_nomEdition.Visible = True
        Me.coledi_nomEdition.VisibleIndex = 3
        '
        'coledi_cheminFichier
        '
        Me.coledi_cheminFichier.ColumnEdit = Me.RptButtonChemin
        Me.coledi_cheminFichier.FieldName = "edi_cheminFichier"
        Me.coledi_cheminFichier.Name = "coledi_cheminFichier"
        Me.coledi_cheminFichier.Visible = True
        Me.coledi_cheminFichier.VisibleIndex = 4
        '
        'RptButtonChemin
        '
        Me.RptButtonChemin.AutoHeight = False
        Me.RptButtonChemin.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptButtonChemin.Name = "RptButtonChemin"
        '
        'coledi_typeEdition
        '
        Me.coledi_typeEdition.ColumnEdit = Me.RpLkUp_type
        Me.coledi_typeEdition.FieldName = "edi_typeEdition"
        Me.coledi_typeEdition.Name = "coledi_typeEdition"
        Me.coledi_typeEdition.Visible = True
        Me.coledi_typeEdition.VisibleIndex = 0
        '
        'RpLkUp_type
        '
        Me.RpLkUp_type.AutoHeight = False
        Me.RpLkUp_type.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RpLkUp_type.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dot_titre", "Type")})
        Me.RpLkUp_type.DataSource = Me.XpCollType
        Me.RpLkUp_type.DisplayMember = "dot_titre"
        Me.RpLkUp_type.Name = "RpLkUp_type"
        Me.RpLkUp_type.ValueMember = "dot_code"
        '
        'XpCollType
        '
        Me.XpCollType.ObjectType = GetType(ORDER.DOCTYPE)
        Me.XpCollType.Session = Me.UnitOfWork1
        '
        'coledi_poid
        '
        Me.coledi_poid.FieldName = "edi_poid"
        Me.coledi_poid.Name = "coledi_poid"
        Me.coledi_poid.Visible = True
        Me.coledi_poid.VisibleIndex = 1
        '
        'coledi_Multi
        '
        Me.coledi_Multi.FieldName = "edi_Multi"
        Me.coledi_Multi.Name = "coledi_Multi"
        Me.coledi_Multi.Visible = True
        Me.coledi_Multi.VisibleIndex = 2
        '
        'XListeEditions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 370)
        Me.Controls.Add(Me.GrdEdition)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XListeEditions"
        Me.Text = "Liste des éditions"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.XpCollEdition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdEdition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvEdition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptButtonChemin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpLkUp_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Spl_Fermer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XpCollEdition As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdEdition As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvEdition As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coledi_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coledi_nomEdition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coledi_typeEdition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpLkUp_type As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollType As DevExpress.Xpo.XPCollection
    Friend WithEvents Spl_supprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents coledi_poid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coledi_cheminFichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Spl_Designer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RptButtonChemin As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents coledi_Multi As DevExpress.XtraGrid.Columns.GridColumn
End Class
