Partial Class XRUdossier
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUdossier))
        CType(Me.soc_allergeneWebCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_forcerPrixAttributCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optAnalyseNiveauDefautTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_afficheHistoCdeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optGestionDeclinaisonCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optRechercheVilleCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optAttributFauxParDefautCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optMemoSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_largeurTuileTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_hauteurTuileTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_ForcerMajusculeClientCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_MasqueTelephoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_MajCommInterneDetailLaboCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optMemoEmailMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_modeCalculHtImgBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optionAlerteStockCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_dateDebStockDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_dateDebStockDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_dateFinStockDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_dateFinStockDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_qteMiniStockTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_PrixRevientDecimaleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optArtFournisseurCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optArtSiteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optArtCoeffPerteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optArtActiveImprimeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optExportCdeFournCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_clientIdTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_cleSecretTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_optOauth2CheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_imgSignatureTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_activeTypeNomenclatureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_tailleImageMaxiOctetTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_facturationUnSiteUneSoucheCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_MotCleWebMessagePaiementTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_editionPrepaRecetteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_sansOptSecuriteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_methodeCalculMargeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soc_MotCleWebErreurPaiementTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabAnalyse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPrestashop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsoc_URLPrestashop, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'soc_allergeneWebCheckEdit
        '
        Me.soc_allergeneWebCheckEdit.Name = "soc_allergeneWebCheckEdit"
        Me.soc_allergeneWebCheckEdit.Properties.Caption = ""
        Me.soc_allergeneWebCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_allergeneWebCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_allergeneWebCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_allergeneWebCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_allergeneWebCheckEdit.TabIndex = 122
        '
        'soc_forcerPrixAttributCheckEdit
        '
        Me.soc_forcerPrixAttributCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_forcerPrixAttribut", True))
        Me.soc_forcerPrixAttributCheckEdit.Location = New System.Drawing.Point(444, 450)
        Me.soc_forcerPrixAttributCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_forcerPrixAttributCheckEdit.Name = "soc_forcerPrixAttributCheckEdit"
        Me.soc_forcerPrixAttributCheckEdit.Properties.Caption = ""
        Me.soc_forcerPrixAttributCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_forcerPrixAttributCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_forcerPrixAttributCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_forcerPrixAttributCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_forcerPrixAttributCheckEdit.TabIndex = 123
        '
        'soc_optAnalyseNiveauDefautTextEdit
        '
        Me.soc_optAnalyseNiveauDefautTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optAnalyseNiveauDefaut", True))
        Me.soc_optAnalyseNiveauDefautTextEdit.Location = New System.Drawing.Point(444, 211)
        Me.soc_optAnalyseNiveauDefautTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_optAnalyseNiveauDefautTextEdit.Name = "soc_optAnalyseNiveauDefautTextEdit"
        Me.soc_optAnalyseNiveauDefautTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_optAnalyseNiveauDefautTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_optAnalyseNiveauDefautTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_optAnalyseNiveauDefautTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_optAnalyseNiveauDefautTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_optAnalyseNiveauDefautTextEdit.Size = New System.Drawing.Size(390, 20)
        Me.soc_optAnalyseNiveauDefautTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optAnalyseNiveauDefautTextEdit.TabIndex = 124
        '
        'soc_afficheHistoCdeCheckEdit
        '
        Me.soc_afficheHistoCdeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_afficheHistoCde", True))
        Me.soc_afficheHistoCdeCheckEdit.Location = New System.Drawing.Point(444, 263)
        Me.soc_afficheHistoCdeCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_afficheHistoCdeCheckEdit.Name = "soc_afficheHistoCdeCheckEdit"
        Me.soc_afficheHistoCdeCheckEdit.Properties.Caption = ""
        Me.soc_afficheHistoCdeCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_afficheHistoCdeCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_afficheHistoCdeCheckEdit.Size = New System.Drawing.Size(353, 22)
        Me.soc_afficheHistoCdeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_afficheHistoCdeCheckEdit.TabIndex = 125
        '
        'soc_optGestionDeclinaisonCheckEdit
        '
        Me.soc_optGestionDeclinaisonCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optGestionDeclinaison", True))
        Me.soc_optGestionDeclinaisonCheckEdit.Location = New System.Drawing.Point(444, 436)
        Me.soc_optGestionDeclinaisonCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optGestionDeclinaisonCheckEdit.Name = "soc_optGestionDeclinaisonCheckEdit"
        Me.soc_optGestionDeclinaisonCheckEdit.Properties.Caption = ""
        Me.soc_optGestionDeclinaisonCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optGestionDeclinaisonCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optGestionDeclinaisonCheckEdit.Size = New System.Drawing.Size(353, 22)
        Me.soc_optGestionDeclinaisonCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optGestionDeclinaisonCheckEdit.TabIndex = 126
        '
        'soc_optRechercheVilleCheckEdit
        '
        Me.soc_optRechercheVilleCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optRechercheVille", True))
        Me.soc_optRechercheVilleCheckEdit.Location = New System.Drawing.Point(1075, 159)
        Me.soc_optRechercheVilleCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optRechercheVilleCheckEdit.Name = "soc_optRechercheVilleCheckEdit"
        Me.soc_optRechercheVilleCheckEdit.Properties.Caption = ""
        Me.soc_optRechercheVilleCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optRechercheVilleCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optRechercheVilleCheckEdit.Size = New System.Drawing.Size(111, 22)
        Me.soc_optRechercheVilleCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optRechercheVilleCheckEdit.TabIndex = 128
        '
        'soc_optAttributFauxParDefautCheckEdit
        '
        Me.soc_optAttributFauxParDefautCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optAttributFauxParDefaut", True))
        Me.soc_optAttributFauxParDefautCheckEdit.Location = New System.Drawing.Point(444, 538)
        Me.soc_optAttributFauxParDefautCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optAttributFauxParDefautCheckEdit.Name = "soc_optAttributFauxParDefautCheckEdit"
        Me.soc_optAttributFauxParDefautCheckEdit.Properties.Caption = ""
        Me.soc_optAttributFauxParDefautCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optAttributFauxParDefautCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optAttributFauxParDefautCheckEdit.Size = New System.Drawing.Size(44, 22)
        Me.soc_optAttributFauxParDefautCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optAttributFauxParDefautCheckEdit.TabIndex = 129
        '
        'soc_optMemoSMSTextEdit
        '
        Me.soc_optMemoSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optMemoSMS", True))
        Me.soc_optMemoSMSTextEdit.Location = New System.Drawing.Point(195, 300)
        Me.soc_optMemoSMSTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_optMemoSMSTextEdit.Name = "soc_optMemoSMSTextEdit"
        Me.soc_optMemoSMSTextEdit.Properties.MaxLength = 140
        Me.soc_optMemoSMSTextEdit.Size = New System.Drawing.Size(566, 413)
        Me.soc_optMemoSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optMemoSMSTextEdit.TabIndex = 130
        '
        'soc_largeurTuileTextEdit
        '
        Me.soc_largeurTuileTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_largeurTuile", True))
        Me.soc_largeurTuileTextEdit.Location = New System.Drawing.Point(444, 467)
        Me.soc_largeurTuileTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_largeurTuileTextEdit.Name = "soc_largeurTuileTextEdit"
        Me.soc_largeurTuileTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_largeurTuileTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_largeurTuileTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_largeurTuileTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_largeurTuileTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_largeurTuileTextEdit.Size = New System.Drawing.Size(199, 20)
        Me.soc_largeurTuileTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_largeurTuileTextEdit.TabIndex = 131
        '
        'soc_hauteurTuileTextEdit
        '
        Me.soc_hauteurTuileTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_hauteurTuile", True))
        Me.soc_hauteurTuileTextEdit.Location = New System.Drawing.Point(444, 491)
        Me.soc_hauteurTuileTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_hauteurTuileTextEdit.Name = "soc_hauteurTuileTextEdit"
        Me.soc_hauteurTuileTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_hauteurTuileTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_hauteurTuileTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_hauteurTuileTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_hauteurTuileTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_hauteurTuileTextEdit.Size = New System.Drawing.Size(199, 20)
        Me.soc_hauteurTuileTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_hauteurTuileTextEdit.TabIndex = 132
        '
        'soc_ForcerMajusculeClientCheckEdit
        '
        Me.soc_ForcerMajusculeClientCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_ForcerMajusculeClient", True))
        Me.soc_ForcerMajusculeClientCheckEdit.Location = New System.Drawing.Point(826, 185)
        Me.soc_ForcerMajusculeClientCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_ForcerMajusculeClientCheckEdit.Name = "soc_ForcerMajusculeClientCheckEdit"
        Me.soc_ForcerMajusculeClientCheckEdit.Properties.Caption = "soc_Forcer Majuscule Client"
        Me.soc_ForcerMajusculeClientCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_ForcerMajusculeClientCheckEdit.Size = New System.Drawing.Size(360, 18)
        Me.soc_ForcerMajusculeClientCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_ForcerMajusculeClientCheckEdit.TabIndex = 133
        '
        'soc_MasqueTelephoneTextEdit
        '
        Me.soc_MasqueTelephoneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_MasqueTelephone", True))
        Me.soc_MasqueTelephoneTextEdit.Location = New System.Drawing.Point(1075, 207)
        Me.soc_MasqueTelephoneTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_MasqueTelephoneTextEdit.Name = "soc_MasqueTelephoneTextEdit"
        Me.soc_MasqueTelephoneTextEdit.Size = New System.Drawing.Size(111, 20)
        Me.soc_MasqueTelephoneTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_MasqueTelephoneTextEdit.TabIndex = 134
        '
        'soc_MajCommInterneDetailLaboCheckEdit
        '
        Me.soc_MajCommInterneDetailLaboCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_MajCommInterneDetailLabo", True))
        Me.soc_MajCommInterneDetailLaboCheckEdit.Location = New System.Drawing.Point(1075, 328)
        Me.soc_MajCommInterneDetailLaboCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_MajCommInterneDetailLaboCheckEdit.Name = "soc_MajCommInterneDetailLaboCheckEdit"
        Me.soc_MajCommInterneDetailLaboCheckEdit.Properties.Caption = ""
        Me.soc_MajCommInterneDetailLaboCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_MajCommInterneDetailLaboCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_MajCommInterneDetailLaboCheckEdit.Size = New System.Drawing.Size(111, 22)
        Me.soc_MajCommInterneDetailLaboCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_MajCommInterneDetailLaboCheckEdit.TabIndex = 135
        '
        'soc_separeCommentaireWebTranspEtPayementCheckEdit
        '
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_separeCommentaireWebTranspEtPayement", True))
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.Location = New System.Drawing.Point(444, 476)
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.Name = "soc_separeCommentaireWebTranspEtPayementCheckEdit"
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.Properties.Caption = ""
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_separeCommentaireWebTranspEtPayementCheckEdit.TabIndex = 136
        '
        'soc_optMemoEmailMemoEdit
        '
        Me.soc_optMemoEmailMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optMemoEmail", True))
        Me.soc_optMemoEmailMemoEdit.Location = New System.Drawing.Point(195, 554)
        Me.soc_optMemoEmailMemoEdit.MenuManager = Me.RibbonControl1
        Me.soc_optMemoEmailMemoEdit.Name = "soc_optMemoEmailMemoEdit"
        Me.soc_optMemoEmailMemoEdit.Size = New System.Drawing.Size(723, 159)
        Me.soc_optMemoEmailMemoEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optMemoEmailMemoEdit.TabIndex = 137
        '
        'soc_modeCalculHtImgBox
        '
        Me.soc_modeCalculHtImgBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_modeCalculHt", True))
        Me.soc_modeCalculHtImgBox.Location = New System.Drawing.Point(432, 198)
        Me.soc_modeCalculHtImgBox.MenuManager = Me.RibbonControl1
        Me.soc_modeCalculHtImgBox.Name = "soc_modeCalculHtImgBox"
        Me.soc_modeCalculHtImgBox.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_modeCalculHtImgBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_modeCalculHtImgBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.soc_modeCalculHtImgBox.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("par le prix TTC", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("par le montant TTC de la ligne", 2, -1)})
        Me.soc_modeCalculHtImgBox.Properties.PopupSizeable = True
        Me.soc_modeCalculHtImgBox.Size = New System.Drawing.Size(256, 20)
        Me.soc_modeCalculHtImgBox.StyleController = Me.DataLayoutControl2
        Me.soc_modeCalculHtImgBox.TabIndex = 138
        '
        'soc_optionAlerteStockCheckEdit
        '
        Me.soc_optionAlerteStockCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optionAlerteStock", True))
        Me.soc_optionAlerteStockCheckEdit.Location = New System.Drawing.Point(444, 377)
        Me.soc_optionAlerteStockCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optionAlerteStockCheckEdit.Name = "soc_optionAlerteStockCheckEdit"
        Me.soc_optionAlerteStockCheckEdit.Properties.Caption = ""
        Me.soc_optionAlerteStockCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optionAlerteStockCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optionAlerteStockCheckEdit.Size = New System.Drawing.Size(390, 22)
        Me.soc_optionAlerteStockCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optionAlerteStockCheckEdit.TabIndex = 139
        '
        'soc_dateDebStockDateEdit
        '
        Me.soc_dateDebStockDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_dateDebStock", True))
        Me.soc_dateDebStockDateEdit.EditValue = Nothing
        Me.soc_dateDebStockDateEdit.Location = New System.Drawing.Point(444, 403)
        Me.soc_dateDebStockDateEdit.MenuManager = Me.RibbonControl1
        Me.soc_dateDebStockDateEdit.Name = "soc_dateDebStockDateEdit"
        Me.soc_dateDebStockDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.soc_dateDebStockDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.soc_dateDebStockDateEdit.Size = New System.Drawing.Size(390, 20)
        Me.soc_dateDebStockDateEdit.StyleController = Me.DataLayoutControl2
        Me.soc_dateDebStockDateEdit.TabIndex = 140
        '
        'soc_dateFinStockDateEdit
        '
        Me.soc_dateFinStockDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_dateFinStock", True))
        Me.soc_dateFinStockDateEdit.EditValue = Nothing
        Me.soc_dateFinStockDateEdit.Location = New System.Drawing.Point(444, 427)
        Me.soc_dateFinStockDateEdit.MenuManager = Me.RibbonControl1
        Me.soc_dateFinStockDateEdit.Name = "soc_dateFinStockDateEdit"
        Me.soc_dateFinStockDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.soc_dateFinStockDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.soc_dateFinStockDateEdit.Size = New System.Drawing.Size(390, 20)
        Me.soc_dateFinStockDateEdit.StyleController = Me.DataLayoutControl2
        Me.soc_dateFinStockDateEdit.TabIndex = 141
        '
        'soc_qteMiniStockTextEdit
        '
        Me.soc_qteMiniStockTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_qteMiniStock", True))
        Me.soc_qteMiniStockTextEdit.Location = New System.Drawing.Point(444, 451)
        Me.soc_qteMiniStockTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_qteMiniStockTextEdit.Name = "soc_qteMiniStockTextEdit"
        Me.soc_qteMiniStockTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_qteMiniStockTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_qteMiniStockTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_qteMiniStockTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_qteMiniStockTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_qteMiniStockTextEdit.Size = New System.Drawing.Size(390, 20)
        Me.soc_qteMiniStockTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_qteMiniStockTextEdit.TabIndex = 142
        '
        'soc_PrixRevientDecimaleTextEdit
        '
        Me.soc_PrixRevientDecimaleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_PrixRevientDecimale", True))
        Me.soc_PrixRevientDecimaleTextEdit.Location = New System.Drawing.Point(739, 564)
        Me.soc_PrixRevientDecimaleTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_PrixRevientDecimaleTextEdit.Name = "soc_PrixRevientDecimaleTextEdit"
        Me.soc_PrixRevientDecimaleTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_PrixRevientDecimaleTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_PrixRevientDecimaleTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_PrixRevientDecimaleTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_PrixRevientDecimaleTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_PrixRevientDecimaleTextEdit.Size = New System.Drawing.Size(58, 20)
        Me.soc_PrixRevientDecimaleTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_PrixRevientDecimaleTextEdit.TabIndex = 143
        '
        'soc_optArtFournisseurCheckEdit
        '
        Me.soc_optArtFournisseurCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optArtFournisseur", True))
        Me.soc_optArtFournisseurCheckEdit.Location = New System.Drawing.Point(444, 616)
        Me.soc_optArtFournisseurCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optArtFournisseurCheckEdit.Name = "soc_optArtFournisseurCheckEdit"
        Me.soc_optArtFournisseurCheckEdit.Properties.Caption = ""
        Me.soc_optArtFournisseurCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optArtFournisseurCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optArtFournisseurCheckEdit.Size = New System.Drawing.Size(44, 22)
        Me.soc_optArtFournisseurCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optArtFournisseurCheckEdit.TabIndex = 144
        '
        'soc_optArtSiteCheckEdit
        '
        Me.soc_optArtSiteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optArtSite", True))
        Me.soc_optArtSiteCheckEdit.Location = New System.Drawing.Point(741, 616)
        Me.soc_optArtSiteCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optArtSiteCheckEdit.Name = "soc_optArtSiteCheckEdit"
        Me.soc_optArtSiteCheckEdit.Properties.Caption = ""
        Me.soc_optArtSiteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optArtSiteCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optArtSiteCheckEdit.Size = New System.Drawing.Size(56, 22)
        Me.soc_optArtSiteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optArtSiteCheckEdit.TabIndex = 145
        '
        'soc_optArtCoeffPerteCheckEdit
        '
        Me.soc_optArtCoeffPerteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optArtCoeffPerte", True))
        Me.soc_optArtCoeffPerteCheckEdit.Location = New System.Drawing.Point(741, 642)
        Me.soc_optArtCoeffPerteCheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.soc_optArtCoeffPerteCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optArtCoeffPerteCheckEdit.Name = "soc_optArtCoeffPerteCheckEdit"
        Me.soc_optArtCoeffPerteCheckEdit.Properties.Caption = ""
        Me.soc_optArtCoeffPerteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optArtCoeffPerteCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optArtCoeffPerteCheckEdit.Size = New System.Drawing.Size(56, 22)
        Me.soc_optArtCoeffPerteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optArtCoeffPerteCheckEdit.TabIndex = 146
        '
        'soc_optArtActiveImprimeCheckEdit
        '
        Me.soc_optArtActiveImprimeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optArtActiveImprime", True))
        Me.soc_optArtActiveImprimeCheckEdit.Location = New System.Drawing.Point(741, 538)
        Me.soc_optArtActiveImprimeCheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.soc_optArtActiveImprimeCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optArtActiveImprimeCheckEdit.Name = "soc_optArtActiveImprimeCheckEdit"
        Me.soc_optArtActiveImprimeCheckEdit.Properties.Caption = ""
        Me.soc_optArtActiveImprimeCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optArtActiveImprimeCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optArtActiveImprimeCheckEdit.Size = New System.Drawing.Size(56, 22)
        Me.soc_optArtActiveImprimeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optArtActiveImprimeCheckEdit.TabIndex = 147
        '
        'soc_optExportCdeFournCheckEdit
        '
        Me.soc_optExportCdeFournCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optExportCdeFourn", True))
        Me.soc_optExportCdeFournCheckEdit.Location = New System.Drawing.Point(741, 590)
        Me.soc_optExportCdeFournCheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.soc_optExportCdeFournCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optExportCdeFournCheckEdit.Name = "soc_optExportCdeFournCheckEdit"
        Me.soc_optExportCdeFournCheckEdit.Properties.Caption = ""
        Me.soc_optExportCdeFournCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optExportCdeFournCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_optExportCdeFournCheckEdit.Size = New System.Drawing.Size(56, 22)
        Me.soc_optExportCdeFournCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optExportCdeFournCheckEdit.TabIndex = 148
        '
        'soc_clientIdTextEdit
        '
        Me.soc_clientIdTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_clientId", True))
        Me.soc_clientIdTextEdit.Location = New System.Drawing.Point(444, 383)
        Me.soc_clientIdTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.soc_clientIdTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_clientIdTextEdit.Name = "soc_clientIdTextEdit"
        Me.soc_clientIdTextEdit.Size = New System.Drawing.Size(474, 20)
        Me.soc_clientIdTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_clientIdTextEdit.TabIndex = 149
        '
        'soc_cleSecretTextEdit
        '
        Me.soc_cleSecretTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_cleSecret", True))
        Me.soc_cleSecretTextEdit.Location = New System.Drawing.Point(444, 407)
        Me.soc_cleSecretTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.soc_cleSecretTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_cleSecretTextEdit.Name = "soc_cleSecretTextEdit"
        Me.soc_cleSecretTextEdit.Size = New System.Drawing.Size(474, 20)
        Me.soc_cleSecretTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_cleSecretTextEdit.TabIndex = 150
        '
        'soc_optOauth2CheckEdit
        '
        Me.soc_optOauth2CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optOauth2", True))
        Me.soc_optOauth2CheckEdit.Location = New System.Drawing.Point(444, 357)
        Me.soc_optOauth2CheckEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.soc_optOauth2CheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optOauth2CheckEdit.Name = "soc_optOauth2CheckEdit"
        Me.soc_optOauth2CheckEdit.Properties.Caption = ""
        Me.soc_optOauth2CheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_optOauth2CheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.soc_optOauth2CheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_optOauth2CheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optOauth2CheckEdit.TabIndex = 151
        '
        'soc_imgSignatureTextEdit
        '
        Me.soc_imgSignatureTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_imgSignature", True))
        Me.soc_imgSignatureTextEdit.Location = New System.Drawing.Point(444, 483)
        Me.soc_imgSignatureTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.soc_imgSignatureTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_imgSignatureTextEdit.Name = "soc_imgSignatureTextEdit"
        Me.soc_imgSignatureTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.soc_imgSignatureTextEdit.Size = New System.Drawing.Size(325, 20)
        Me.soc_imgSignatureTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_imgSignatureTextEdit.TabIndex = 152
        '
        'soc_activeTypeNomenclatureCheckEdit
        '
        Me.soc_activeTypeNomenclatureCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_activeTypeNomenclature", True))
        Me.soc_activeTypeNomenclatureCheckEdit.Location = New System.Drawing.Point(444, 692)
        Me.soc_activeTypeNomenclatureCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_activeTypeNomenclatureCheckEdit.Name = "soc_activeTypeNomenclatureCheckEdit"
        Me.soc_activeTypeNomenclatureCheckEdit.Properties.Caption = ""
        Me.soc_activeTypeNomenclatureCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_activeTypeNomenclatureCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_activeTypeNomenclatureCheckEdit.Size = New System.Drawing.Size(44, 22)
        Me.soc_activeTypeNomenclatureCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_activeTypeNomenclatureCheckEdit.TabIndex = 154
        '
        'soc_tailleImageMaxiOctetTextEdit
        '
        Me.soc_tailleImageMaxiOctetTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tailleImageMaxiOctet", True))
        Me.soc_tailleImageMaxiOctetTextEdit.Location = New System.Drawing.Point(943, 619)
        Me.soc_tailleImageMaxiOctetTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_tailleImageMaxiOctetTextEdit.Name = "soc_tailleImageMaxiOctetTextEdit"
        Me.soc_tailleImageMaxiOctetTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_tailleImageMaxiOctetTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_tailleImageMaxiOctetTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_tailleImageMaxiOctetTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_tailleImageMaxiOctetTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_tailleImageMaxiOctetTextEdit.Size = New System.Drawing.Size(87, 20)
        Me.soc_tailleImageMaxiOctetTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_tailleImageMaxiOctetTextEdit.TabIndex = 157
        '
        'soc_facturationUnSiteUneSoucheCheckEdit
        '
        Me.soc_facturationUnSiteUneSoucheCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_facturationUnSiteUneSouche", True))
        Me.soc_facturationUnSiteUneSoucheCheckEdit.Location = New System.Drawing.Point(432, 544)
        Me.soc_facturationUnSiteUneSoucheCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_facturationUnSiteUneSoucheCheckEdit.Name = "soc_facturationUnSiteUneSoucheCheckEdit"
        Me.soc_facturationUnSiteUneSoucheCheckEdit.Properties.Caption = ""
        Me.soc_facturationUnSiteUneSoucheCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_facturationUnSiteUneSoucheCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_facturationUnSiteUneSoucheCheckEdit.Size = New System.Drawing.Size(37, 22)
        Me.soc_facturationUnSiteUneSoucheCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_facturationUnSiteUneSoucheCheckEdit.TabIndex = 158
        '
        'soc_MotCleWebMessagePaiementTextEdit
        '
        Me.soc_MotCleWebMessagePaiementTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_MotCleWebMessagePaiement", True))
        Me.soc_MotCleWebMessagePaiementTextEdit.Location = New System.Drawing.Point(444, 502)
        Me.soc_MotCleWebMessagePaiementTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_MotCleWebMessagePaiementTextEdit.Name = "soc_MotCleWebMessagePaiementTextEdit"
        Me.soc_MotCleWebMessagePaiementTextEdit.Size = New System.Drawing.Size(586, 20)
        Me.soc_MotCleWebMessagePaiementTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_MotCleWebMessagePaiementTextEdit.TabIndex = 159
        '
        'soc_editionPrepaRecetteCheckEdit
        '
        Me.soc_editionPrepaRecetteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_editionPrepaRecette", True))
        Me.soc_editionPrepaRecetteCheckEdit.Location = New System.Drawing.Point(444, 289)
        Me.soc_editionPrepaRecetteCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_editionPrepaRecetteCheckEdit.Name = "soc_editionPrepaRecetteCheckEdit"
        Me.soc_editionPrepaRecetteCheckEdit.Properties.Caption = ""
        Me.soc_editionPrepaRecetteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_editionPrepaRecetteCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.soc_editionPrepaRecetteCheckEdit.Size = New System.Drawing.Size(742, 22)
        Me.soc_editionPrepaRecetteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_editionPrepaRecetteCheckEdit.TabIndex = 160
        '
        'soc_sansOptSecuriteCheckEdit
        '
        Me.soc_sansOptSecuriteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_sansOptSecurite", True))
        Me.soc_sansOptSecuriteCheckEdit.Location = New System.Drawing.Point(444, 331)
        Me.soc_sansOptSecuriteCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_sansOptSecuriteCheckEdit.Name = "soc_sansOptSecuriteCheckEdit"
        Me.soc_sansOptSecuriteCheckEdit.Properties.Caption = ""
        Me.soc_sansOptSecuriteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.soc_sansOptSecuriteCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.soc_sansOptSecuriteCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_sansOptSecuriteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_sansOptSecuriteCheckEdit.TabIndex = 161
        '
        'soc_methodeCalculMargeTextEdit
        '
        Me.soc_methodeCalculMargeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_methodeCalculMarge", True))
        Me.soc_methodeCalculMargeTextEdit.Location = New System.Drawing.Point(444, 514)
        Me.soc_methodeCalculMargeTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_methodeCalculMargeTextEdit.Name = "soc_methodeCalculMargeTextEdit"
        Me.soc_methodeCalculMargeTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_methodeCalculMargeTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.soc_methodeCalculMargeTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.soc_methodeCalculMargeTextEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Taux de marque", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Taux de marge", 2, -1)})
        Me.soc_methodeCalculMargeTextEdit.Size = New System.Drawing.Size(353, 20)
        Me.soc_methodeCalculMargeTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_methodeCalculMargeTextEdit.TabIndex = 162
        '
        'soc_MotCleWebErreurPaiementTextEdit
        '
        Me.soc_MotCleWebErreurPaiementTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_MotCleWebErreurPaiement", True))
        Me.soc_MotCleWebErreurPaiementTextEdit.Location = New System.Drawing.Point(444, 526)
        Me.soc_MotCleWebErreurPaiementTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_MotCleWebErreurPaiementTextEdit.Name = "soc_MotCleWebErreurPaiementTextEdit"
        Me.soc_MotCleWebErreurPaiementTextEdit.Size = New System.Drawing.Size(586, 20)
        Me.soc_MotCleWebErreurPaiementTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_MotCleWebErreurPaiementTextEdit.TabIndex = 163
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup9})
        Me.LayoutControlGroup2.Name = "Root"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1244, 773)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AllowDrawBackground = False
        Me.LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup18, Me.EmptySpaceItem27})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1224, 752)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImageOptions.SvgImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LayoutControlGroup4.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabAnalyse})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1214, 683)
        Me.LayoutControlGroup4.Text = "Paramètres logiciel"
        '
        'TabAnalyse
        '
        Me.TabAnalyse.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabAnalyse.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.TabAnalyse.Location = New System.Drawing.Point(0, 0)
        Me.TabAnalyse.Name = "TabAnalyse"
        Me.TabAnalyse.SelectedTabPage = Me.TabPrestashop
        Me.TabAnalyse.Size = New System.Drawing.Size(1190, 638)
        Me.TabAnalyse.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupAdresse, Me.TabOption, Me.TabEcran, Me.TabEditions, Me.LayoutControlGroup1, Me.TabMail, Me.TabSMS, Me.tabPrefixe, Me.tabFacture, Me.TabPrestashop})
        Me.TabAnalyse.Text = "Paramètres d'analyse"
        Me.TabAnalyse.TextLocation = DevExpress.Utils.Locations.Top
        '
        'TabPrestashop
        '
        Me.TabPrestashop.CaptionImageOptions.SvgImage = CType(resources.GetObject("TabPrestashop.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPrestashop.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPrestashop.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlGroup10, Me.LayoutControlGroup11, Me.EmptySpaceItem32, Me.EmptySpaceItem33, Me.LayoutControlGroup12})
        Me.TabPrestashop.Location = New System.Drawing.Point(0, 0)
        Me.TabPrestashop.Name = "TabPrestashop"
        Me.TabPrestashop.Size = New System.Drawing.Size(1019, 614)
        Me.TabPrestashop.Text = "PrestaShop"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(863, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(156, 341)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_URLPrestashop, Me.ItemForsoc_motDePassePrestashop, Me.ItemForsoc_comptePrestashop})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(863, 117)
        Me.LayoutControlGroup10.Text = "Informations Boutique"
        '
        'ItemForsoc_URLPrestashop
        '
        Me.ItemForsoc_URLPrestashop.Control = Me.soc_URLPrestashopTextEdit
        '
    End Sub

End Class
