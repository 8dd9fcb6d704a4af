Partial Class XRUdossier
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.soc_dombancaireTextEdit.Location = New System.Drawing.Point(444, 396)
        Me.soc_dombancaireTextEdit.Name = "soc_dombancaireTextEdit"
        Me.soc_dombancaireTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_dombancaireTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_dombancaireTextEdit.TabIndex = 11
        Me.soc_rcsTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_rcs", True))
        Me.soc_rcsTextEdit.Location = New System.Drawing.Point(444, 444)
        Me.soc_rcsTextEdit.Name = "soc_rcsTextEdit"
        Me.soc_rcsTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_rcsTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_rcsTextEdit.TabIndex = 12
        Me.soc_siretTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_siret", True))
        Me.soc_siretTextEdit.Location = New System.Drawing.Point(444, 420)
        Me.soc_siretTextEdit.Name = "soc_siretTextEdit"
        Me.soc_siretTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_siretTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_siretTextEdit.TabIndex = 13
        Me.soc_identTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_ident", True))
        Me.soc_identTextEdit.Location = New System.Drawing.Point(444, 348)
        Me.soc_identTextEdit.Name = "soc_identTextEdit"
        Me.soc_identTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_identTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_identTextEdit.TabIndex = 14
        Me.soc_siteinternetTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_siteinternet", True))
        Me.soc_siteinternetTextEdit.Location = New System.Drawing.Point(444, 231)
        Me.soc_siteinternetTextEdit.Name = "soc_siteinternetTextEdit"
        Me.soc_siteinternetTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_siteinternetTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_siteinternetTextEdit.TabIndex = 15
        Me.soc_mailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_mail", True))
        Me.soc_mailTextEdit.Location = New System.Drawing.Point(444, 159)
        Me.soc_mailTextEdit.Name = "soc_mailTextEdit"
        Me.soc_mailTextEdit.Size = New System.Drawing.Size(327, 20)
        Me.soc_mailTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_mailTextEdit.TabIndex = 16
        Me.TxtCheminImage.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_CheminImage", True))
        Me.TxtCheminImage.Location = New System.Drawing.Point(444, 255)
        Me.TxtCheminImage.Name = "TxtCheminImage"
        Me.TxtCheminImage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TxtCheminImage.Size = New System.Drawing.Size(562, 20)
        Me.TxtCheminImage.StyleController = Me.DataLayoutControl2
        Me.TxtCheminImage.TabIndex = 17
        Me.soc_stockContinueCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_stockContinue", True))
        Me.soc_stockContinueCheckEdit.Location = New System.Drawing.Point(444, 280)
        Me.soc_stockContinueCheckEdit.Name = "soc_stockContinueCheckEdit"
        Me.soc_stockContinueCheckEdit.Properties.Caption = ""
        Me.soc_stockContinueCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_stockContinueCheckEdit.Size = New System.Drawing.Size(390, 22)
        Me.soc_stockContinueCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_stockContinueCheckEdit.TabIndex = 19
        Me.soc_typeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_type", True))
        Me.soc_typeTextEdit.Location = New System.Drawing.Point(444, 279)
        Me.soc_typeTextEdit.Name = "soc_typeTextEdit"
        Me.soc_typeTextEdit.Size = New System.Drawing.Size(562, 20)
        Me.soc_typeTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_typeTextEdit.TabIndex = 20
        Me.soc_tactilVenteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tactilVente", True))
        Me.soc_tactilVenteCheckEdit.Location = New System.Drawing.Point(444, 185)
        Me.soc_tactilVenteCheckEdit.Name = "soc_tactilVenteCheckEdit"
        Me.soc_tactilVenteCheckEdit.Properties.Caption = ""
        Me.soc_tactilVenteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_tactilVenteCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_tactilVenteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_tactilVenteCheckEdit.TabIndex = 21
        Me.soc_tactilAchatCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_tactilAchat", True))
        Me.soc_tactilAchatCheckEdit.Location = New System.Drawing.Point(444, 211)
        Me.soc_tactilAchatCheckEdit.Name = "soc_tactilAchatCheckEdit"
        Me.soc_tactilAchatCheckEdit.Properties.Caption = ""
        Me.soc_tactilAchatCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_tactilAchatCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_tactilAchatCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_tactilAchatCheckEdit.TabIndex = 22
        Me.soc_imprCodeBarreCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_imprCodeBarre", True))
        Me.soc_imprCodeBarreCheckEdit.Location = New System.Drawing.Point(444, 185)
        Me.soc_imprCodeBarreCheckEdit.Name = "soc_imprCodeBarreCheckEdit"
        Me.soc_imprCodeBarreCheckEdit.Properties.Caption = ""
        Me.soc_imprCodeBarreCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_imprCodeBarreCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_imprCodeBarreCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_imprCodeBarreCheckEdit.TabIndex = 23
        Me.soc_nomSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_nomSMS", True))
        Me.soc_nomSMSTextEdit.Location = New System.Drawing.Point(444, 159)
        Me.soc_nomSMSTextEdit.Name = "soc_nomSMSTextEdit"
        Me.soc_nomSMSTextEdit.Properties.MaxLength = 10
        Me.soc_nomSMSTextEdit.Size = New System.Drawing.Size(317, 20)
        Me.soc_nomSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_nomSMSTextEdit.TabIndex = 24
        Me.soc_identifiantSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_identifiantSMS", True))
        Me.soc_identifiantSMSTextEdit.Location = New System.Drawing.Point(444, 183)
        Me.soc_identifiantSMSTextEdit.Name = "soc_identifiantSMSTextEdit"
        Me.soc_identifiantSMSTextEdit.Size = New System.Drawing.Size(317, 20)
        Me.soc_identifiantSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_identifiantSMSTextEdit.TabIndex = 25
        Me.soc_loginSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_loginSMS", True))
        Me.soc_loginSMSTextEdit.Location = New System.Drawing.Point(444, 207)
        Me.soc_loginSMSTextEdit.Name = "soc_loginSMSTextEdit"
        Me.soc_loginSMSTextEdit.Size = New System.Drawing.Size(317, 20)
        Me.soc_loginSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_loginSMSTextEdit.TabIndex = 26
        Me.soc_mdpSMSTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_mdpSMS", True))
        Me.soc_mdpSMSTextEdit.Location = New System.Drawing.Point(444, 231)
        Me.soc_mdpSMSTextEdit.Name = "soc_mdpSMSTextEdit"
        Me.soc_mdpSMSTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.soc_mdpSMSTextEdit.Size = New System.Drawing.Size(317, 20)
        Me.soc_mdpSMSTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_mdpSMSTextEdit.TabIndex = 27
        Me.dos_ActiviteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_Activite", True))
        Me.dos_ActiviteTextEdit.Location = New System.Drawing.Point(891, 45)
        Me.dos_ActiviteTextEdit.Name = "dos_ActiviteTextEdit"
        Me.dos_ActiviteTextEdit.Size = New System.Drawing.Size(329, 20)
        Me.dos_ActiviteTextEdit.StyleController = Me.DataLayoutControl2
        Me.dos_ActiviteTextEdit.TabIndex = 29
        Me.dos_gestionPoidsCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_gestionPoids", True))
        Me.dos_gestionPoidsCheckEdit.Location = New System.Drawing.Point(726, 185)
        Me.dos_gestionPoidsCheckEdit.Name = "dos_gestionPoidsCheckEdit"
        Me.dos_gestionPoidsCheckEdit.Properties.Caption = ""
        Me.dos_gestionPoidsCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_gestionPoidsCheckEdit.Size = New System.Drawing.Size(59, 22)
        Me.dos_gestionPoidsCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_gestionPoidsCheckEdit.TabIndex = 30
        Me.dos_gestionCartouchePiedCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_gestionCartouchePied", True))
        Me.dos_gestionCartouchePiedCheckEdit.Location = New System.Drawing.Point(444, 263)
        Me.dos_gestionCartouchePiedCheckEdit.Name = "dos_gestionCartouchePiedCheckEdit"
        Me.dos_gestionCartouchePiedCheckEdit.Properties.Caption = ""
        Me.dos_gestionCartouchePiedCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_gestionCartouchePiedCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.dos_gestionCartouchePiedCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_gestionCartouchePiedCheckEdit.TabIndex = 31
        Me.dos_editionRepxCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_editionRepx", True))
        Me.dos_editionRepxCheckEdit.Location = New System.Drawing.Point(444, 159)
        Me.dos_editionRepxCheckEdit.Name = "dos_editionRepxCheckEdit"
        Me.dos_editionRepxCheckEdit.Properties.Caption = ""
        Me.dos_editionRepxCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_editionRepxCheckEdit.Size = New System.Drawing.Size(341, 22)
        Me.dos_editionRepxCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_editionRepxCheckEdit.TabIndex = 33
        Me.dos_logoRepxCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_logoRepx", True))
        Me.dos_logoRepxCheckEdit.Location = New System.Drawing.Point(1039, 159)
        Me.dos_logoRepxCheckEdit.Name = "dos_logoRepxCheckEdit"
        Me.dos_logoRepxCheckEdit.Properties.Caption = ""
        Me.dos_logoRepxCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_logoRepxCheckEdit.Size = New System.Drawing.Size(147, 22)
        Me.dos_logoRepxCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_logoRepxCheckEdit.TabIndex = 34
        Me.soc_hoteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_hote", True))
        Me.soc_hoteTextEdit.Location = New System.Drawing.Point(444, 183)
        Me.soc_hoteTextEdit.Name = "soc_hoteTextEdit"
        Me.soc_hoteTextEdit.Size = New System.Drawing.Size(327, 20)
        Me.soc_hoteTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_hoteTextEdit.TabIndex = 35
        Me.soc_portTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_port", True))
        Me.soc_portTextEdit.Location = New System.Drawing.Point(444, 207)
        Me.soc_portTextEdit.Name = "soc_portTextEdit"
        Me.soc_portTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_portTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Far
        Me.soc_portTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_portTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_portTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_portTextEdit.Size = New System.Drawing.Size(59, 20)
        Me.soc_portTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_portTextEdit.TabIndex = 36
        Me.soc_affichageMttCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_affichageMtt", True))
        Me.soc_affichageMttCheckEdit.Location = New System.Drawing.Point(444, 159)
        Me.soc_affichageMttCheckEdit.Name = "soc_affichageMttCheckEdit"
        Me.soc_affichageMttCheckEdit.Properties.Caption = ""
        Me.soc_affichageMttCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_affichageMttCheckEdit.Size = New System.Drawing.Size(390, 22)
        Me.soc_affichageMttCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_affichageMttCheckEdit.TabIndex = 37
        Me.soc_affichageQteComposantDispoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_affichageQteComposantDispo", True))
        Me.soc_affichageQteComposantDispoCheckEdit.Location = New System.Drawing.Point(444, 306)
        Me.soc_affichageQteComposantDispoCheckEdit.Name = "soc_affichageQteComposantDispoCheckEdit"
        Me.soc_affichageQteComposantDispoCheckEdit.Properties.Caption = ""
        Me.soc_affichageQteComposantDispoCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_affichageQteComposantDispoCheckEdit.Size = New System.Drawing.Size(390, 22)
        Me.soc_affichageQteComposantDispoCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_affichageQteComposantDispoCheckEdit.TabIndex = 38
        Me.soc_numerotationAutoPersoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_numerotationAutoPerso", True))
        Me.soc_numerotationAutoPersoCheckEdit.Location = New System.Drawing.Point(444, 159)
        Me.soc_numerotationAutoPersoCheckEdit.Name = "soc_numerotationAutoPersoCheckEdit"
        Me.soc_numerotationAutoPersoCheckEdit.Properties.Caption = ""
        Me.soc_numerotationAutoPersoCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_numerotationAutoPersoCheckEdit.Size = New System.Drawing.Size(353, 22)
        Me.soc_numerotationAutoPersoCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_numerotationAutoPersoCheckEdit.TabIndex = 39
        Me.soc_smptUserTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_smptUser", True))
        Me.soc_smptUserTextEdit.Location = New System.Drawing.Point(444, 231)
        Me.soc_smptUserTextEdit.Name = "soc_smptUserTextEdit"
        Me.soc_smptUserTextEdit.Size = New System.Drawing.Size(327, 20)
        Me.soc_smptUserTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_smptUserTextEdit.TabIndex = 40
        Me.soc_smptMdpTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_smptMdp", True))
        Me.soc_smptMdpTextEdit.Location = New System.Drawing.Point(444, 255)
        Me.soc_smptMdpTextEdit.Name = "soc_smptMdpTextEdit"
        Me.soc_smptMdpTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.soc_smptMdpTextEdit.Size = New System.Drawing.Size(327, 20)
        Me.soc_smptMdpTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_smptMdpTextEdit.TabIndex = 41
        Me.soc_authentificationCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_authentification", True))
        Me.soc_authentificationCheckEdit.Location = New System.Drawing.Point(444, 279)
        Me.soc_authentificationCheckEdit.Name = "soc_authentificationCheckEdit"
        Me.soc_authentificationCheckEdit.Properties.Caption = "soc_authentification"
        Me.soc_authentificationCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_authentificationCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.soc_authentificationCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_authentificationCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_authentificationCheckEdit.TabIndex = 42
        Me.soc_envoiSecuriseCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_envoiSecurise", True))
        Me.soc_envoiSecuriseCheckEdit.Location = New System.Drawing.Point(444, 305)
        Me.soc_envoiSecuriseCheckEdit.Name = "soc_envoiSecuriseCheckEdit"
        Me.soc_envoiSecuriseCheckEdit.Properties.Caption = "soc_envoi Securise"
        Me.soc_envoiSecuriseCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_envoiSecuriseCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.Center
        Me.soc_envoiSecuriseCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_envoiSecuriseCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_envoiSecuriseCheckEdit.TabIndex = 43
        Me.soc_afficheSiteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_afficheSite", True))
        Me.soc_afficheSiteCheckEdit.Location = New System.Drawing.Point(444, 289)
        Me.soc_afficheSiteCheckEdit.Name = "soc_afficheSiteCheckEdit"
        Me.soc_afficheSiteCheckEdit.Properties.Caption = ""
        Me.soc_afficheSiteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_afficheSiteCheckEdit.Size = New System.Drawing.Size(353, 22)
        Me.soc_afficheSiteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_afficheSiteCheckEdit.TabIndex = 44
        Me.dos_afficheAccessoireCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_afficheAccessoire", True))
        Me.dos_afficheAccessoireCheckEdit.Location = New System.Drawing.Point(444, 211)
        Me.dos_afficheAccessoireCheckEdit.Name = "dos_afficheAccessoireCheckEdit"
        Me.dos_afficheAccessoireCheckEdit.Properties.Caption = ""
        Me.dos_afficheAccessoireCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_afficheAccessoireCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.dos_afficheAccessoireCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_afficheAccessoireCheckEdit.TabIndex = 45
        Me.soc_affichePageInfoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_affichePageInfo", True))
        Me.soc_affichePageInfoCheckEdit.Location = New System.Drawing.Point(444, 237)
        Me.soc_affichePageInfoCheckEdit.Name = "soc_affichePageInfoCheckEdit"
        Me.soc_affichePageInfoCheckEdit.Properties.Caption = ""
        Me.soc_affichePageInfoCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_affichePageInfoCheckEdit.Size = New System.Drawing.Size(28, 22)
        Me.soc_affichePageInfoCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_affichePageInfoCheckEdit.TabIndex = 46
        Me.dos_afficheAllergeneCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_afficheAllergene", True))
        Me.dos_afficheAllergeneCheckEdit.Location = New System.Drawing.Point(726, 211)
        Me.dos_afficheAllergeneCheckEdit.Name = "dos_afficheAllergeneCheckEdit"
        Me.dos_afficheAllergeneCheckEdit.Properties.Caption = ""
        Me.dos_afficheAllergeneCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_afficheAllergeneCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.dos_afficheAllergeneCheckEdit.Size = New System.Drawing.Size(59, 22)
        Me.dos_afficheAllergeneCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_afficheAllergeneCheckEdit.TabIndex = 47
        Me.dos_afficheParTypeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_afficheParType", True))
        Me.dos_afficheParTypeCheckEdit.Location = New System.Drawing.Point(726, 237)
        Me.dos_afficheParTypeCheckEdit.Name = "dos_afficheParTypeCheckEdit"
        Me.dos_afficheParTypeCheckEdit.Properties.Caption = ""
        Me.dos_afficheParTypeCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_afficheParTypeCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.dos_afficheParTypeCheckEdit.Size = New System.Drawing.Size(59, 22)
        Me.dos_afficheParTypeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_afficheParTypeCheckEdit.TabIndex = 48
        Me.soc_nbreDecimalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_nbreDecimal", True))
        Me.soc_nbreDecimalTextEdit.Location = New System.Drawing.Point(726, 263)
        Me.soc_nbreDecimalTextEdit.Name = "soc_nbreDecimalTextEdit"
        Me.soc_nbreDecimalTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_nbreDecimalTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Far
        Me.soc_nbreDecimalTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_nbreDecimalTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_nbreDecimalTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_nbreDecimalTextEdit.Size = New System.Drawing.Size(59, 20)
        Me.soc_nbreDecimalTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_nbreDecimalTextEdit.TabIndex = 49
        Me.dos_poidsCalculeMontantCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "dos_poidsCalculeMontant", True))
        Me.dos_poidsCalculeMontantCheckEdit.Location = New System.Drawing.Point(1075, 276)
        Me.dos_poidsCalculeMontantCheckEdit.Name = "dos_poidsCalculeMontantCheckEdit"
        Me.dos_poidsCalculeMontantCheckEdit.Properties.Caption = ""
        Me.dos_poidsCalculeMontantCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.dos_poidsCalculeMontantCheckEdit.Size = New System.Drawing.Size(111, 22)
        Me.dos_poidsCalculeMontantCheckEdit.StyleController = Me.DataLayoutControl2
        Me.dos_poidsCalculeMontantCheckEdit.TabIndex = 50
        Me.soc_optBarquettageCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optBarquettage", True))
        Me.soc_optBarquettageCheckEdit.Location = New System.Drawing.Point(444, 642)
        Me.soc_optBarquettageCheckEdit.Name = "soc_optBarquettageCheckEdit"
        Me.soc_optBarquettageCheckEdit.Properties.Caption = ""
        Me.soc_optBarquettageCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_optBarquettageCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_optBarquettageCheckEdit.Size = New System.Drawing.Size(44, 22)
        Me.soc_optBarquettageCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optBarquettageCheckEdit.TabIndex = 51
        Me.soc_masquerComposeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_masquerCompose", True))
        Me.soc_masquerComposeCheckEdit.Location = New System.Drawing.Point(444, 185)
        Me.soc_masquerComposeCheckEdit.Name = "soc_masquerComposeCheckEdit"
        Me.soc_masquerComposeCheckEdit.Properties.Caption = ""
        Me.soc_masquerComposeCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_masquerComposeCheckEdit.Size = New System.Drawing.Size(390, 22)
        Me.soc_masquerComposeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_masquerComposeCheckEdit.TabIndex = 52
        Me.soc_afficheStatutCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_afficheStatut", True))
        Me.soc_afficheStatutCheckEdit.Location = New System.Drawing.Point(1075, 302)
        Me.soc_afficheStatutCheckEdit.Name = "soc_afficheStatutCheckEdit"
        Me.soc_afficheStatutCheckEdit.Properties.Caption = ""
        Me.soc_afficheStatutCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_afficheStatutCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_afficheStatutCheckEdit.Size = New System.Drawing.Size(111, 22)
        Me.soc_afficheStatutCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_afficheStatutCheckEdit.TabIndex = 53
        Me.soc_repertoireGrilleButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_repertoireGrille", True))
        Me.soc_repertoireGrilleButtonEdit.Location = New System.Drawing.Point(444, 341)
        Me.soc_repertoireGrilleButtonEdit.MenuManager = Me.RibbonControl1
        Me.soc_repertoireGrilleButtonEdit.Name = "soc_repertoireGrilleButtonEdit"
        Me.soc_repertoireGrilleButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.soc_repertoireGrilleButtonEdit.Size = New System.Drawing.Size(353, 20)
        Me.soc_repertoireGrilleButtonEdit.StyleController = Me.DataLayoutControl2
        Me.soc_repertoireGrilleButtonEdit.TabIndex = 54
        Me.soc_repertoirePhotoButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_repertoirePhoto", True))
        Me.soc_repertoirePhotoButtonEdit.Location = New System.Drawing.Point(444, 668)
        Me.soc_repertoirePhotoButtonEdit.MenuManager = Me.RibbonControl1
        Me.soc_repertoirePhotoButtonEdit.Name = "soc_repertoirePhotoButtonEdit"
        Me.soc_repertoirePhotoButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.soc_repertoirePhotoButtonEdit.Size = New System.Drawing.Size(353, 20)
        Me.soc_repertoirePhotoButtonEdit.StyleController = Me.DataLayoutControl2
        Me.soc_repertoirePhotoButtonEdit.TabIndex = 55
        Me.soc_afficheApproParSiteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_afficheApproParSite", True))
        Me.soc_afficheApproParSiteCheckEdit.Location = New System.Drawing.Point(444, 211)
        Me.soc_afficheApproParSiteCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_afficheApproParSiteCheckEdit.Name = "soc_afficheApproParSiteCheckEdit"
        Me.soc_afficheApproParSiteCheckEdit.Properties.Caption = ""
        Me.soc_afficheApproParSiteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_afficheApproParSiteCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_afficheApproParSiteCheckEdit.Size = New System.Drawing.Size(353, 22)
        Me.soc_afficheApproParSiteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_afficheApproParSiteCheckEdit.TabIndex = 59
        Me.soc_prefixeArticleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_prefixeArticle", True))
        Me.soc_prefixeArticleTextEdit.Location = New System.Drawing.Point(432, 126)
        Me.soc_prefixeArticleTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_prefixeArticleTextEdit.Name = "soc_prefixeArticleTextEdit"
        Me.soc_prefixeArticleTextEdit.Size = New System.Drawing.Size(226, 20)
        Me.soc_prefixeArticleTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_prefixeArticleTextEdit.TabIndex = 60
        Me.soc_prefixeClientTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_prefixeClient", True))
        Me.soc_prefixeClientTextEdit.Location = New System.Drawing.Point(432, 150)
        Me.soc_prefixeClientTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_prefixeClientTextEdit.Name = "soc_prefixeClientTextEdit"
        Me.soc_prefixeClientTextEdit.Size = New System.Drawing.Size(68, 20)
        Me.soc_prefixeClientTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_prefixeClientTextEdit.TabIndex = 61
        Me.soc_prefixeFournisseurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_prefixeFournisseur", True))
        Me.soc_prefixeFournisseurTextEdit.Location = New System.Drawing.Point(432, 176)
        Me.soc_prefixeFournisseurTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_prefixeFournisseurTextEdit.Name = "soc_prefixeFournisseurTextEdit"
        Me.soc_prefixeFournisseurTextEdit.Size = New System.Drawing.Size(226, 20)
        Me.soc_prefixeFournisseurTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_prefixeFournisseurTextEdit.TabIndex = 62
        Me.soc_sauvegarderPrepaCdeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_sauvegarderPrepaCde", True))
        Me.soc_sauvegarderPrepaCdeCheckEdit.Location = New System.Drawing.Point(444, 386)
        Me.soc_sauvegarderPrepaCdeCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_sauvegarderPrepaCdeCheckEdit.Name = "soc_sauvegarderPrepaCdeCheckEdit"
        Me.soc_sauvegarderPrepaCdeCheckEdit.Properties.Caption = ""
        Me.soc_sauvegarderPrepaCdeCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_sauvegarderPrepaCdeCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_sauvegarderPrepaCdeCheckEdit.Size = New System.Drawing.Size(155, 22)
        Me.soc_sauvegarderPrepaCdeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_sauvegarderPrepaCdeCheckEdit.TabIndex = 63
        Me.soc_repertoirePrepaCdeButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_repertoirePrepaCde", True))
        Me.soc_repertoirePrepaCdeButtonEdit.Location = New System.Drawing.Point(444, 460)
        Me.soc_repertoirePrepaCdeButtonEdit.MenuManager = Me.RibbonControl1
        Me.soc_repertoirePrepaCdeButtonEdit.Name = "soc_repertoirePrepaCdeButtonEdit"
        Me.soc_repertoirePrepaCdeButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.soc_repertoirePrepaCdeButtonEdit.Size = New System.Drawing.Size(742, 20)
        Me.soc_repertoirePrepaCdeButtonEdit.StyleController = Me.DataLayoutControl2
        Me.soc_repertoirePrepaCdeButtonEdit.TabIndex = 64
        Me.soc_delestageRepertoirePrepaCdeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_delestageRepertoirePrepaCde", True))
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Location = New System.Drawing.Point(444, 412)
        Me.soc_delestageRepertoirePrepaCdeTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Name = "soc_delestageRepertoirePrepaCdeTextEdit"
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Far
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_delestageRepertoirePrepaCdeTextEdit.Size = New System.Drawing.Size(155, 20)
        Me.soc_delestageRepertoirePrepaCdeTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_delestageRepertoirePrepaCdeTextEdit.TabIndex = 65
        Me.soc_sauvegarderCdeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_sauvegarderCde", True))
        Me.soc_sauvegarderCdeCheckEdit.Location = New System.Drawing.Point(444, 360)
        Me.soc_sauvegarderCdeCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_sauvegarderCdeCheckEdit.Name = "soc_sauvegarderCdeCheckEdit"
        Me.soc_sauvegarderCdeCheckEdit.Properties.Caption = ""
        Me.soc_sauvegarderCdeCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_sauvegarderCdeCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_sauvegarderCdeCheckEdit.Size = New System.Drawing.Size(155, 22)
        Me.soc_sauvegarderCdeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_sauvegarderCdeCheckEdit.TabIndex = 66
        Me.soc_droitsParSiteCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_droitsParSite", True))
        Me.soc_droitsParSiteCheckEdit.Location = New System.Drawing.Point(444, 315)
        Me.soc_droitsParSiteCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_droitsParSiteCheckEdit.Name = "soc_droitsParSiteCheckEdit"
        Me.soc_droitsParSiteCheckEdit.Properties.Caption = ""
        Me.soc_droitsParSiteCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_droitsParSiteCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_droitsParSiteCheckEdit.Size = New System.Drawing.Size(72, 22)
        Me.soc_droitsParSiteCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_droitsParSiteCheckEdit.TabIndex = 67
        Me.soc_activeCalculMargeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_activeCalculMarge", True))
        Me.soc_activeCalculMargeCheckEdit.Location = New System.Drawing.Point(444, 564)
        Me.soc_activeCalculMargeCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_activeCalculMargeCheckEdit.Name = "soc_activeCalculMargeCheckEdit"
        Me.soc_activeCalculMargeCheckEdit.Properties.Caption = ""
        Me.soc_activeCalculMargeCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_activeCalculMargeCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_activeCalculMargeCheckEdit.Size = New System.Drawing.Size(42, 22)
        Me.soc_activeCalculMargeCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_activeCalculMargeCheckEdit.TabIndex = 70
        Me.soc_nbEtiquetteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_nbEtiquette", True))
        Me.soc_nbEtiquetteTextEdit.Location = New System.Drawing.Point(1039, 185)
        Me.soc_nbEtiquetteTextEdit.MenuManager = Me.RibbonControl1
        Me.soc_nbEtiquetteTextEdit.Name = "soc_nbEtiquetteTextEdit"
        Me.soc_nbEtiquetteTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.soc_nbEtiquetteTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.[Utils].HorzAlignment.Far
        Me.soc_nbEtiquetteTextEdit.Properties.Mask.EditMask = "N0"
        Me.soc_nbEtiquetteTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.soc_nbEtiquetteTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.soc_nbEtiquetteTextEdit.Size = New System.Drawing.Size(59, 20)
        Me.soc_nbEtiquetteTextEdit.StyleController = Me.DataLayoutControl2
        Me.soc_nbEtiquetteTextEdit.TabIndex = 71
        Me.soc_bloqueCodeClientCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_bloqueCodeClient", True))
        Me.soc_bloqueCodeClientCheckEdit.Location = New System.Drawing.Point(504, 150)
        Me.soc_bloqueCodeClientCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_bloqueCodeClientCheckEdit.Name = "soc_bloqueCodeClientCheckEdit"
        Me.soc_bloqueCodeClientCheckEdit.Properties.Caption = "soc_bloque Code Client"
        Me.soc_bloqueCodeClientCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_bloqueCodeClientCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_bloqueCodeClientCheckEdit.Size = New System.Drawing.Size(154, 22)
        Me.soc_bloqueCodeClientCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_bloqueCodeClientCheckEdit.TabIndex = 72
        Me.soc_optFacturationCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optFacturation", True))
        Me.soc_optFacturationCheckEdit.Location = New System.Drawing.Point(444, 237)
        Me.soc_optFacturationCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optFacturationCheckEdit.Name = "soc_optFacturationCheckEdit"
        Me.soc_optFacturationCheckEdit.Properties.Caption = ""
        Me.soc_optFacturationCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_optFacturationCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_optFacturationCheckEdit.Size = New System.Drawing.Size(353, 22)
        Me.soc_optFacturationCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optFacturationCheckEdit.TabIndex = 74
        Me.soc_optSimulationPrixCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_optSimulationPrix", True))
        Me.soc_optSimulationPrixCheckEdit.Location = New System.Drawing.Point(444, 488)
        Me.soc_optSimulationPrixCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_optSimulationPrixCheckEdit.Name = "soc_optSimulationPrixCheckEdit"
        Me.soc_optSimulationPrixCheckEdit.Properties.Caption = ""
        Me.soc_optSimulationPrixCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.soc_optSimulationPrixCheckEdit.Properties.GlyphAlignment = DevExpress.[Utils].HorzAlignment.[Default]
        Me.soc_optSimulationPrixCheckEdit.Size = New System.Drawing.Size(353, 22)
        Me.soc_optSimulationPrixCheckEdit.StyleController = Me.DataLayoutControl2
        Me.soc_optSimulationPrixCheckEdit.TabIndex = 75
        Me.soc_ChoixVenteParDefautCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollDossier, "soc_ChoixVenteParDefaut", True))
        Me.soc_ChoixVenteParDefautCheckEdit.Location = New System.Drawing.Point(444, 462)
        Me.soc_ChoixVenteParDefautCheckEdit.MenuManager = Me.RibbonControl1
        Me.soc_ChoixVenteParDefautCheckEdit.Name = "soc_ChoixVenteParDefautCheckEdit"
        Me.soc_ChoixVenteParDefautCheckEdit.Properties.Caption = ""
    End Sub
End Class
