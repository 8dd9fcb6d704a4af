<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XAnalyseDispo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XAnalyseDispo))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colart_quantiteDispo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SplActualiser = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplExportExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.SplQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.XpCollArticle = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrdCtlArticle = New DevExpress.XtraGrid.GridControl()
        Me.GrvArticle = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colart_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_prixVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_quantiteAppro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_quantiteVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_poidsDispo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_poidsAppro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_poidsVente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colart_type = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colart_quantiteDispo
        '
        Me.colart_quantiteDispo.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colart_quantiteDispo.AppearanceCell.Options.UseBackColor = True
        Me.colart_quantiteDispo.DisplayFormat.FormatString = "n2"
        Me.colart_quantiteDispo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_quantiteDispo.FieldName = "art_quantiteDispo"
        Me.colart_quantiteDispo.Name = "colart_quantiteDispo"
        Me.colart_quantiteDispo.Visible = True
        Me.colart_quantiteDispo.VisibleIndex = 7
        Me.colart_quantiteDispo.Width = 105
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SplActualiser)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.DateEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.DateEdit2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(984, 67)
        Me.PanelControl1.TabIndex = 1
        '
        'SplActualiser
        '
        Me.SplActualiser.ImageOptions.Image = CType(resources.GetObject("SplActualiser.ImageOptions.Image"), System.Drawing.Image)
        Me.SplActualiser.Location = New System.Drawing.Point(479, 8)
        Me.SplActualiser.Name = "SplActualiser"
        Me.SplActualiser.Size = New System.Drawing.Size(164, 43)
        Me.SplActualiser.TabIndex = 5
        Me.SplActualiser.Text = "Actualiser"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(238, 23)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(13, 13)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Au"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(40, 20)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Size = New System.Drawing.Size(149, 20)
        Me.DateEdit1.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(13, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Du"
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(285, 20)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Size = New System.Drawing.Size(149, 20)
        Me.DateEdit2.TabIndex = 5
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplExportExcel)
        Me.PanelControl2.Controls.Add(Me.SplQuitter)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 321)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(984, 54)
        Me.PanelControl2.TabIndex = 2
        '
        'SplExportExcel
        '
        Me.SplExportExcel.ImageOptions.Image = CType(resources.GetObject("SplExportExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.SplExportExcel.Location = New System.Drawing.Point(12, 10)
        Me.SplExportExcel.Name = "SplExportExcel"
        Me.SplExportExcel.Size = New System.Drawing.Size(142, 35)
        Me.SplExportExcel.TabIndex = 8
        Me.SplExportExcel.Text = "Export Excel"
        '
        'SplQuitter
        '
        Me.SplQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplQuitter.ImageOptions.Image = CType(resources.GetObject("SplQuitter.ImageOptions.Image"), System.Drawing.Image)
        Me.SplQuitter.Location = New System.Drawing.Point(848, 10)
        Me.SplQuitter.Name = "SplQuitter"
        Me.SplQuitter.Size = New System.Drawing.Size(124, 32)
        Me.SplQuitter.TabIndex = 7
        Me.SplQuitter.Text = "&Fermer"
        '
        'XpCollArticle
        '
        Me.XpCollArticle.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArticle.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrdCtlArticle
        '
        Me.GrdCtlArticle.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlArticle.DataSource = Me.XpCollArticle
        Me.GrdCtlArticle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlArticle.Location = New System.Drawing.Point(0, 67)
        Me.GrdCtlArticle.MainView = Me.GrvArticle
        Me.GrdCtlArticle.Name = "GrdCtlArticle"
        Me.GrdCtlArticle.Size = New System.Drawing.Size(984, 254)
        Me.GrdCtlArticle.TabIndex = 0
        Me.GrdCtlArticle.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvArticle})
        '
        'GrvArticle
        '
        Me.GrvArticle.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colart_code, Me.colart_libelle, Me.GridColumn1, Me.GridColumn4, Me.GridColumn6, Me.colart_prixVente, Me.colart_quantiteDispo, Me.colart_quantiteAppro, Me.colart_quantiteVente, Me.colart_poidsDispo, Me.colart_poidsAppro, Me.colart_poidsVente, Me.colart_type})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.colart_quantiteDispo
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = "0"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.Pink
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colart_quantiteDispo
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = "0"
        Me.GrvArticle.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GrvArticle.GridControl = Me.GrdCtlArticle
        Me.GrvArticle.Name = "GrvArticle"
        Me.GrvArticle.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colart_quantiteDispo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colart_code
        '
        Me.colart_code.FieldName = "art_code"
        Me.colart_code.Name = "colart_code"
        '
        'colart_libelle
        '
        Me.colart_libelle.FieldName = "art_libelle"
        Me.colart_libelle.Name = "colart_libelle"
        Me.colart_libelle.Visible = True
        Me.colart_libelle.VisibleIndex = 2
        Me.colart_libelle.Width = 177
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "art_unite.aru_libelle"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 3
        Me.GridColumn1.Width = 118
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "fam_code.fam_libelle"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 130
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "sfm_code.sfm_designation"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 130
        '
        'colart_prixVente
        '
        Me.colart_prixVente.DisplayFormat.FormatString = "n2"
        Me.colart_prixVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_prixVente.FieldName = "art_prixVente"
        Me.colart_prixVente.Name = "colart_prixVente"
        Me.colart_prixVente.Width = 113
        '
        'colart_quantiteAppro
        '
        Me.colart_quantiteAppro.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colart_quantiteAppro.AppearanceCell.Options.UseBackColor = True
        Me.colart_quantiteAppro.DisplayFormat.FormatString = "n2"
        Me.colart_quantiteAppro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_quantiteAppro.FieldName = "art_quantiteAppro"
        Me.colart_quantiteAppro.Name = "colart_quantiteAppro"
        Me.colart_quantiteAppro.Visible = True
        Me.colart_quantiteAppro.VisibleIndex = 5
        Me.colart_quantiteAppro.Width = 99
        '
        'colart_quantiteVente
        '
        Me.colart_quantiteVente.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colart_quantiteVente.AppearanceCell.Options.UseBackColor = True
        Me.colart_quantiteVente.DisplayFormat.FormatString = "n2"
        Me.colart_quantiteVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_quantiteVente.FieldName = "art_quantiteVente"
        Me.colart_quantiteVente.Name = "colart_quantiteVente"
        Me.colart_quantiteVente.Visible = True
        Me.colart_quantiteVente.VisibleIndex = 6
        Me.colart_quantiteVente.Width = 127
        '
        'colart_poidsDispo
        '
        Me.colart_poidsDispo.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colart_poidsDispo.AppearanceCell.Options.UseBackColor = True
        Me.colart_poidsDispo.DisplayFormat.FormatString = "n2"
        Me.colart_poidsDispo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_poidsDispo.FieldName = "art_poidsDispo"
        Me.colart_poidsDispo.Name = "colart_poidsDispo"
        Me.colart_poidsDispo.Visible = True
        Me.colart_poidsDispo.VisibleIndex = 10
        Me.colart_poidsDispo.Width = 86
        '
        'colart_poidsAppro
        '
        Me.colart_poidsAppro.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colart_poidsAppro.AppearanceCell.Options.UseBackColor = True
        Me.colart_poidsAppro.DisplayFormat.FormatString = "n2"
        Me.colart_poidsAppro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_poidsAppro.FieldName = "art_poidsAppro"
        Me.colart_poidsAppro.Name = "colart_poidsAppro"
        Me.colart_poidsAppro.Visible = True
        Me.colart_poidsAppro.VisibleIndex = 8
        Me.colart_poidsAppro.Width = 105
        '
        'colart_poidsVente
        '
        Me.colart_poidsVente.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colart_poidsVente.AppearanceCell.Options.UseBackColor = True
        Me.colart_poidsVente.DisplayFormat.FormatString = "n2"
        Me.colart_poidsVente.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colart_poidsVente.FieldName = "art_poidsVente"
        Me.colart_poidsVente.Name = "colart_poidsVente"
        Me.colart_poidsVente.Visible = True
        Me.colart_poidsVente.VisibleIndex = 9
        Me.colart_poidsVente.Width = 94
        '
        'colart_type
        '
        Me.colart_type.FieldName = "art_type"
        Me.colart_type.Name = "colart_type"
        Me.colart_type.Visible = True
        Me.colart_type.VisibleIndex = 4
        Me.colart_type.Width = 131
        '
        'XAnalyseDispo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 375)
        Me.Controls.Add(Me.GrdCtlArticle)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XAnalyseDispo"
        Me.Text = "Analyse Disponibilité"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvArticle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XpCollArticle As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents GrdCtlArticle As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvArticle As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colart_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_prixVente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_quantiteDispo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_quantiteAppro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SplActualiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colart_quantiteVente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplExportExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colart_poidsDispo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_poidsAppro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_poidsVente As DevExpress.XtraGrid.Columns.GridColumn
End Class
