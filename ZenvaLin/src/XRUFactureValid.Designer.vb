<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUFactureValid
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonVerif = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonclose = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollBlockChain = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrdBlockChain = New DevExpress.XtraGrid.GridControl()
        Me.GrvBlockChain = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colbkc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldot_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_piece = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_tiers = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldoe_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbkc_message = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbkc_hash = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbkc_datecreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbkc_usercreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbkc_checkValid = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollBlockChain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdBlockChain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvBlockChain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.RibbonControl.SearchEditItem, Me.BarButtonVerif, Me.BarButtonclose})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 3
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(799, 157)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'BarButtonVerif
        '
        Me.BarButtonVerif.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonVerif.Caption = "Vérifier la liste"
        Me.BarButtonVerif.Id = 1
        Me.BarButtonVerif.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.itemtypechecked
        Me.BarButtonVerif.Name = "BarButtonVerif"
        '
        'BarButtonclose
        '
        Me.BarButtonclose.Caption = "Fermer"
        Me.BarButtonclose.Id = 2
        Me.BarButtonclose.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.clearheaderandfooter
        Me.BarButtonclose.Name = "BarButtonclose"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Menu général"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonVerif)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonclose)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Fermer"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 579)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(799, 22)
        '
        'XpCollBlockChain
        '
        Me.XpCollBlockChain.ObjectType = GetType(ZenvaLin.ORDER.BLOCKCHAIN_HISTO)
        Me.XpCollBlockChain.Session = Me.UnitOfWork1
        '
        'GrdBlockChain
        '
        Me.GrdBlockChain.DataSource = Me.XpCollBlockChain
        Me.GrdBlockChain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdBlockChain.Location = New System.Drawing.Point(0, 157)
        Me.GrdBlockChain.MainView = Me.GrvBlockChain
        Me.GrdBlockChain.MenuManager = Me.RibbonControl
        Me.GrdBlockChain.Name = "GrdBlockChain"
        Me.GrdBlockChain.Size = New System.Drawing.Size(799, 422)
        Me.GrdBlockChain.TabIndex = 2
        Me.GrdBlockChain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvBlockChain})
        '
        'GrvBlockChain
        '
        Me.GrvBlockChain.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colbkc_code, Me.coldot_code, Me.coldoe_piece, Me.coldoe_tiers, Me.coldoe_date, Me.colbkc_message, Me.colbkc_hash, Me.colbkc_datecreation, Me.colbkc_usercreation, Me.colbkc_checkValid})
        Me.GrvBlockChain.GridControl = Me.GrdBlockChain
        Me.GrvBlockChain.Name = "GrvBlockChain"
        '
        'colbkc_code
        '
        Me.colbkc_code.FieldName = "bkc_code"
        Me.colbkc_code.Name = "colbkc_code"
        Me.colbkc_code.Visible = True
        Me.colbkc_code.VisibleIndex = 0
        Me.colbkc_code.Width = 77
        '
        'coldot_code
        '
        Me.coldot_code.FieldName = "dot_code"
        Me.coldot_code.Name = "coldot_code"
        Me.coldot_code.Visible = True
        Me.coldot_code.VisibleIndex = 1
        Me.coldot_code.Width = 77
        '
        'coldoe_piece
        '
        Me.coldoe_piece.FieldName = "doe_piece"
        Me.coldoe_piece.Name = "coldoe_piece"
        Me.coldoe_piece.Visible = True
        Me.coldoe_piece.VisibleIndex = 2
        Me.coldoe_piece.Width = 77
        '
        'coldoe_tiers
        '
        Me.coldoe_tiers.FieldName = "doe_tiers"
        Me.coldoe_tiers.Name = "coldoe_tiers"
        Me.coldoe_tiers.Visible = True
        Me.coldoe_tiers.VisibleIndex = 3
        Me.coldoe_tiers.Width = 77
        '
        'coldoe_date
        '
        Me.coldoe_date.FieldName = "doe_date"
        Me.coldoe_date.Name = "coldoe_date"
        Me.coldoe_date.Visible = True
        Me.coldoe_date.VisibleIndex = 4
        Me.coldoe_date.Width = 77
        '
        'colbkc_message
        '
        Me.colbkc_message.FieldName = "bkc_message"
        Me.colbkc_message.Name = "colbkc_message"
        Me.colbkc_message.Visible = True
        Me.colbkc_message.VisibleIndex = 5
        Me.colbkc_message.Width = 77
        '
        'colbkc_hash
        '
        Me.colbkc_hash.FieldName = "bkc_hash"
        Me.colbkc_hash.Name = "colbkc_hash"
        Me.colbkc_hash.Visible = True
        Me.colbkc_hash.VisibleIndex = 6
        Me.colbkc_hash.Width = 103
        '
        'colbkc_datecreation
        '
        Me.colbkc_datecreation.FieldName = "bkc_datecreation"
        Me.colbkc_datecreation.Name = "colbkc_datecreation"
        Me.colbkc_datecreation.Visible = True
        Me.colbkc_datecreation.VisibleIndex = 7
        Me.colbkc_datecreation.Width = 68
        '
        'colbkc_usercreation
        '
        Me.colbkc_usercreation.FieldName = "bkc_usercreation"
        Me.colbkc_usercreation.Name = "colbkc_usercreation"
        Me.colbkc_usercreation.Visible = True
        Me.colbkc_usercreation.VisibleIndex = 8
        Me.colbkc_usercreation.Width = 68
        '
        'colbkc_checkValid
        '
        Me.colbkc_checkValid.FieldName = "bkc_checkValid"
        Me.colbkc_checkValid.Name = "colbkc_checkValid"
        Me.colbkc_checkValid.Visible = True
        Me.colbkc_checkValid.VisibleIndex = 9
        Me.colbkc_checkValid.Width = 73
        '
        'XRUFactureValid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 601)
        Me.Controls.Add(Me.GrdBlockChain)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Name = "XRUFactureValid"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Loi AntiFraude - Vérification"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollBlockChain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdBlockChain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvBlockChain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollBlockChain As DevExpress.Xpo.XPCollection
    Friend WithEvents BarButtonVerif As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonclose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdBlockChain As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvBlockChain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colbkc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldot_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_piece As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_tiers As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbkc_message As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbkc_hash As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbkc_datecreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbkc_usercreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbkc_checkValid As DevExpress.XtraGrid.Columns.GridColumn
End Class
