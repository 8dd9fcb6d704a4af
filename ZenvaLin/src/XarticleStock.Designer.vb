<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XarticleStock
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
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollArticle = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GrdCtlArticle = New DevExpress.XtraGrid.GridControl()
        Me.GrvArticle = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(641, 64)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 192)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(641, 80)
        Me.PanelControl2.TabIndex = 1
        '
        'GrdCtlArticle
        '
        Me.GrdCtlArticle.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlArticle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlArticle.Location = New System.Drawing.Point(0, 64)
        Me.GrdCtlArticle.MainView = Me.GrvArticle
        Me.GrdCtlArticle.Name = "GrdCtlArticle"
        Me.GrdCtlArticle.Size = New System.Drawing.Size(641, 128)
        Me.GrdCtlArticle.TabIndex = 2
        Me.GrdCtlArticle.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvArticle})
        '
        'GrvArticle
        '
        Me.GrvArticle.GridControl = Me.GrdCtlArticle
        Me.GrvArticle.Name = "GrvArticle"
        '
        'XarticleStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 272)
        Me.Controls.Add(Me.GrdCtlArticle)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XarticleStock"
        Me.Text = "Article stock"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvArticle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollArticle As DevExpress.Xpo.XPCollection
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrdCtlArticle As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvArticle As DevExpress.XtraGrid.Views.Grid.GridView
End Class
