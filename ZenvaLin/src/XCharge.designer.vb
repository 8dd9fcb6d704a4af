<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XCharge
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XCharge))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LblMessage = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.SplActualiserPlan = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.DateAnalyse = New DevExpress.XtraEditors.DateEdit()
        Me.SplActualiser = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LkpChoix = New DevExpress.XtraEditors.LookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabAnalyse = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GrdCtlCharge = New DevExpress.XtraGrid.GridControl()
        Me.XpCollPlanCharge = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvCharge = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colplc_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplc_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplc_libelle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colope_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplc_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplc_dateDelai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplc_dateDelaiInitial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_tempsCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_tempsProd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colof_tempsEcart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapS15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeS15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdS15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCapApres = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeApres = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProdApres = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateAnalyse.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateAnalyse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpChoix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabAnalyse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabAnalyse.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GrdCtlCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollPlanCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.DateAnalyse)
        Me.PanelControl1.Controls.Add(Me.SplActualiser)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LkpChoix)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(851, 97)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LblMessage)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.DateEdit1)
        Me.PanelControl3.Controls.Add(Me.SplActualiserPlan)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.LookUpEdit1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(847, 97)
        Me.PanelControl3.TabIndex = 4
        '
        'LblMessage
        '
        Me.LblMessage.Location = New System.Drawing.Point(309, 55)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(4, 13)
        Me.LblMessage.TabIndex = 5
        Me.LblMessage.Text = "."
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(27, 51)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "A partir du"
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(106, 48)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Size = New System.Drawing.Size(176, 20)
        Me.DateEdit1.TabIndex = 3
        '
        'SplActualiserPlan
        '
        Me.SplActualiserPlan.Image = CType(resources.GetObject("SplActualiserPlan.Image"), System.Drawing.Image)
        Me.SplActualiserPlan.Location = New System.Drawing.Point(309, 10)
        Me.SplActualiserPlan.Name = "SplActualiserPlan"
        Me.SplActualiserPlan.Size = New System.Drawing.Size(155, 36)
        Me.SplActualiserPlan.TabIndex = 2
        Me.SplActualiserPlan.Text = "Actualiser"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(29, 10)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Vue"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(106, 9)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Size = New System.Drawing.Size(178, 20)
        Me.LookUpEdit1.TabIndex = 0
        '
        'DateAnalyse
        '
        Me.DateAnalyse.EditValue = Nothing
        Me.DateAnalyse.Location = New System.Drawing.Point(86, 35)
        Me.DateAnalyse.Name = "DateAnalyse"
        Me.DateAnalyse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateAnalyse.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateAnalyse.Size = New System.Drawing.Size(198, 20)
        Me.DateAnalyse.TabIndex = 3
        '
        'SplActualiser
        '
        Me.SplActualiser.Image = CType(resources.GetObject("SplActualiser.Image"), System.Drawing.Image)
        Me.SplActualiser.Location = New System.Drawing.Point(472, 19)
        Me.SplActualiser.Name = "SplActualiser"
        Me.SplActualiser.Size = New System.Drawing.Size(155, 36)
        Me.SplActualiser.TabIndex = 2
        Me.SplActualiser.Text = "Actualiser"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(29, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Vue"
        '
        'LkpChoix
        '
        Me.LkpChoix.Location = New System.Drawing.Point(86, 9)
        Me.LkpChoix.Name = "LkpChoix"
        Me.LkpChoix.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpChoix.Size = New System.Drawing.Size(198, 20)
        Me.LkpChoix.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 323)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(851, 69)
        Me.PanelControl2.TabIndex = 1
        '
        'XtraTabAnalyse
        '
        Me.XtraTabAnalyse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabAnalyse.Location = New System.Drawing.Point(0, 97)
        Me.XtraTabAnalyse.Name = "XtraTabAnalyse"
        Me.XtraTabAnalyse.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabAnalyse.Size = New System.Drawing.Size(851, 226)
        Me.XtraTabAnalyse.TabIndex = 2
        Me.XtraTabAnalyse.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GrdCtlCharge)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(845, 198)
        Me.XtraTabPage1.Text = "XtraTabPage1"
        '
        'GrdCtlCharge
        '
        Me.GrdCtlCharge.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdCtlCharge.DataSource = Me.XpCollPlanCharge
        Me.GrdCtlCharge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdCtlCharge.Location = New System.Drawing.Point(0, 0)
        Me.GrdCtlCharge.MainView = Me.GrvCharge
        Me.GrdCtlCharge.Name = "GrdCtlCharge"
        Me.GrdCtlCharge.Size = New System.Drawing.Size(845, 198)
        Me.GrdCtlCharge.TabIndex = 0
        Me.GrdCtlCharge.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvCharge})
        '
        'XpCollPlanCharge
        '
        Me.XpCollPlanCharge.DeleteObjectOnRemove = True
        Me.XpCollPlanCharge.ObjectType = GetType(ORDER.PLANCHARGE)
        Me.XpCollPlanCharge.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.UnitOfWork1.TrackPropertiesModifications = False
        '
        'GrvCharge
        '
        Me.GrvCharge.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colplc_code, Me.colplc_type, Me.colplc_libelle, Me.colope_code, Me.colplc_date, Me.colplc_dateDelai, Me.colplc_dateDelaiInitial, Me.colof_code, Me.colof_tempsCharge, Me.colof_tempsProd, Me.colof_tempsEcart, Me.colCapS1, Me.colChargeS1, Me.colProdS1, Me.colCapS2, Me.colChargeS2, Me.colProdS2, Me.colCapS3, Me.colChargeS3, Me.colProdS3, Me.colCapS4, Me.colChargeS4, Me.colProdS4, Me.colCapS5, Me.colChargeS5, Me.colProdS5, Me.colCapS6, Me.colChargeS6, Me.colProdS6, Me.colCapS7, Me.colChargeS7, Me.colProdS7, Me.colCapS8, Me.colChargeS8, Me.colProdS8, Me.colCapS9, Me.colChargeS9, Me.colProdS9, Me.colCapS10, Me.colChargeS10, Me.colProdS10, Me.colCapS11, Me.colChargeS11, Me.colProdS11, Me.colCapS12, Me.colChargeS12, Me.colProdS12, Me.colCapS13, Me.colChargeS13, Me.colProdS13, Me.colCapS14, Me.colChargeS14, Me.colProdS14, Me.colCapS15, Me.colChargeS15, Me.colProdS15, Me.colCapApres, Me.colChargeApres, Me.colProdApres})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "[ope_code]='TOT'"
        Me.GrvCharge.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GrvCharge.GridControl = Me.GrdCtlCharge
        Me.GrvCharge.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GrvCharge.Name = "GrvCharge"
        '
        'colplc_code
        '
        Me.colplc_code.FieldName = "plc_code"
        Me.colplc_code.MinWidth = 100
        Me.colplc_code.Name = "colplc_code"
        Me.colplc_code.Width = 100
        '
        'colplc_type
        '
        Me.colplc_type.FieldName = "plc_type"
        Me.colplc_type.MinWidth = 25
        Me.colplc_type.Name = "colplc_type"
        Me.colplc_type.Width = 100
        '
        'colplc_libelle
        '
        Me.colplc_libelle.FieldName = "plc_libelle"
        Me.colplc_libelle.MinWidth = 100
        Me.colplc_libelle.Name = "colplc_libelle"
        Me.colplc_libelle.Visible = True
        Me.colplc_libelle.VisibleIndex = 0
        Me.colplc_libelle.Width = 100
        '
        'colope_code
        '
        Me.colope_code.FieldName = "ope_code"
        Me.colope_code.MinWidth = 50
        Me.colope_code.Name = "colope_code"
        Me.colope_code.Visible = True
        Me.colope_code.VisibleIndex = 1
        Me.colope_code.Width = 50
        '
        'colplc_date
        '
        Me.colplc_date.FieldName = "plc_date"
        Me.colplc_date.MinWidth = 50
        Me.colplc_date.Name = "colplc_date"
        Me.colplc_date.Visible = True
        Me.colplc_date.VisibleIndex = 2
        Me.colplc_date.Width = 50
        '
        'colplc_dateDelai
        '
        Me.colplc_dateDelai.FieldName = "plc_dateDelai"
        Me.colplc_dateDelai.MinWidth = 50
        Me.colplc_dateDelai.Name = "colplc_dateDelai"
        Me.colplc_dateDelai.Visible = True
        Me.colplc_dateDelai.VisibleIndex = 3
        Me.colplc_dateDelai.Width = 50
        '
        'colplc_dateDelaiInitial
        '
        Me.colplc_dateDelaiInitial.FieldName = "plc_dateDelaiInitial"
        Me.colplc_dateDelaiInitial.MinWidth = 25
        Me.colplc_dateDelaiInitial.Name = "colplc_dateDelaiInitial"
        Me.colplc_dateDelaiInitial.Width = 100
        '
        'colof_code
        '
        Me.colof_code.FieldName = "of_code"
        Me.colof_code.MinWidth = 25
        Me.colof_code.Name = "colof_code"
        Me.colof_code.Width = 100
        '
        'colof_tempsCharge
        '
        Me.colof_tempsCharge.FieldName = "of_tempsCharge"
        Me.colof_tempsCharge.MinWidth = 50
        Me.colof_tempsCharge.Name = "colof_tempsCharge"
        Me.colof_tempsCharge.Visible = True
        Me.colof_tempsCharge.VisibleIndex = 4
        Me.colof_tempsCharge.Width = 50
        '
        'colof_tempsProd
        '
        Me.colof_tempsProd.FieldName = "of_tempsProd"
        Me.colof_tempsProd.MinWidth = 50
        Me.colof_tempsProd.Name = "colof_tempsProd"
        Me.colof_tempsProd.Visible = True
        Me.colof_tempsProd.VisibleIndex = 5
        Me.colof_tempsProd.Width = 50
        '
        'colof_tempsEcart
        '
        Me.colof_tempsEcart.FieldName = "of_tempsEcart"
        Me.colof_tempsEcart.MinWidth = 50
        Me.colof_tempsEcart.Name = "colof_tempsEcart"
        Me.colof_tempsEcart.Visible = True
        Me.colof_tempsEcart.VisibleIndex = 6
        Me.colof_tempsEcart.Width = 50
        '
        'colCapS1
        '
        Me.colCapS1.FieldName = "CapS1"
        Me.colCapS1.MinWidth = 50
        Me.colCapS1.Name = "colCapS1"
        Me.colCapS1.Visible = True
        Me.colCapS1.VisibleIndex = 7
        Me.colCapS1.Width = 50
        '
        'colChargeS1
        '
        Me.colChargeS1.FieldName = "ChargeS1"
        Me.colChargeS1.MinWidth = 50
        Me.colChargeS1.Name = "colChargeS1"
        Me.colChargeS1.Visible = True
        Me.colChargeS1.VisibleIndex = 8
        Me.colChargeS1.Width = 50
        '
        'colProdS1
        '
        Me.colProdS1.FieldName = "ProdS1"
        Me.colProdS1.MinWidth = 50
        Me.colProdS1.Name = "colProdS1"
        Me.colProdS1.Visible = True
        Me.colProdS1.VisibleIndex = 9
        Me.colProdS1.Width = 50
        '
        'colCapS2
        '
        Me.colCapS2.FieldName = "CapS2"
        Me.colCapS2.MinWidth = 50
        Me.colCapS2.Name = "colCapS2"
        Me.colCapS2.Visible = True
        Me.colCapS2.VisibleIndex = 10
        Me.colCapS2.Width = 50
        '
        'colChargeS2
        '
        Me.colChargeS2.FieldName = "ChargeS2"
        Me.colChargeS2.MinWidth = 50
        Me.colChargeS2.Name = "colChargeS2"
        Me.colChargeS2.Visible = True
        Me.colChargeS2.VisibleIndex = 11
        Me.colChargeS2.Width = 50
        '
        'colProdS2
        '
        Me.colProdS2.FieldName = "ProdS2"
        Me.colProdS2.MinWidth = 50
        Me.colProdS2.Name = "colProdS2"
        Me.colProdS2.Visible = True
        Me.colProdS2.VisibleIndex = 12
        Me.colProdS2.Width = 50
        '
        'colCapS3
        '
        Me.colCapS3.FieldName = "CapS3"
        Me.colCapS3.MinWidth = 50
        Me.colCapS3.Name = "colCapS3"
        Me.colCapS3.Visible = True
        Me.colCapS3.VisibleIndex = 13
        Me.colCapS3.Width = 50
        '
        'colChargeS3
        '
        Me.colChargeS3.FieldName = "ChargeS3"
        Me.colChargeS3.MinWidth = 50
        Me.colChargeS3.Name = "colChargeS3"
        Me.colChargeS3.Visible = True
        Me.colChargeS3.VisibleIndex = 14
        Me.colChargeS3.Width = 50
        '
        'colProdS3
        '
        Me.colProdS3.FieldName = "ProdS3"
        Me.colProdS3.MinWidth = 50
        Me.colProdS3.Name = "colProdS3"
        Me.colProdS3.Visible = True
        Me.colProdS3.VisibleIndex = 15
        Me.colProdS3.Width = 50
        '
        'colCapS4
        '
        Me.colCapS4.FieldName = "CapS4"
        Me.colCapS4.MinWidth = 50
        Me.colCapS4.Name = "colCapS4"
        Me.colCapS4.Visible = True
        Me.colCapS4.VisibleIndex = 16
        Me.colCapS4.Width = 50
        '
        'colChargeS4
        '
        Me.colChargeS4.FieldName = "ChargeS4"
        Me.colChargeS4.MinWidth = 50
        Me.colChargeS4.Name = "colChargeS4"
        Me.colChargeS4.Visible = True
        Me.colChargeS4.VisibleIndex = 17
        Me.colChargeS4.Width = 50
        '
        'colProdS4
        '
        Me.colProdS4.FieldName = "ProdS4"
        Me.colProdS4.MinWidth = 50
        Me.colProdS4.Name = "colProdS4"
        Me.colProdS4.Visible = True
        Me.colProdS4.VisibleIndex = 18
        Me.colProdS4.Width = 50
        '
        'colCapS5
        '
        Me.colCapS5.FieldName = "CapS5"
        Me.colCapS5.MinWidth = 50
        Me.colCapS5.Name = "colCapS5"
        Me.colCapS5.Visible = True
        Me.colCapS5.VisibleIndex = 19
        Me.colCapS5.Width = 50
        '
        'colChargeS5
        '
        Me.colChargeS5.FieldName = "ChargeS5"
        Me.colChargeS5.MinWidth = 50
        Me.colChargeS5.Name = "colChargeS5"
        Me.colChargeS5.Visible = True
        Me.colChargeS5.VisibleIndex = 20
        Me.colChargeS5.Width = 50
        '
        'colProdS5
        '
        Me.colProdS5.FieldName = "ProdS5"
        Me.colProdS5.MinWidth = 50
        Me.colProdS5.Name = "colProdS5"
        Me.colProdS5.Visible = True
        Me.colProdS5.VisibleIndex = 21
        Me.colProdS5.Width = 50
        '
        'colCapS6
        '
        Me.colCapS6.FieldName = "CapS6"
        Me.colCapS6.MinWidth = 50
        Me.colCapS6.Name = "colCapS6"
        Me.colCapS6.Visible = True
        Me.colCapS6.VisibleIndex = 22
        Me.colCapS6.Width = 50
        '
        'colChargeS6
        '
        Me.colChargeS6.FieldName = "ChargeS6"
        Me.colChargeS6.MinWidth = 50
        Me.colChargeS6.Name = "colChargeS6"
        Me.colChargeS6.Visible = True
        Me.colChargeS6.VisibleIndex = 23
        Me.colChargeS6.Width = 50
        '
        'colProdS6
        '
        Me.colProdS6.FieldName = "ProdS6"
        Me.colProdS6.MinWidth = 50
        Me.colProdS6.Name = "colProdS6"
        Me.colProdS6.Visible = True
        Me.colProdS6.VisibleIndex = 24
        Me.colProdS6.Width = 50
        '
        'colCapS7
        '
        Me.colCapS7.FieldName = "CapS7"
        Me.colCapS7.MinWidth = 50
        Me.colCapS7.Name = "colCapS7"
        Me.colCapS7.Visible = True
        Me.colCapS7.VisibleIndex = 25
        Me.colCapS7.Width = 50
        '
        'colChargeS7
        '
        Me.colChargeS7.FieldName = "ChargeS7"
        Me.colChargeS7.MinWidth = 50
        Me.colChargeS7.Name = "colChargeS7"
        Me.colChargeS7.Visible = True
        Me.colChargeS7.VisibleIndex = 26
        Me.colChargeS7.Width = 50
        '
        'colProdS7
        '
        Me.colProdS7.FieldName = "ProdS7"
        Me.colProdS7.MinWidth = 50
        Me.colProdS7.Name = "colProdS7"
        Me.colProdS7.Visible = True
        Me.colProdS7.VisibleIndex = 27
        Me.colProdS7.Width = 50
        '
        'colCapS8
        '
        Me.colCapS8.FieldName = "CapS8"
        Me.colCapS8.MinWidth = 50
        Me.colCapS8.Name = "colCapS8"
        Me.colCapS8.Visible = True
        Me.colCapS8.VisibleIndex = 28
        Me.colCapS8.Width = 50
        '
        'colChargeS8
        '
        Me.colChargeS8.FieldName = "ChargeS8"
        Me.colChargeS8.MinWidth = 50
        Me.colChargeS8.Name = "colChargeS8"
        Me.colChargeS8.Visible = True
        Me.colChargeS8.VisibleIndex = 29
        Me.colChargeS8.Width = 50
        '
        'colProdS8
        '
        Me.colProdS8.FieldName = "ProdS8"
        Me.colProdS8.MinWidth = 50
        Me.colProdS8.Name = "colProdS8"
        Me.colProdS8.Visible = True
        Me.colProdS8.VisibleIndex = 30
        Me.colProdS8.Width = 50
        '
        'colCapS9
        '
        Me.colCapS9.FieldName = "CapS9"
        Me.colCapS9.MinWidth = 50
        Me.colCapS9.Name = "colCapS9"
        Me.colCapS9.Visible = True
        Me.colCapS9.VisibleIndex = 31
        Me.colCapS9.Width = 50
        '
        'colChargeS9
        '
        Me.colChargeS9.FieldName = "ChargeS9"
        Me.colChargeS9.MinWidth = 50
        Me.colChargeS9.Name = "colChargeS9"
        Me.colChargeS9.Visible = True
        Me.colChargeS9.VisibleIndex = 32
        Me.colChargeS9.Width = 50
        '
        'colProdS9
        '
        Me.colProdS9.FieldName = "ProdS9"
        Me.colProdS9.MinWidth = 50
        Me.colProdS9.Name = "colProdS9"
        Me.colProdS9.Visible = True
        Me.colProdS9.VisibleIndex = 33
        Me.colProdS9.Width = 50
        '
        'colCapS10
        '
        Me.colCapS10.FieldName = "CapS10"
        Me.colCapS10.MinWidth = 50
        Me.colCapS10.Name = "colCapS10"
        Me.colCapS10.Visible = True
        Me.colCapS10.VisibleIndex = 34
        Me.colCapS10.Width = 50
        '
        'colChargeS10
        '
        Me.colChargeS10.FieldName = "ChargeS10"
        Me.colChargeS10.MinWidth = 50
        Me.colChargeS10.Name = "colChargeS10"
        Me.colChargeS10.Visible = True
        Me.colChargeS10.VisibleIndex = 35
        Me.colChargeS10.Width = 50
        '
        'colProdS10
        '
        Me.colProdS10.FieldName = "ProdS10"
        Me.colProdS10.MinWidth = 50
        Me.colProdS10.Name = "colProdS10"
        Me.colProdS10.Visible = True
        Me.colProdS10.VisibleIndex = 36
        Me.colProdS10.Width = 50
        '
        'colCapS11
        '
        Me.colCapS11.FieldName = "CapS11"
        Me.colCapS11.MinWidth = 50
        Me.colCapS11.Name = "colCapS11"
        Me.colCapS11.Visible = True
        Me.colCapS11.VisibleIndex = 37
        Me.colCapS11.Width = 50
        '
        'colChargeS11
        '
        Me.colChargeS11.FieldName = "ChargeS11"
        Me.colChargeS11.MinWidth = 50
        Me.colChargeS11.Name = "colChargeS11"
        Me.colChargeS11.Visible = True
        Me.colChargeS11.VisibleIndex = 38
        Me.colChargeS11.Width = 50
        '
        'colProdS11
        '
        Me.colProdS11.FieldName = "ProdS11"
        Me.colProdS11.MinWidth = 50
        Me.colProdS11.Name = "colProdS11"
        Me.colProdS11.Visible = True
        Me.colProdS11.VisibleIndex = 39
        Me.colProdS11.Width = 50
        '
        'colCapS12
        '
        Me.colCapS12.FieldName = "CapS12"
        Me.colCapS12.MinWidth = 50
        Me.colCapS12.Name = "colCapS12"
        Me.colCapS12.Visible = True
        Me.colCapS12.VisibleIndex = 40
        Me.colCapS12.Width = 50
        '
        'colChargeS12
        '
        Me.colChargeS12.FieldName = "ChargeS12"
        Me.colChargeS12.MinWidth = 50
        Me.colChargeS12.Name = "colChargeS12"
        Me.colChargeS12.Visible = True
        Me.colChargeS12.VisibleIndex = 41
        Me.colChargeS12.Width = 50
        '
        'colProdS12
        '
        Me.colProdS12.FieldName = "ProdS12"
        Me.colProdS12.MinWidth = 50
        Me.colProdS12.Name = "colProdS12"
        Me.colProdS12.Visible = True
        Me.colProdS12.VisibleIndex = 42
        Me.colProdS12.Width = 50
        '
        'colCapS13
        '
        Me.colCapS13.FieldName = "CapS13"
        Me.colCapS13.MinWidth = 50
        Me.colCapS13.Name = "colCapS13"
        Me.colCapS13.Visible = True
        Me.colCapS13.VisibleIndex = 43
        Me.colCapS13.Width = 50
        '
        'colChargeS13
        '
        Me.colChargeS13.FieldName = "ChargeS13"
        Me.colChargeS13.MinWidth = 50
        Me.colChargeS13.Name = "colChargeS13"
        Me.colChargeS13.Visible = True
        Me.colChargeS13.VisibleIndex = 44
        Me.colChargeS13.Width = 50
        '
        'colProdS13
        '
        Me.colProdS13.FieldName = "ProdS13"
        Me.colProdS13.MinWidth = 50
        Me.colProdS13.Name = "colProdS13"
        Me.colProdS13.Visible = True
        Me.colProdS13.VisibleIndex = 45
        Me.colProdS13.Width = 50
        '
        'colCapS14
        '
        Me.colCapS14.FieldName = "CapS14"
        Me.colCapS14.MinWidth = 50
        Me.colCapS14.Name = "colCapS14"
        Me.colCapS14.Visible = True
        Me.colCapS14.VisibleIndex = 46
        Me.colCapS14.Width = 50
        '
        'colChargeS14
        '
        Me.colChargeS14.FieldName = "ChargeS14"
        Me.colChargeS14.MinWidth = 50
        Me.colChargeS14.Name = "colChargeS14"
        Me.colChargeS14.Visible = True
        Me.colChargeS14.VisibleIndex = 47
        Me.colChargeS14.Width = 50
        '
        'colProdS14
        '
        Me.colProdS14.FieldName = "ProdS14"
        Me.colProdS14.MinWidth = 50
        Me.colProdS14.Name = "colProdS14"
        Me.colProdS14.Visible = True
        Me.colProdS14.VisibleIndex = 48
        Me.colProdS14.Width = 50
        '
        'colCapS15
        '
        Me.colCapS15.FieldName = "CapS15"
        Me.colCapS15.MinWidth = 50
        Me.colCapS15.Name = "colCapS15"
        Me.colCapS15.Visible = True
        Me.colCapS15.VisibleIndex = 49
        Me.colCapS15.Width = 50
        '
        'colChargeS15
        '
        Me.colChargeS15.FieldName = "ChargeS15"
        Me.colChargeS15.MinWidth = 50
        Me.colChargeS15.Name = "colChargeS15"
        Me.colChargeS15.Visible = True
        Me.colChargeS15.VisibleIndex = 50
        Me.colChargeS15.Width = 50
        '
        'colProdS15
        '
        Me.colProdS15.FieldName = "ProdS15"
        Me.colProdS15.MinWidth = 50
        Me.colProdS15.Name = "colProdS15"
        Me.colProdS15.Visible = True
        Me.colProdS15.VisibleIndex = 51
        Me.colProdS15.Width = 50
        '
        'colCapApres
        '
        Me.colCapApres.FieldName = "CapApres"
        Me.colCapApres.MinWidth = 50
        Me.colCapApres.Name = "colCapApres"
        Me.colCapApres.Width = 100
        '
        'colChargeApres
        '
        Me.colChargeApres.FieldName = "ChargeApres"
        Me.colChargeApres.MinWidth = 50
        Me.colChargeApres.Name = "colChargeApres"
        Me.colChargeApres.Width = 100
        '
        'colProdApres
        '
        Me.colProdApres.FieldName = "ProdApres"
        Me.colProdApres.MinWidth = 50
        Me.colProdApres.Name = "colProdApres"
        Me.colProdApres.Width = 100
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(845, 198)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'XCharge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 392)
        Me.Controls.Add(Me.XtraTabAnalyse)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XCharge"
        Me.Text = "Charge"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateAnalyse.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateAnalyse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpChoix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabAnalyse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabAnalyse.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GrdCtlCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollPlanCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplActualiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LkpChoix As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SplActualiserPlan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DateAnalyse As DevExpress.XtraEditors.DateEdit
    Friend WithEvents XtraTabAnalyse As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents LblMessage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrdCtlCharge As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollPlanCharge As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvCharge As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colplc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplc_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplc_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplc_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplc_dateDelai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplc_dateDelaiInitial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_tempsCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_tempsProd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colof_tempsEcart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapS15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeS15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdS15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCapApres As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeApres As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProdApres As DevExpress.XtraGrid.Columns.GridColumn
End Class
