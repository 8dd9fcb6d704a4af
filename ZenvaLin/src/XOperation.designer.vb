<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XOperation
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XOperation))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplExportExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GrdOperation = New DevExpress.XtraGrid.GridControl()
        Me.XpCollOperation = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvOperation = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colope_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colope_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colope_tauxHoraire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colope_applicationBareme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpGroupe = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpvwGroupe = New DevExpress.Xpo.XPView(Me.components)
        Me.colope_couleur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpColor = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colope_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpsc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemColorPickEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpvwGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplExportExcel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(687, 56)
        Me.PanelControl1.TabIndex = 0
        '
        'SplExportExcel
        '
        Me.SplExportExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplExportExcel.Image = CType(resources.GetObject("SplExportExcel.Image"), System.Drawing.Image)
        Me.SplExportExcel.Location = New System.Drawing.Point(550, 12)
        Me.SplExportExcel.Name = "SplExportExcel"
        Me.SplExportExcel.Size = New System.Drawing.Size(132, 33)
        Me.SplExportExcel.TabIndex = 4
        Me.SplExportExcel.Text = "Export Excel"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 323)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(687, 42)
        Me.PanelControl2.TabIndex = 0
        '
        'GrdOperation
        '
        Me.GrdOperation.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdOperation.DataSource = Me.XpCollOperation
        Me.GrdOperation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdOperation.Location = New System.Drawing.Point(0, 56)
        Me.GrdOperation.MainView = Me.GrvOperation
        Me.GrdOperation.Name = "GrdOperation"
        Me.GrdOperation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkpGroupe, Me.RptLkpColor, Me.RepositoryItemColorPickEdit1})
        Me.GrdOperation.Size = New System.Drawing.Size(687, 267)
        Me.GrdOperation.TabIndex = 1
        Me.GrdOperation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvOperation})
        '
        'XpCollOperation
        '
        Me.XpCollOperation.DeleteObjectOnRemove = True
        Me.XpCollOperation.ObjectType = GetType(ORDER.OPERATION)
        Me.XpCollOperation.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvOperation
        '
        Me.GrvOperation.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colope_code, Me.colope_libelle, Me.colope_tauxHoraire, Me.colope_applicationBareme, Me.GridColumn1, Me.GridColumn2, Me.colope_couleur, Me.colope_ordre, Me.colpsc_code})
        Me.GrvOperation.CustomizationFormBounds = New System.Drawing.Rectangle(676, 364, 216, 187)
        Me.GrvOperation.GridControl = Me.GrdOperation
        Me.GrvOperation.Name = "GrvOperation"
        '
        'colope_code
        '
        Me.colope_code.FieldName = "ope_code"
        Me.colope_code.Name = "colope_code"
        Me.colope_code.Visible = True
        Me.colope_code.VisibleIndex = 0
        '
        'colope_libelle
        '
        Me.colope_libelle.FieldName = "ope_libelle"
        Me.colope_libelle.Name = "colope_libelle"
        Me.colope_libelle.Visible = True
        Me.colope_libelle.VisibleIndex = 1
        '
        'colope_tauxHoraire
        '
        Me.colope_tauxHoraire.FieldName = "ope_tauxHoraire"
        Me.colope_tauxHoraire.Name = "colope_tauxHoraire"
        '
        'colope_applicationBareme
        '
        Me.colope_applicationBareme.FieldName = "ope_applicationBareme"
        Me.colope_applicationBareme.Name = "colope_applicationBareme"
        Me.colope_applicationBareme.Visible = True
        Me.colope_applicationBareme.VisibleIndex = 2
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "opg_code!"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Groupe"
        Me.GridColumn2.ColumnEdit = Me.RptLkpGroupe
        Me.GridColumn2.FieldName = "opg_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        '
        'RptLkpGroupe
        '
        Me.RptLkpGroupe.AutoHeight = False
        Me.RptLkpGroupe.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpGroupe.DataSource = Me.XpvwGroupe
        Me.RptLkpGroupe.DisplayMember = "opg_groupeoperation"
        Me.RptLkpGroupe.Name = "RptLkpGroupe"
        Me.RptLkpGroupe.ValueMember = "opg_code"
        '
        'XpvwGroupe
        '
        Me.XpvwGroupe.ObjectType = GetType(ORDER.OPERATIONGROUPE)
        Me.XpvwGroupe.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("opg_code", DevExpress.Xpo.SortDirection.None, "[opg_code]", False, True), New DevExpress.Xpo.ViewProperty("opg_groupeoperation", DevExpress.Xpo.SortDirection.None, "[opg_groupeoperation]", False, True)})
        Me.XpvwGroupe.Session = Me.UnitOfWork1
        '
        'colope_couleur
        '
        Me.colope_couleur.ColumnEdit = Me.RepositoryItemColorPickEdit1
        Me.colope_couleur.FieldName = "ope_couleur"
        Me.colope_couleur.Name = "colope_couleur"
        Me.colope_couleur.Visible = True
        Me.colope_couleur.VisibleIndex = 4
        '
        'RptLkpColor
        '
        Me.RptLkpColor.AutoHeight = False
        Me.RptLkpColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpColor.Name = "RptLkpColor"
        Me.RptLkpColor.StoreColorAsInteger = True
        '
        'colope_ordre
        '
        Me.colope_ordre.FieldName = "ope_ordre"
        Me.colope_ordre.Name = "colope_ordre"
        Me.colope_ordre.Visible = True
        Me.colope_ordre.VisibleIndex = 5
        '
        'colpsc_code
        '
        Me.colpsc_code.FieldName = "psc_code"
        Me.colpsc_code.Name = "colpsc_code"
        '
        'RepositoryItemColorPickEdit1
        '
        Me.RepositoryItemColorPickEdit1.AutoHeight = False
        Me.RepositoryItemColorPickEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorPickEdit1.Name = "RepositoryItemColorPickEdit1"
        Me.RepositoryItemColorPickEdit1.StoreColorAsInteger = True
        '
        'XOperation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 365)
        Me.Controls.Add(Me.GrdOperation)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XOperation"
        Me.Text = "Liste des opérations"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpvwGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorPickEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrdOperation As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvOperation As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SplExportExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollOperation As DevExpress.Xpo.XPCollection
    Friend WithEvents colope_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_tauxHoraire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_applicationBareme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_couleur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpsc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpvwGroupe As DevExpress.Xpo.XPView
    Friend WithEvents RptLkpGroupe As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkpColor As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents RepositoryItemColorPickEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
End Class
