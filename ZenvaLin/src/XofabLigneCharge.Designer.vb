<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XofabLigneCharge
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XofabLigneCharge))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplValider = New DevExpress.XtraEditors.SimpleButton()
        Me.XpCollOFLigneCharge = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlOFLigneCharge = New DevExpress.XtraGrid.GridControl()
        Me.GrvOFLigneCharge = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colofc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofc_codeParent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofl_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofc_dateDeb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofc_dateFin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofc_temps = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofc_tempsProd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofc_pourcentage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colofc_ordre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLabelGant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescriptionGant = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.XpCollOFLigneCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlOFLigneCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvOFLigneCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(798, 27)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplValider)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 374)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(798, 48)
        Me.PanelControl2.TabIndex = 1
        '
        'SplValider
        '
        Me.SplValider.Image = CType(resources.GetObject("SplValider.Image"), System.Drawing.Image)
        Me.SplValider.Location = New System.Drawing.Point(12, 6)
        Me.SplValider.Name = "SplValider"
        Me.SplValider.Size = New System.Drawing.Size(155, 37)
        Me.SplValider.TabIndex = 0
        Me.SplValider.Text = "Valider"
        '
        'XpCollOFLigneCharge
        '
        Me.XpCollOFLigneCharge.CriteriaString = "[ofc_code] = -1"
        Me.XpCollOFLigneCharge.ObjectType = GetType(ZenvaLin.ORDER.OFAB_LIGNE_CHARGE)
        Me.XpCollOFLigneCharge.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrdCtlOFLigneCharge
        '
        Me.GrdCtlOFLigneCharge.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlOFLigneCharge.DataSource = Me.XpCollOFLigneCharge
        Me.GrdCtlOFLigneCharge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlOFLigneCharge.Location = New System.Drawing.Point(0, 27)
        Me.GrdCtlOFLigneCharge.MainView = Me.GrvOFLigneCharge
        Me.GrdCtlOFLigneCharge.Name = "GrdCtlOFLigneCharge"
        Me.GrdCtlOFLigneCharge.Size = New System.Drawing.Size(798, 347)
        Me.GrdCtlOFLigneCharge.TabIndex = 2
        Me.GrdCtlOFLigneCharge.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvOFLigneCharge})
        '
        'GrvOFLigneCharge
        '
        Me.GrvOFLigneCharge.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colofc_code, Me.colofc_codeParent, Me.colofl_code, Me.GridColumn1, Me.GridColumn2, Me.colofl_libelle, Me.GridColumn3, Me.GridColumn4, Me.colofc_dateDeb, Me.colofc_dateFin, Me.colofc_temps, Me.colofc_tempsProd, Me.colofc_pourcentage, Me.colofc_ordre, Me.colLabelGant, Me.colDescriptionGant})
        Me.GrvOFLigneCharge.GridControl = Me.GrdCtlOFLigneCharge
        Me.GrvOFLigneCharge.Name = "GrvOFLigneCharge"
        '
        'colofc_code
        '
        Me.colofc_code.FieldName = "ofc_code"
        Me.colofc_code.Name = "colofc_code"
        '
        'colofc_codeParent
        '
        Me.colofc_codeParent.FieldName = "ofc_codeParent"
        Me.colofc_codeParent.Name = "colofc_codeParent"
        '
        'colofl_code
        '
        Me.colofl_code.FieldName = "ofl_code"
        Me.colofl_code.Name = "colofl_code"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "of_code!"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "of_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 77
        '
        'colofl_libelle
        '
        Me.colofl_libelle.FieldName = "ofl_libelle"
        Me.colofl_libelle.Name = "colofl_libelle"
        Me.colofl_libelle.Visible = True
        Me.colofl_libelle.VisibleIndex = 1
        Me.colofl_libelle.Width = 245
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "ope_code!"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "ope_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'colofc_dateDeb
        '
        Me.colofc_dateDeb.FieldName = "ofc_dateDeb"
        Me.colofc_dateDeb.Name = "colofc_dateDeb"
        Me.colofc_dateDeb.Visible = True
        Me.colofc_dateDeb.VisibleIndex = 2
        Me.colofc_dateDeb.Width = 107
        '
        'colofc_dateFin
        '
        Me.colofc_dateFin.FieldName = "ofc_dateFin"
        Me.colofc_dateFin.Name = "colofc_dateFin"
        Me.colofc_dateFin.Visible = True
        Me.colofc_dateFin.VisibleIndex = 3
        Me.colofc_dateFin.Width = 107
        '
        'colofc_temps
        '
        Me.colofc_temps.FieldName = "ofc_temps"
        Me.colofc_temps.Name = "colofc_temps"
        Me.colofc_temps.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ofc_temps", "{0:n2}")})
        Me.colofc_temps.Visible = True
        Me.colofc_temps.VisibleIndex = 4
        Me.colofc_temps.Width = 117
        '
        'colofc_tempsProd
        '
        Me.colofc_tempsProd.FieldName = "ofc_tempsProd"
        Me.colofc_tempsProd.Name = "colofc_tempsProd"
        Me.colofc_tempsProd.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ofc_tempsProd", "{0:n2}")})
        Me.colofc_tempsProd.Visible = True
        Me.colofc_tempsProd.VisibleIndex = 5
        Me.colofc_tempsProd.Width = 127
        '
        'colofc_pourcentage
        '
        Me.colofc_pourcentage.FieldName = "ofc_pourcentage"
        Me.colofc_pourcentage.Name = "colofc_pourcentage"
        '
        'colofc_ordre
        '
        Me.colofc_ordre.FieldName = "ofc_ordre"
        Me.colofc_ordre.Name = "colofc_ordre"
        Me.colofc_ordre.Width = 105
        '
        'colLabelGant
        '
        Me.colLabelGant.FieldName = "LabelGant"
        Me.colLabelGant.Name = "colLabelGant"
        Me.colLabelGant.OptionsColumn.ReadOnly = True
        '
        'colDescriptionGant
        '
        Me.colDescriptionGant.FieldName = "DescriptionGant"
        Me.colDescriptionGant.Name = "colDescriptionGant"
        Me.colDescriptionGant.OptionsColumn.ReadOnly = True
        '
        'XofabLigneCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 422)
        Me.Controls.Add(Me.GrdCtlOFLigneCharge)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XofabLigneCharge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Charge pour l'opération par semaine"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.XpCollOFLigneCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlOFLigneCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvOFLigneCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollOFLigneCharge As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlOFLigneCharge As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvOFLigneCharge As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colofc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofc_codeParent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofl_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofc_dateDeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofc_dateFin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofc_temps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofc_tempsProd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofc_pourcentage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colofc_ordre As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLabelGant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescriptionGant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplValider As DevExpress.XtraEditors.SimpleButton
End Class
