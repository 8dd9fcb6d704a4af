<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XHistoriqueSMS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XHistoriqueSMS))
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpCollLigneSMS = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Spl_Export = New DevExpress.XtraEditors.SimpleButton()
        Me.Spl_Quitter = New DevExpress.XtraEditors.SimpleButton()
        Me.GrdCtlEnteteSMS = New DevExpress.XtraGrid.GridControl()
        Me.XpCollEnteteSMS = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvEnteteSMS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsmse_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmse_nomSMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmse_dateEnvoi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmse_totalSMSenvoyes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrdCtlLigneSMS = New DevExpress.XtraGrid.GridControl()
        Me.GrvLigneSMS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_portable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcli_facintitule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_message = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_idSms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsmsl_statutSms = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TitreSMS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateEnvoie = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLigneSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GrdCtlEnteteSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollEnteteSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvEnteteSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlLigneSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLigneSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'XpCollLigneSMS
        '
        Me.XpCollLigneSMS.CriteriaString = "[smsl_id] = -1"
        Me.XpCollLigneSMS.ObjectType = GetType(ZenvaLin.ORDER.SMSLIGNE)
        Me.XpCollLigneSMS.Session = Me.UnitOfWork1
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Spl_Export)
        Me.PanelControl2.Controls.Add(Me.Spl_Quitter)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 571)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(958, 58)
        Me.PanelControl2.TabIndex = 1
        '
        'Spl_Export
        '
        Me.Spl_Export.Image = CType(resources.GetObject("Spl_Export.Image"), System.Drawing.Image)
        Me.Spl_Export.Location = New System.Drawing.Point(24, 11)
        Me.Spl_Export.Name = "Spl_Export"
        Me.Spl_Export.Size = New System.Drawing.Size(118, 35)
        Me.Spl_Export.TabIndex = 1
        Me.Spl_Export.Text = "Export"
        '
        'Spl_Quitter
        '
        Me.Spl_Quitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spl_Quitter.Image = CType(resources.GetObject("Spl_Quitter.Image"), System.Drawing.Image)
        Me.Spl_Quitter.Location = New System.Drawing.Point(813, 11)
        Me.Spl_Quitter.Name = "Spl_Quitter"
        Me.Spl_Quitter.Size = New System.Drawing.Size(115, 35)
        Me.Spl_Quitter.TabIndex = 0
        Me.Spl_Quitter.Text = "&Fermer"
        '
        'GrdCtlEnteteSMS
        '
        Me.GrdCtlEnteteSMS.DataSource = Me.XpCollEnteteSMS
        Me.GrdCtlEnteteSMS.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrdCtlEnteteSMS.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlEnteteSMS.MainView = Me.GrvEnteteSMS
        Me.GrdCtlEnteteSMS.Name = "GrdCtlEnteteSMS"
        Me.GrdCtlEnteteSMS.Size = New System.Drawing.Size(958, 229)
        Me.GrdCtlEnteteSMS.TabIndex = 2
        Me.GrdCtlEnteteSMS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvEnteteSMS})
        '
        'XpCollEnteteSMS
        '
        Me.XpCollEnteteSMS.ObjectType = GetType(ZenvaLin.ORDER.SMSENTETE)
        Me.XpCollEnteteSMS.Session = Me.UnitOfWork1
        '
        'GrvEnteteSMS
        '
        Me.GrvEnteteSMS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsmse_id, Me.colsmse_nomSMS, Me.colsmse_dateEnvoi, Me.colsmse_totalSMSenvoyes})
        Me.GrvEnteteSMS.GridControl = Me.GrdCtlEnteteSMS
        Me.GrvEnteteSMS.Name = "GrvEnteteSMS"
        '
        'colsmse_id
        '
        Me.colsmse_id.FieldName = "smse_id"
        Me.colsmse_id.Name = "colsmse_id"
        '
        'colsmse_nomSMS
        '
        Me.colsmse_nomSMS.FieldName = "smse_nomSMS"
        Me.colsmse_nomSMS.Name = "colsmse_nomSMS"
        Me.colsmse_nomSMS.Visible = True
        Me.colsmse_nomSMS.VisibleIndex = 0
        '
        'colsmse_dateEnvoi
        '
        Me.colsmse_dateEnvoi.DisplayFormat.FormatString = "g"
        Me.colsmse_dateEnvoi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colsmse_dateEnvoi.FieldName = "smse_dateEnvoi"
        Me.colsmse_dateEnvoi.Name = "colsmse_dateEnvoi"
        Me.colsmse_dateEnvoi.Visible = True
        Me.colsmse_dateEnvoi.VisibleIndex = 1
        '
        'colsmse_totalSMSenvoyes
        '
        Me.colsmse_totalSMSenvoyes.FieldName = "smse_totalSMSenvoyes"
        Me.colsmse_totalSMSenvoyes.Name = "colsmse_totalSMSenvoyes"
        Me.colsmse_totalSMSenvoyes.Visible = True
        Me.colsmse_totalSMSenvoyes.VisibleIndex = 2
        '
        'GrdCtlLigneSMS
        '
        Me.GrdCtlLigneSMS.DataSource = Me.XpCollLigneSMS
        Me.GrdCtlLigneSMS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlLigneSMS.Location = New System.Drawing.Point(0, 229)
        Me.GrdCtlLigneSMS.MainView = Me.GrvLigneSMS
        Me.GrdCtlLigneSMS.Name = "GrdCtlLigneSMS"
        Me.GrdCtlLigneSMS.Size = New System.Drawing.Size(958, 342)
        Me.GrdCtlLigneSMS.TabIndex = 3
        Me.GrdCtlLigneSMS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLigneSMS})
        '
        'GrvLigneSMS
        '
        Me.GrvLigneSMS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.colsmsl_portable, Me.GridColumn4, Me.colcli_facintitule, Me.colsmsl_message, Me.colsmsl_idSms, Me.colsmsl_statutSms, Me.TitreSMS, Me.DateEnvoie})
        Me.GrvLigneSMS.GridControl = Me.GrdCtlLigneSMS
        Me.GrvLigneSMS.Name = "GrvLigneSMS"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "smse_id!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colsmsl_portable
        '
        Me.colsmsl_portable.FieldName = "smsl_portable"
        Me.colsmsl_portable.Name = "colsmsl_portable"
        Me.colsmsl_portable.Visible = True
        Me.colsmsl_portable.VisibleIndex = 4
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "cli_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'colcli_facintitule
        '
        Me.colcli_facintitule.FieldName = "cli_facintitule"
        Me.colcli_facintitule.Name = "colcli_facintitule"
        Me.colcli_facintitule.Visible = True
        Me.colcli_facintitule.VisibleIndex = 3
        '
        'colsmsl_message
        '
        Me.colsmsl_message.FieldName = "smsl_message"
        Me.colsmsl_message.Name = "colsmsl_message"
        Me.colsmsl_message.Visible = True
        Me.colsmsl_message.VisibleIndex = 6
        '
        'colsmsl_idSms
        '
        Me.colsmsl_idSms.FieldName = "smsl_idSms"
        Me.colsmsl_idSms.Name = "colsmsl_idSms"
        Me.colsmsl_idSms.Visible = True
        Me.colsmsl_idSms.VisibleIndex = 5
        '
        'colsmsl_statutSms
        '
        Me.colsmsl_statutSms.FieldName = "smsl_statutSms"
        Me.colsmsl_statutSms.Name = "colsmsl_statutSms"
        '
        'TitreSMS
        '
        Me.TitreSMS.Caption = "TitreSMS"
        Me.TitreSMS.FieldName = "smse_id.smse_nomSMS"
        Me.TitreSMS.Name = "TitreSMS"
        Me.TitreSMS.Visible = True
        Me.TitreSMS.VisibleIndex = 0
        '
        'DateEnvoie
        '
        Me.DateEnvoie.Caption = "DateEnvoie"
        Me.DateEnvoie.FieldName = "smse_id.smse_dateEnvoi"
        Me.DateEnvoie.Name = "DateEnvoie"
        Me.DateEnvoie.Visible = True
        Me.DateEnvoie.VisibleIndex = 1
        '
        'XHistoriqueSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 629)
        Me.Controls.Add(Me.GrdCtlLigneSMS)
        Me.Controls.Add(Me.GrdCtlEnteteSMS)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "XHistoriqueSMS"
        Me.Text = "Historique des SMS envoyés"
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigneSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GrdCtlEnteteSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollEnteteSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvEnteteSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlLigneSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLigneSMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollLigneSMS As DevExpress.Xpo.XPCollection
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Spl_Quitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Export As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrdCtlEnteteSMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollEnteteSMS As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvEnteteSMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsmse_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmse_nomSMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmse_dateEnvoi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrdCtlLigneSMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvLigneSMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_portable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcli_facintitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_message As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_idSms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmsl_statutSms As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TitreSMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateEnvoie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsmse_totalSMSenvoyes As DevExpress.XtraGrid.Columns.GridColumn
End Class
