<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XTypeDocument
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
        Me.components = New System.ComponentModel.Container
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollDocType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCtlTypeDoc = New DevExpress.XtraGrid.GridControl
        Me.GrvDocType = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.coldot_code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldot_titre = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldot_numAutoPrefixe = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldot_numAutoFormatDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coldot_numAutoNbreCaract = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlTypeDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(657, 48)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 386)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(657, 65)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollDocType
        '
        Me.XpCollDocType.ObjectType = GetType(ORDER.DOCTYPE)
        Me.XpCollDocType.Session = Me.UnitOfWork1
        '
        'GrdCtlTypeDoc
        '
        Me.GrdCtlTypeDoc.DataSource = Me.XpCollDocType
        Me.GrdCtlTypeDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlTypeDoc.Location = New System.Drawing.Point(0, 48)
        Me.GrdCtlTypeDoc.MainView = Me.GrvDocType
        Me.GrdCtlTypeDoc.Name = "GrdCtlTypeDoc"
        Me.GrdCtlTypeDoc.Size = New System.Drawing.Size(657, 338)
        Me.GrdCtlTypeDoc.TabIndex = 2
        Me.GrdCtlTypeDoc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvDocType})
        '
        'GrvDocType
        '
        Me.GrvDocType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldot_code, Me.coldot_titre, Me.coldot_numAutoPrefixe, Me.coldot_numAutoFormatDate, Me.coldot_numAutoNbreCaract})
        Me.GrvDocType.GridControl = Me.GrdCtlTypeDoc
        Me.GrvDocType.Name = "GrvDocType"
        '
        'coldot_code
        '
        Me.coldot_code.FieldName = "dot_code"
        Me.coldot_code.Name = "coldot_code"
        Me.coldot_code.Visible = True
        Me.coldot_code.VisibleIndex = 0
        Me.coldot_code.Width = 96
        '
        'coldot_titre
        '
        Me.coldot_titre.FieldName = "dot_titre"
        Me.coldot_titre.Name = "coldot_titre"
        Me.coldot_titre.Visible = True
        Me.coldot_titre.VisibleIndex = 1
        Me.coldot_titre.Width = 323
        '
        'coldot_numAutoPrefixe
        '
        Me.coldot_numAutoPrefixe.FieldName = "dot_numAutoPrefixe"
        Me.coldot_numAutoPrefixe.Name = "coldot_numAutoPrefixe"
        Me.coldot_numAutoPrefixe.Visible = True
        Me.coldot_numAutoPrefixe.VisibleIndex = 2
        Me.coldot_numAutoPrefixe.Width = 323
        '
        'coldot_numAutoFormatDate
        '
        Me.coldot_numAutoFormatDate.FieldName = "dot_numAutoFormatDate"
        Me.coldot_numAutoFormatDate.Name = "coldot_numAutoFormatDate"
        Me.coldot_numAutoFormatDate.Visible = True
        Me.coldot_numAutoFormatDate.VisibleIndex = 3
        Me.coldot_numAutoFormatDate.Width = 323
        '
        'coldot_numAutoNbreCaract
        '
        Me.coldot_numAutoNbreCaract.FieldName = "dot_numAutoNbreCaract"
        Me.coldot_numAutoNbreCaract.Name = "coldot_numAutoNbreCaract"
        Me.coldot_numAutoNbreCaract.Visible = True
        Me.coldot_numAutoNbreCaract.VisibleIndex = 4
        Me.coldot_numAutoNbreCaract.Width = 327
        '
        'XTypeDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 451)
        Me.Controls.Add(Me.GrdCtlTypeDoc)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XTypeDocument"
        Me.Text = "Type Document"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlTypeDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvDocType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollDocType As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlTypeDoc As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvDocType As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldot_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_titre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_numAutoPrefixe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_numAutoFormatDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_numAutoNbreCaract As DevExpress.XtraGrid.Columns.GridColumn
End Class
