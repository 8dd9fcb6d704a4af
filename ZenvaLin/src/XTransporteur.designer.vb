<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XTransporteur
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
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlTransporteur = New DevExpress.XtraGrid.GridControl()
        Me.XpCollTransporteur = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvTransporteur = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coltra_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltra_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltra_idWeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltra_dateDeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDatedeb = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.coltra_dateFin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptDateFin = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlTransporteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollTransporteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvTransporteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDatedeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDatedeb.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptDateFin.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnFermer, Me.BarBtnAjouter, Me.BarBtnSupprimer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(624, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 1
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 2
        Me.BarBtnAjouter.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 3
        Me.BarBtnSupprimer.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled1
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'GrdCtlTransporteur
        '
        Me.GrdCtlTransporteur.DataSource = Me.XpCollTransporteur
        Me.GrdCtlTransporteur.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlTransporteur.Location = New System.Drawing.Point(0, 118)
        Me.GrdCtlTransporteur.MainView = Me.GrvTransporteur
        Me.GrdCtlTransporteur.MenuManager = Me.RibbonControl1
        Me.GrdCtlTransporteur.Name = "GrdCtlTransporteur"
        Me.GrdCtlTransporteur.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptDatedeb, Me.RptDateFin})
        Me.GrdCtlTransporteur.Size = New System.Drawing.Size(624, 333)
        Me.GrdCtlTransporteur.TabIndex = 1
        Me.GrdCtlTransporteur.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvTransporteur})
        '
        'XpCollTransporteur
        '
        Me.XpCollTransporteur.ObjectType = GetType(ORDER.TRANSPORTEUR)
        Me.XpCollTransporteur.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'GrvTransporteur
        '
        Me.GrvTransporteur.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coltra_code, Me.coltra_libelle, Me.coltra_idWeb, Me.coltra_dateDeb, Me.coltra_dateFin})
        Me.GrvTransporteur.GridControl = Me.GrdCtlTransporteur
        Me.GrvTransporteur.Name = "GrvTransporteur"
        '
        'coltra_code
        '
        Me.coltra_code.FieldName = "tra_code"
        Me.coltra_code.MinWidth = 25
        Me.coltra_code.Name = "coltra_code"
        Me.coltra_code.Width = 94
        '
        'coltra_libelle
        '
        Me.coltra_libelle.FieldName = "tra_libelle"
        Me.coltra_libelle.MinWidth = 25
        Me.coltra_libelle.Name = "coltra_libelle"
        Me.coltra_libelle.Visible = True
        Me.coltra_libelle.VisibleIndex = 0
        Me.coltra_libelle.Width = 662
        '
        'coltra_idWeb
        '
        Me.coltra_idWeb.FieldName = "tra_idWeb"
        Me.coltra_idWeb.MinWidth = 25
        Me.coltra_idWeb.Name = "coltra_idWeb"
        Me.coltra_idWeb.Visible = True
        Me.coltra_idWeb.VisibleIndex = 1
        Me.coltra_idWeb.Width = 154
        '
        'coltra_dateDeb
        '
        Me.coltra_dateDeb.ColumnEdit = Me.RptDatedeb
        Me.coltra_dateDeb.FieldName = "tra_dateDeb"
        Me.coltra_dateDeb.MinWidth = 25
        Me.coltra_dateDeb.Name = "coltra_dateDeb"
        Me.coltra_dateDeb.Visible = True
        Me.coltra_dateDeb.VisibleIndex = 2
        Me.coltra_dateDeb.Width = 372
        '
        'RptDatedeb
        '
        Me.RptDatedeb.AutoHeight = False
        Me.RptDatedeb.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDatedeb.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDatedeb.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.RptDatedeb.Mask.UseMaskAsDisplayFormat = True
        Me.RptDatedeb.Name = "RptDatedeb"
        '
        'coltra_dateFin
        '
        Me.coltra_dateFin.ColumnEdit = Me.RptDateFin
        Me.coltra_dateFin.FieldName = "tra_dateFin"
        Me.coltra_dateFin.MinWidth = 25
        Me.coltra_dateFin.Name = "coltra_dateFin"
        Me.coltra_dateFin.Visible = True
        Me.coltra_dateFin.VisibleIndex = 3
        Me.coltra_dateFin.Width = 379
        '
        'RptDateFin
        '
        Me.RptDateFin.AutoHeight = False
        Me.RptDateFin.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateFin.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptDateFin.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.RptDateFin.Mask.UseMaskAsDisplayFormat = True
        Me.RptDateFin.Name = "RptDateFin"
        '
        'XTransporteur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 451)
        Me.Controls.Add(Me.GrdCtlTransporteur)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XTransporteur"
        Me.Text = "Transporteur"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlTransporteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTransporteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvTransporteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDatedeb.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDatedeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateFin.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptDateFin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlTransporteur As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvTransporteur As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
#Disable Warning BC42364 ' Nom ambigu, car le nom 'XpCollTransporteur' de la propriété est également le nom d'un espace de noms contenant dans ce projet. (Par exemple, 'NomDeProjet.Dossier.Utilisation' fait plus référence à 'NomDeProjet.Utilisation')
    Friend WithEvents XpCollTransporteur As DevExpress.Xpo.XPCollection
#Enable Warning BC42364 ' Nom ambigu, car le nom 'XpCollTransporteur' de la propriété est également le nom d'un espace de noms contenant dans ce projet. (Par exemple, 'NomDeProjet.Dossier.Utilisation' fait plus référence à 'NomDeProjet.Utilisation')
    Friend WithEvents coltra_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltra_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltra_idWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltra_dateDeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDatedeb As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents coltra_dateFin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDateFin As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
End Class
