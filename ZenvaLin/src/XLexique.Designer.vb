<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XLexique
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XLexique))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplValider = New DevExpress.XtraEditors.SimpleButton()
        Me.GrdLexique = New DevExpress.XtraGrid.GridControl()
        Me.XpCollLexique = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvLexique = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.collex_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_champ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_table = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_LibelleClair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_Description = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collex_typechamp = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GrdLexique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLexique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLexique, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(577, 56)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplValider)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 212)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(577, 60)
        Me.PanelControl2.TabIndex = 1
        '
        'SplValider
        '
        Me.SplValider.Image = CType(resources.GetObject("SplValider.Image"), System.Drawing.Image)
        Me.SplValider.Location = New System.Drawing.Point(12, 11)
        Me.SplValider.Name = "SplValider"
        Me.SplValider.Size = New System.Drawing.Size(160, 37)
        Me.SplValider.TabIndex = 0
        Me.SplValider.Text = "Valider"
        '
        'GrdLexique
        '
        Me.GrdLexique.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdLexique.DataSource = Me.XpCollLexique
        Me.GrdLexique.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdLexique.Location = New System.Drawing.Point(0, 56)
        Me.GrdLexique.MainView = Me.GrvLexique
        Me.GrdLexique.Name = "GrdLexique"
        Me.GrdLexique.Size = New System.Drawing.Size(577, 156)
        Me.GrdLexique.TabIndex = 2
        Me.GrdLexique.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLexique})
        '
        'XpCollLexique
        '
        Me.XpCollLexique.ObjectType = GetType(LEXIQUE)
        Me.XpCollLexique.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvLexique
        '
        Me.GrvLexique.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.collex_code, Me.collex_champ, Me.collex_table, Me.collex_LibelleClair, Me.collex_Description, Me.collex_user, Me.collex_dateCreation, Me.collex_dateModif, Me.collex_typechamp})
        Me.GrvLexique.GridControl = Me.GrdLexique
        Me.GrvLexique.Name = "GrvLexique"
        '
        'collex_code
        '
        Me.collex_code.FieldName = "lex_code"
        Me.collex_code.Name = "collex_code"
        Me.collex_code.Visible = True
        Me.collex_code.VisibleIndex = 0
        '
        'collex_champ
        '
        Me.collex_champ.FieldName = "lex_champ"
        Me.collex_champ.Name = "collex_champ"
        Me.collex_champ.Visible = True
        Me.collex_champ.VisibleIndex = 1
        '
        'collex_table
        '
        Me.collex_table.FieldName = "lex_table"
        Me.collex_table.Name = "collex_table"
        Me.collex_table.Visible = True
        Me.collex_table.VisibleIndex = 2
        '
        'collex_LibelleClair
        '
        Me.collex_LibelleClair.FieldName = "lex_LibelleClair"
        Me.collex_LibelleClair.Name = "collex_LibelleClair"
        Me.collex_LibelleClair.Visible = True
        Me.collex_LibelleClair.VisibleIndex = 3
        '
        'collex_Description
        '
        Me.collex_Description.FieldName = "lex_Description"
        Me.collex_Description.Name = "collex_Description"
        Me.collex_Description.Visible = True
        Me.collex_Description.VisibleIndex = 4
        '
        'collex_user
        '
        Me.collex_user.FieldName = "lex_user"
        Me.collex_user.Name = "collex_user"
        Me.collex_user.Visible = True
        Me.collex_user.VisibleIndex = 5
        '
        'collex_dateCreation
        '
        Me.collex_dateCreation.FieldName = "lex_dateCreation"
        Me.collex_dateCreation.Name = "collex_dateCreation"
        Me.collex_dateCreation.Visible = True
        Me.collex_dateCreation.VisibleIndex = 6
        '
        'collex_dateModif
        '
        Me.collex_dateModif.FieldName = "lex_dateModif"
        Me.collex_dateModif.Name = "collex_dateModif"
        Me.collex_dateModif.Visible = True
        Me.collex_dateModif.VisibleIndex = 7
        '
        'collex_typechamp
        '
        Me.collex_typechamp.FieldName = "lex_typechamp"
        Me.collex_typechamp.Name = "collex_typechamp"
        Me.collex_typechamp.Visible = True
        Me.collex_typechamp.VisibleIndex = 8
        '
        'XLexique
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 272)
        Me.Controls.Add(Me.GrdLexique)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XLexique"
        Me.Text = "Lexique"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GrdLexique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLexique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLexique, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrdLexique As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvLexique As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollLexique As DevExpress.Xpo.XPCollection
    Friend WithEvents collex_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_champ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_table As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_LibelleClair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_Description As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collex_typechamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplValider As DevExpress.XtraEditors.SimpleButton
End Class
