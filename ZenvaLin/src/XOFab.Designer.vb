<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XOFab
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XOFab))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplExportExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.SplRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAjouter = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollOfab = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdOfab = New DevExpress.XtraGrid.GridControl()
        Me.GrvOfab = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colof_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_cloture = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_dateLancementInitial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_dateLancement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_datedelai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptMemo = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollOfab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdOfab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvOfab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplExportExcel)
        Me.PanelControl1.Controls.Add(Me.SplRemove)
        Me.PanelControl1.Controls.Add(Me.SplAjouter)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(882, 61)
        Me.PanelControl1.TabIndex = 0
        '
        'SplExportExcel
        '
        Me.SplExportExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplExportExcel.Image = CType(resources.GetObject("SplExportExcel.Image"), System.Drawing.Image)
        Me.SplExportExcel.Location = New System.Drawing.Point(753, 13)
        Me.SplExportExcel.Name = "SplExportExcel"
        Me.SplExportExcel.Size = New System.Drawing.Size(124, 33)
        Me.SplExportExcel.TabIndex = 6
        Me.SplExportExcel.Text = "Export Excel"
        '
        'SplRemove
        '
        Me.SplRemove.Image = CType(resources.GetObject("SplRemove.Image"), System.Drawing.Image)
        Me.SplRemove.Location = New System.Drawing.Point(141, 10)
        Me.SplRemove.Name = "SplRemove"
        Me.SplRemove.Size = New System.Drawing.Size(112, 35)
        Me.SplRemove.TabIndex = 5
        Me.SplRemove.Text = "Supprimer"
        '
        'SplAjouter
        '
        Me.SplAjouter.Image = CType(resources.GetObject("SplAjouter.Image"), System.Drawing.Image)
        Me.SplAjouter.Location = New System.Drawing.Point(9, 11)
        Me.SplAjouter.Name = "SplAjouter"
        Me.SplAjouter.Size = New System.Drawing.Size(117, 35)
        Me.SplAjouter.TabIndex = 4
        Me.SplAjouter.Text = "Ajouter"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 351)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(882, 48)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollOfab
        '
        Me.XpCollOfab.ObjectType = GetType(Global.ZenvaLin.ORDER.OFAB)
        Me.XpCollOfab.Session = Me.UnitOfWork1
        '
        'GrdOfab
        '
        Me.GrdOfab.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdOfab.DataSource = Me.XpCollOfab
        Me.GrdOfab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdOfab.Location = New System.Drawing.Point(0, 61)
        Me.GrdOfab.MainView = Me.GrvOfab
        Me.GrdOfab.Name = "GrdOfab"
        Me.GrdOfab.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptMemo})
        Me.GrdOfab.Size = New System.Drawing.Size(882, 290)
        Me.GrdOfab.TabIndex = 2
        Me.GrdOfab.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvOfab})
        '
        'GrvOfab
        '
        Me.GrvOfab.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colof_code, Me.colof_libelle, Me.colof_cloture, Me.colof_dateLancementInitial, Me.colof_dateLancement, Me.colof_datedelai, Me.colof_commentaire})
        Me.GrvOfab.GridControl = Me.GrdOfab
        Me.GrvOfab.Name = "GrvOfab"
        Me.GrvOfab.OptionsCustomization.AllowRowSizing = True
        '
        'colof_code
        '
        Me.colof_code.FieldName = "of_code"
        Me.colof_code.Name = "colof_code"
        Me.colof_code.Visible = True
        Me.colof_code.VisibleIndex = 0
        Me.colof_code.Width = 92
        '
        'colof_libelle
        '
        Me.colof_libelle.FieldName = "of_libelle"
        Me.colof_libelle.Name = "colof_libelle"
        Me.colof_libelle.Visible = True
        Me.colof_libelle.VisibleIndex = 1
        Me.colof_libelle.Width = 171
        '
        'colof_cloture
        '
        Me.colof_cloture.FieldName = "of_cloture"
        Me.colof_cloture.Name = "colof_cloture"
        Me.colof_cloture.Visible = True
        Me.colof_cloture.VisibleIndex = 5
        Me.colof_cloture.Width = 83
        '
        'colof_dateLancementInitial
        '
        Me.colof_dateLancementInitial.FieldName = "of_dateLancementInitial"
        Me.colof_dateLancementInitial.Name = "colof_dateLancementInitial"
        '
        'colof_dateLancement
        '
        Me.colof_dateLancement.FieldName = "of_dateLancement"
        Me.colof_dateLancement.Name = "colof_dateLancement"
        Me.colof_dateLancement.Visible = True
        Me.colof_dateLancement.VisibleIndex = 2
        Me.colof_dateLancement.Width = 114
        '
        'colof_datedelai
        '
        Me.colof_datedelai.FieldName = "of_datedelai"
        Me.colof_datedelai.Name = "colof_datedelai"
        Me.colof_datedelai.Visible = True
        Me.colof_datedelai.VisibleIndex = 3
        Me.colof_datedelai.Width = 99
        '
        'colof_commentaire
        '
        Me.colof_commentaire.ColumnEdit = Me.RptMemo
        Me.colof_commentaire.FieldName = "of_commentaire"
        Me.colof_commentaire.Name = "colof_commentaire"
        Me.colof_commentaire.Visible = True
        Me.colof_commentaire.VisibleIndex = 4
        Me.colof_commentaire.Width = 289
        '
        'RptMemo
        '
        Me.RptMemo.Name = "RptMemo"
        '
        'XOFab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 399)
        Me.Controls.Add(Me.GrdOfab)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XOFab"
        Me.Text = "Ordre de fabrication"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollOfab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdOfab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvOfab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollOfab As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdOfab As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvOfab As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colof_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_cloture As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_dateLancementInitial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_dateLancement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_datedelai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplExportExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAjouter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RptMemo As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
End Class
