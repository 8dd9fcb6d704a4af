<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XDetailAllergene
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
        Me.GrdCtlAllerg = New DevExpress.XtraGrid.GridControl()
        Me.XpCollAllerg = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvAllerg = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colarta_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_composant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_compLibelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rptdescription = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colart_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrdCtlAllerg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollAllerg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvAllerg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rptdescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrdCtlAllerg
        '
        Me.GrdCtlAllerg.DataSource = Me.XpCollAllerg
        Me.GrdCtlAllerg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlAllerg.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlAllerg.MainView = Me.GrvAllerg
        Me.GrdCtlAllerg.Name = "GrdCtlAllerg"
        Me.GrdCtlAllerg.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Rptdescription})
        Me.GrdCtlAllerg.Size = New System.Drawing.Size(627, 318)
        Me.GrdCtlAllerg.TabIndex = 0
        Me.GrdCtlAllerg.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvAllerg})
        '
        'XpCollAllerg
        '
        Me.XpCollAllerg.CriteriaString = "[arta_code] = -1"
        Me.XpCollAllerg.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_ALLERGENE)
        Me.XpCollAllerg.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvAllerg
        '
        Me.GrvAllerg.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colarta_code, Me.GridColumn2, Me.colart_composant, Me.colart_compLibelle, Me.GridColumn4, Me.GridColumn1, Me.colart_libelle})
        Me.GrvAllerg.GridControl = Me.GrdCtlAllerg
        Me.GrvAllerg.Name = "GrvAllerg"
        '
        'colarta_code
        '
        Me.colarta_code.FieldName = "arta_code"
        Me.colarta_code.Name = "colarta_code"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "art_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colart_composant
        '
        Me.colart_composant.FieldName = "art_composant"
        Me.colart_composant.Name = "colart_composant"
        Me.colart_composant.Width = 185
        '
        'colart_compLibelle
        '
        Me.colart_compLibelle.FieldName = "art_compLibelle"
        Me.colart_compLibelle.Name = "colart_compLibelle"
        Me.colart_compLibelle.Visible = True
        Me.colart_compLibelle.VisibleIndex = 0
        Me.colart_compLibelle.Width = 243
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "ale_code.ale_nom"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 271
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.ColumnEdit = Me.Rptdescription
        Me.GridColumn1.FieldName = "ale_code.ale_description"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 2
        Me.GridColumn1.Width = 878
        '
        'Rptdescription
        '
        Me.Rptdescription.Name = "Rptdescription"
        '
        'colart_libelle
        '
        Me.colart_libelle.Caption = "GridColumn3"
        Me.colart_libelle.FieldName = "art_code.art_libelle"
        Me.colart_libelle.Name = "colart_libelle"
        '
        'XDetailAllergene
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 318)
        Me.Controls.Add(Me.GrdCtlAllerg)
        Me.MaximizeBox = False
        Me.Name = "XDetailAllergene"
        Me.Text = "Detail allergène"
        CType(Me.GrdCtlAllerg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAllerg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvAllerg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rptdescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrdCtlAllerg As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvAllerg As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XpCollAllerg As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents colarta_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_composant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_compLibelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Rptdescription As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colart_libelle As DevExpress.XtraGrid.Columns.GridColumn
End Class
