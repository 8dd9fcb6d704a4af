<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XCaracteristique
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XCaracteristique))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplExportExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollCarac = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdCarac = New DevExpress.XtraGrid.GridControl()
        Me.GrvCarac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcar_designation = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCarac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCarac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvCarac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplExportExcel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(658, 48)
        Me.PanelControl1.TabIndex = 0
        '
        'SplExportExcel
        '
        Me.SplExportExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplExportExcel.Image = CType(resources.GetObject("SplExportExcel.Image"), System.Drawing.Image)
        Me.SplExportExcel.Location = New System.Drawing.Point(522, 9)
        Me.SplExportExcel.Name = "SplExportExcel"
        Me.SplExportExcel.Size = New System.Drawing.Size(124, 33)
        Me.SplExportExcel.TabIndex = 3
        Me.SplExportExcel.Text = "Export Excel"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 328)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(658, 56)
        Me.PanelControl2.TabIndex = 1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollCarac
        '
        Me.XpCollCarac.ObjectType = GetType(Global.ZenvaLin.ORDER.DOCLIGNE_CARAC)
        Me.XpCollCarac.Session = Me.UnitOfWork1
        '
        'GrdCarac
        '
        Me.GrdCarac.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCarac.DataSource = Me.XpCollCarac
        Me.GrdCarac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCarac.Location = New System.Drawing.Point(0, 48)
        Me.GrdCarac.MainView = Me.GrvCarac
        Me.GrdCarac.Name = "GrdCarac"
        Me.GrdCarac.Size = New System.Drawing.Size(658, 280)
        Me.GrdCarac.TabIndex = 2
        Me.GrdCarac.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvCarac})
        '
        'GrvCarac
        '
        Me.GrvCarac.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcar_designation})
        Me.GrvCarac.GridControl = Me.GrdCarac
        Me.GrvCarac.Name = "GrvCarac"
        Me.GrvCarac.OptionsView.ShowFooter = True
        '
        'colcar_designation
        '
        Me.colcar_designation.FieldName = "car_designation"
        Me.colcar_designation.Name = "colcar_designation"
        Me.colcar_designation.Visible = True
        Me.colcar_designation.VisibleIndex = 0
        '
        'XCaracteristique
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(658, 384)
        Me.Controls.Add(Me.GrdCarac)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XCaracteristique"
        Me.Text = "Caractéristiques"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCarac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCarac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvCarac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollCarac As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCarac As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvCarac As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colcar_designation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplExportExcel As DevExpress.XtraEditors.SimpleButton
End Class
