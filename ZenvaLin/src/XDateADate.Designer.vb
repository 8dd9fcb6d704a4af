<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XDateADate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XDateADate))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplDecloturer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplCloturer = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.DateFin = New DevExpress.XtraEditors.DateEdit()
        Me.DateDeb = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlDateDeb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCtrlDateFin = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.DateFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDeb.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateDeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlDateDeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlDateFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplDecloturer)
        Me.PanelControl2.Controls.Add(Me.SplCloturer)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 56)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(363, 51)
        Me.PanelControl2.TabIndex = 1
        '
        'SplDecloturer
        '
        Me.SplDecloturer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplDecloturer.Image = CType(resources.GetObject("SplDecloturer.Image"), System.Drawing.Image)
        Me.SplDecloturer.Location = New System.Drawing.Point(225, 10)
        Me.SplDecloturer.Name = "SplDecloturer"
        Me.SplDecloturer.Size = New System.Drawing.Size(126, 34)
        Me.SplDecloturer.TabIndex = 1
        Me.SplDecloturer.Text = "Annuler la clôture"
        '
        'SplCloturer
        '
        Me.SplCloturer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SplCloturer.Image = CType(resources.GetObject("SplCloturer.Image"), System.Drawing.Image)
        Me.SplCloturer.Location = New System.Drawing.Point(12, 10)
        Me.SplCloturer.Name = "SplCloturer"
        Me.SplCloturer.Size = New System.Drawing.Size(103, 34)
        Me.SplCloturer.TabIndex = 0
        Me.SplCloturer.Text = "Clôturer"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.DateFin)
        Me.LayoutControl1.Controls.Add(Me.DateDeb)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(363, 56)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'DateFin
        '
        Me.DateFin.EditValue = Nothing
        Me.DateFin.Location = New System.Drawing.Point(189, 12)
        Me.DateFin.Name = "DateFin"
        Me.DateFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateFin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateFin.Size = New System.Drawing.Size(162, 20)
        Me.DateFin.StyleController = Me.LayoutControl1
        Me.DateFin.TabIndex = 5
        '
        'DateDeb
        '
        Me.DateDeb.EditValue = Nothing
        Me.DateDeb.Location = New System.Drawing.Point(31, 12)
        Me.DateDeb.Name = "DateDeb"
        Me.DateDeb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateDeb.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateDeb.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.DateDeb.Size = New System.Drawing.Size(135, 20)
        Me.DateDeb.StyleController = Me.LayoutControl1
        Me.DateDeb.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlDateDeb, Me.LayoutCtrlDateFin})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(363, 56)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutCtrlDateDeb
        '
        Me.LayoutCtrlDateDeb.Control = Me.DateDeb
        Me.LayoutCtrlDateDeb.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlDateDeb.Name = "LayoutCtrlDateDeb"
        Me.LayoutCtrlDateDeb.Size = New System.Drawing.Size(158, 36)
        Me.LayoutCtrlDateDeb.Text = "De "
        Me.LayoutCtrlDateDeb.TextSize = New System.Drawing.Size(16, 13)
        '
        'LayoutCtrlDateFin
        '
        Me.LayoutCtrlDateFin.Control = Me.DateFin
        Me.LayoutCtrlDateFin.Location = New System.Drawing.Point(158, 0)
        Me.LayoutCtrlDateFin.Name = "LayoutCtrlDateFin"
        Me.LayoutCtrlDateFin.Size = New System.Drawing.Size(185, 36)
        Me.LayoutCtrlDateFin.Text = "Au"
        Me.LayoutCtrlDateFin.TextSize = New System.Drawing.Size(16, 13)
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XDateADate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(363, 107)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "XDateADate"
        Me.Text = "Clôture"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.DateFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDeb.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateDeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlDateDeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlDateFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SplCloturer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateDeb As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutCtrlDateDeb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutCtrlDateFin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents SplDecloturer As DevExpress.XtraEditors.SimpleButton
End Class
