<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUParametreFTP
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XpCollFTP = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnAjouter = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnSupprimer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GrdCtlFtp = New DevExpress.XtraGrid.GridControl()
        Me.GrvFtp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colftp_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpFournisseur = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollFournisseur = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colftp_hote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_port = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_mdp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptMdp = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colftp_modePassif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_ttl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_userCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_userModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_delimite = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_nomRepertoireBackup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_numLigne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_repertoireFtp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colftp_repertoireLocal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptBtnRepLocal = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colftp_ssh = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.XpCollFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlFtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvFtp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptMdp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBtnRepLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollFTP
        '
        Me.XpCollFTP.ObjectType = GetType(ZenvaLin.ORDER.FTP)
        Me.XpCollFTP.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnAjouter, Me.BarBtnSupprimer, Me.BarBtnFermer})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1053, 118)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnAjouter
        '
        Me.BarBtnAjouter.Caption = "Ajouter"
        Me.BarBtnAjouter.Id = 1
        Me.BarBtnAjouter.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.actions_addcircled
        Me.BarBtnAjouter.Name = "BarBtnAjouter"
        '
        'BarBtnSupprimer
        '
        Me.BarBtnSupprimer.Caption = "Supprimer"
        Me.BarBtnSupprimer.Id = 2
        Me.BarBtnSupprimer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.actions_deletecircled1
        Me.BarBtnSupprimer.Name = "BarBtnSupprimer"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 3
        Me.BarBtnFermer.ImageOptions.SvgImage = Global.ZenvaLin.My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnAjouter)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnSupprimer)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'GrdCtlFtp
        '
        Me.GrdCtlFtp.DataSource = Me.XpCollFTP
        Me.GrdCtlFtp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlFtp.Location = New System.Drawing.Point(0, 118)
        Me.GrdCtlFtp.MainView = Me.GrvFtp
        Me.GrdCtlFtp.MenuManager = Me.RibbonControl1
        Me.GrdCtlFtp.Name = "GrdCtlFtp"
        Me.GrdCtlFtp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptMdp, Me.RptLkUpFournisseur, Me.RptBtnRepLocal})
        Me.GrdCtlFtp.Size = New System.Drawing.Size(1053, 357)
        Me.GrdCtlFtp.TabIndex = 1
        Me.GrdCtlFtp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvFtp})
        '
        'GrvFtp
        '
        Me.GrvFtp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colftp_code, Me.colftp_libelle, Me.GridColumn1, Me.colftp_hote, Me.colftp_port, Me.colftp_user, Me.colftp_mdp, Me.colftp_modePassif, Me.colftp_ttl, Me.colftp_userCreation, Me.colftp_dateCreation, Me.colftp_userModif, Me.colftp_dateModif, Me.colftp_delimite, Me.colftp_nomRepertoireBackup, Me.colftp_numLigne, Me.colftp_repertoireFtp, Me.colftp_repertoireLocal, Me.colftp_ssh})
        Me.GrvFtp.GridControl = Me.GrdCtlFtp
        Me.GrvFtp.Name = "GrvFtp"
        '
        'colftp_code
        '
        Me.colftp_code.FieldName = "ftp_code"
        Me.colftp_code.MinWidth = 25
        Me.colftp_code.Name = "colftp_code"
        Me.colftp_code.Width = 94
        '
        'colftp_libelle
        '
        Me.colftp_libelle.FieldName = "ftp_libelle"
        Me.colftp_libelle.MinWidth = 25
        Me.colftp_libelle.Name = "colftp_libelle"
        Me.colftp_libelle.Visible = True
        Me.colftp_libelle.VisibleIndex = 0
        Me.colftp_libelle.Width = 218
        '
        'GridColumn1
        '
        Me.GridColumn1.ColumnEdit = Me.RptLkUpFournisseur
        Me.GridColumn1.FieldName = "ftp_fournisseur!Key"
        Me.GridColumn1.MinWidth = 25
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 194
        '
        'RptLkUpFournisseur
        '
        Me.RptLkUpFournisseur.AutoHeight = False
        Me.RptLkUpFournisseur.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpFournisseur.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Fournisseur", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpFournisseur.DataSource = Me.XpCollFournisseur
        Me.RptLkUpFournisseur.DisplayMember = "cli_facintitule"
        Me.RptLkUpFournisseur.Name = "RptLkUpFournisseur"
        Me.RptLkUpFournisseur.NullText = "-"
        Me.RptLkUpFournisseur.ValueMember = "cli_code"
        '
        'XpCollFournisseur
        '
        Me.XpCollFournisseur.CriteriaString = "[cli_type] = 'FOURNISSEUR'"
        Me.XpCollFournisseur.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollFournisseur.Session = Me.UnitOfWork1
        '
        'colftp_hote
        '
        Me.colftp_hote.FieldName = "ftp_hote"
        Me.colftp_hote.MinWidth = 25
        Me.colftp_hote.Name = "colftp_hote"
        Me.colftp_hote.Visible = True
        Me.colftp_hote.VisibleIndex = 2
        Me.colftp_hote.Width = 248
        '
        'colftp_port
        '
        Me.colftp_port.FieldName = "ftp_port"
        Me.colftp_port.MinWidth = 25
        Me.colftp_port.Name = "colftp_port"
        Me.colftp_port.Visible = True
        Me.colftp_port.VisibleIndex = 3
        Me.colftp_port.Width = 58
        '
        'colftp_user
        '
        Me.colftp_user.FieldName = "ftp_user"
        Me.colftp_user.MinWidth = 25
        Me.colftp_user.Name = "colftp_user"
        Me.colftp_user.Visible = True
        Me.colftp_user.VisibleIndex = 4
        Me.colftp_user.Width = 86
        '
        'colftp_mdp
        '
        Me.colftp_mdp.ColumnEdit = Me.RptMdp
        Me.colftp_mdp.FieldName = "ftp_mdp"
        Me.colftp_mdp.MinWidth = 25
        Me.colftp_mdp.Name = "colftp_mdp"
        Me.colftp_mdp.Visible = True
        Me.colftp_mdp.VisibleIndex = 5
        Me.colftp_mdp.Width = 96
        '
        'RptMdp
        '
        Me.RptMdp.AutoHeight = False
        Me.RptMdp.Name = "RptMdp"
        Me.RptMdp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'colftp_modePassif
        '
        Me.colftp_modePassif.FieldName = "ftp_modePassif"
        Me.colftp_modePassif.MinWidth = 25
        Me.colftp_modePassif.Name = "colftp_modePassif"
        Me.colftp_modePassif.Visible = True
        Me.colftp_modePassif.VisibleIndex = 6
        Me.colftp_modePassif.Width = 72
        '
        'colftp_ttl
        '
        Me.colftp_ttl.FieldName = "ftp_ttl"
        Me.colftp_ttl.MinWidth = 25
        Me.colftp_ttl.Name = "colftp_ttl"
        Me.colftp_ttl.Visible = True
        Me.colftp_ttl.VisibleIndex = 7
        Me.colftp_ttl.Width = 61
        '
        'colftp_userCreation
        '
        Me.colftp_userCreation.FieldName = "ftp_userCreation"
        Me.colftp_userCreation.MinWidth = 25
        Me.colftp_userCreation.Name = "colftp_userCreation"
        Me.colftp_userCreation.Width = 94
        '
        'colftp_dateCreation
        '
        Me.colftp_dateCreation.FieldName = "ftp_dateCreation"
        Me.colftp_dateCreation.MinWidth = 25
        Me.colftp_dateCreation.Name = "colftp_dateCreation"
        Me.colftp_dateCreation.Width = 94
        '
        'colftp_userModif
        '
        Me.colftp_userModif.FieldName = "ftp_userModif"
        Me.colftp_userModif.MinWidth = 25
        Me.colftp_userModif.Name = "colftp_userModif"
        Me.colftp_userModif.Width = 94
        '
        'colftp_dateModif
        '
        Me.colftp_dateModif.FieldName = "ftp_dateModif"
        Me.colftp_dateModif.MinWidth = 25
        Me.colftp_dateModif.Name = "colftp_dateModif"
        Me.colftp_dateModif.Width = 94
        '
        'colftp_delimite
        '
        Me.colftp_delimite.FieldName = "ftp_delimite"
        Me.colftp_delimite.MinWidth = 25
        Me.colftp_delimite.Name = "colftp_delimite"
        Me.colftp_delimite.Width = 93
        '
        'colftp_nomRepertoireBackup
        '
        Me.colftp_nomRepertoireBackup.FieldName = "ftp_nomRepertoireBackup"
        Me.colftp_nomRepertoireBackup.MinWidth = 25
        Me.colftp_nomRepertoireBackup.Name = "colftp_nomRepertoireBackup"
        Me.colftp_nomRepertoireBackup.Width = 93
        '
        'colftp_numLigne
        '
        Me.colftp_numLigne.FieldName = "ftp_numLigne"
        Me.colftp_numLigne.MinWidth = 25
        Me.colftp_numLigne.Name = "colftp_numLigne"
        Me.colftp_numLigne.Width = 93
        '
        'colftp_repertoireFtp
        '
        Me.colftp_repertoireFtp.FieldName = "ftp_repertoireFtp"
        Me.colftp_repertoireFtp.MinWidth = 25
        Me.colftp_repertoireFtp.Name = "colftp_repertoireFtp"
        Me.colftp_repertoireFtp.Visible = True
        Me.colftp_repertoireFtp.VisibleIndex = 9
        Me.colftp_repertoireFtp.Width = 93
        '
        'colftp_repertoireLocal
        '
        Me.colftp_repertoireLocal.ColumnEdit = Me.RptBtnRepLocal
        Me.colftp_repertoireLocal.FieldName = "ftp_repertoireLocal"
        Me.colftp_repertoireLocal.MinWidth = 25
        Me.colftp_repertoireLocal.Name = "colftp_repertoireLocal"
        Me.colftp_repertoireLocal.Visible = True
        Me.colftp_repertoireLocal.VisibleIndex = 10
        Me.colftp_repertoireLocal.Width = 98
        '
        'RptBtnRepLocal
        '
        Me.RptBtnRepLocal.AutoHeight = False
        Me.RptBtnRepLocal.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RptBtnRepLocal.Name = "RptBtnRepLocal"
        '
        'colftp_ssh
        '
        Me.colftp_ssh.FieldName = "ftp_ssh"
        Me.colftp_ssh.MinWidth = 25
        Me.colftp_ssh.Name = "colftp_ssh"
        Me.colftp_ssh.Visible = True
        Me.colftp_ssh.VisibleIndex = 8
        Me.colftp_ssh.Width = 64
        '
        'XRUParametreFTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1053, 475)
        Me.Controls.Add(Me.GrdCtlFtp)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUParametreFTP"
        Me.Text = "Paramètres FTP"
        CType(Me.XpCollFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlFtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvFtp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMdp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBtnRepLocal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XpCollFTP As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnAjouter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GrdCtlFtp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvFtp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colftp_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_hote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_port As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_mdp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_modePassif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_ttl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_userCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_userModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptMdp As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpFournisseur As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollFournisseur As DevExpress.Xpo.XPCollection
    Friend WithEvents colftp_delimite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_nomRepertoireBackup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_numLigne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_repertoireFtp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colftp_repertoireLocal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptBtnRepLocal As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colftp_ssh As DevExpress.XtraGrid.Columns.GridColumn
End Class
