Partial Class XRUdossier
  Inherits DevExpress.XtraEditors.XtraForm

  'NOTE: the following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart8()

    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUdossier))
    '
    'EmptySpaceItem7
    '
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(552, 298)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(175, 26)
    Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
    '
    'ItemForsoc_clientId
    '
    Me.ItemForsoc_clientId.Control = Me.soc_clientIdTextEdit
    Me.ItemForsoc_clientId.Location = New System.Drawing.Point(0, 224)
    Me.ItemForsoc_clientId.Name = "ItemForsoc_clientId"
    Me.ItemForsoc_clientId.Size = New System.Drawing.Size(727, 24)
    Me.ItemForsoc_clientId.Text = "soc_client Id"
    Me.ItemForsoc_clientId.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_cleSecret
    '
    Me.ItemForsoc_cleSecret.Control = Me.soc_cleSecretTextEdit
    Me.ItemForsoc_cleSecret.Location = New System.Drawing.Point(0, 248)
    Me.ItemForsoc_cleSecret.Name = "ItemForsoc_cleSecret"
    Me.ItemForsoc_cleSecret.Size = New System.Drawing.Size(727, 24)
    Me.ItemForsoc_cleSecret.Text = "soc_cle Secret"
    Me.ItemForsoc_cleSecret.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_optOauth2
    '
    Me.ItemForsoc_optOauth2.Control = Me.soc_optOauth2CheckEdit
    Me.ItemForsoc_optOauth2.Location = New System.Drawing.Point(0, 198)
    Me.ItemForsoc_optOauth2.Name = "ItemForsoc_optOauth2"
    Me.ItemForsoc_optOauth2.Size = New System.Drawing.Size(281, 26)
    Me.ItemForsoc_optOauth2.Text = "soc_opt Oauth2"
    Me.ItemForsoc_optOauth2.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_imgSignature
    '
    Me.ItemForsoc_imgSignature.Control = Me.soc_imgSignatureTextEdit
    Me.ItemForsoc_imgSignature.Location = New System.Drawing.Point(0, 324)
    Me.ItemForsoc_imgSignature.Name = "ItemForsoc_imgSignature"
    Me.ItemForsoc_imgSignature.Size = New System.Drawing.Size(578, 26)
    Me.ItemForsoc_imgSignature.Text = "soc_img Signature"
    Me.ItemForsoc_imgSignature.TextSize = New System.Drawing.Size(246, 13)
    '
    'LayoutCtlBtnSignature
    '
    Me.LayoutCtlBtnSignature.Control = Me.SplSignature
    Me.LayoutCtlBtnSignature.Location = New System.Drawing.Point(578, 324)
    Me.LayoutCtlBtnSignature.Name = "LayoutCtlBtnSignature"
    Me.LayoutCtlBtnSignature.Size = New System.Drawing.Size(139, 26)
    Me.LayoutCtlBtnSignature.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutCtlBtnSignature.TextVisible = False
    '
    'EmptySpaceItem23
    '
    Me.EmptySpaceItem23.AllowHotTrack = False
    Me.EmptySpaceItem23.Location = New System.Drawing.Point(717, 324)
    Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
    Me.EmptySpaceItem23.Size = New System.Drawing.Size(10, 26)
    Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.LabelControl1
    Me.LayoutControlItem3.Location = New System.Drawing.Point(281, 298)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(271, 26)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem3.TextVisible = False
    '
    'ItemForsoc_sansOptSecurite
    '
    Me.ItemForsoc_sansOptSecurite.Control = Me.soc_sansOptSecuriteCheckEdit
    Me.ItemForsoc_sansOptSecurite.Location = New System.Drawing.Point(0, 172)
    Me.ItemForsoc_sansOptSecurite.Name = "ItemForsoc_sansOptSecurite"
    Me.ItemForsoc_sansOptSecurite.Size = New System.Drawing.Size(281, 26)
    Me.ItemForsoc_sansOptSecurite.Text = "soc_sans Opt Securite"
    Me.ItemForsoc_sansOptSecurite.TextSize = New System.Drawing.Size(246, 13)
    '
    'EmptySpaceItem20
    '
    Me.EmptySpaceItem20.AllowHotTrack = False
    Me.EmptySpaceItem20.Location = New System.Drawing.Point(0, 603)
    Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
    Me.EmptySpaceItem20.Size = New System.Drawing.Size(751, 11)
    Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem18
    '
    Me.EmptySpaceItem18.AllowHotTrack = False
    Me.EmptySpaceItem18.Location = New System.Drawing.Point(751, 0)
    Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
    Me.EmptySpaceItem18.Size = New System.Drawing.Size(268, 614)
    Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlGroup17
    '
    Me.LayoutControlGroup17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_optMemoEmail})
    Me.LayoutControlGroup17.Location = New System.Drawing.Point(0, 395)
    Me.LayoutControlGroup17.Name = "LayoutControlGroup17"
    Me.LayoutControlGroup17.Size = New System.Drawing.Size(751, 208)
    Me.LayoutControlGroup17.Text = "Personnalisation du coprs du mail"
    '
    'ItemForsoc_optMemoEmail
    '
    Me.ItemForsoc_optMemoEmail.Control = Me.soc_optMemoEmailMemoEdit
    Me.ItemForsoc_optMemoEmail.Location = New System.Drawing.Point(0, 0)
    Me.ItemForsoc_optMemoEmail.Name = "ItemForsoc_optMemoEmail"
    Me.ItemForsoc_optMemoEmail.Size = New System.Drawing.Size(727, 163)
    Me.ItemForsoc_optMemoEmail.StartNewLine = True
    Me.ItemForsoc_optMemoEmail.Text = "soc_opt Memo Email"
    Me.ItemForsoc_optMemoEmail.TextSize = New System.Drawing.Size(0, 0)
    Me.ItemForsoc_optMemoEmail.TextVisible = False
    '
    'TabSMS
    '
    Me.TabSMS.CaptionImageOptions.SvgImage = CType(resources.GetObject("TabSMS.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.TabSMS.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.TabSMS.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.LayoutControlGroup13, Me.EmptySpaceItem40, Me.LayoutControlGroup14})
    Me.TabSMS.Location = New System.Drawing.Point(0, 0)
    Me.TabSMS.Name = "TabSMS"
    Me.TabSMS.Size = New System.Drawing.Size(1019, 614)
    Me.TabSMS.Text = "Paramètres SMS"
    '
    'EmptySpaceItem9
    '
    Me.EmptySpaceItem9.AllowHotTrack = False
    Me.EmptySpaceItem9.Location = New System.Drawing.Point(594, 0)
    Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
    Me.EmptySpaceItem9.Size = New System.Drawing.Size(425, 614)
    Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlGroup13
    '
    Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_optMemoSMS})
    Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 141)
    Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
    Me.LayoutControlGroup13.Size = New System.Drawing.Size(594, 462)
    Me.LayoutControlGroup13.Text = "Personnalisation SMS commande"
    '
    'ItemForsoc_optMemoSMS
    '
    Me.ItemForsoc_optMemoSMS.Control = Me.soc_optMemoSMSTextEdit
    Me.ItemForsoc_optMemoSMS.Location = New System.Drawing.Point(0, 0)
    Me.ItemForsoc_optMemoSMS.Name = "ItemForsoc_optMemoSMS"
    Me.ItemForsoc_optMemoSMS.Size = New System.Drawing.Size(570, 417)
    Me.ItemForsoc_optMemoSMS.Text = "soc_opt Memo SMS"
    Me.ItemForsoc_optMemoSMS.TextSize = New System.Drawing.Size(0, 0)
    Me.ItemForsoc_optMemoSMS.TextVisible = False
    '
    'EmptySpaceItem40
    '
    Me.EmptySpaceItem40.AllowHotTrack = False
    Me.EmptySpaceItem40.Location = New System.Drawing.Point(0, 603)
    Me.EmptySpaceItem40.Name = "EmptySpaceItem40"
    Me.EmptySpaceItem40.Size = New System.Drawing.Size(594, 11)
    Me.EmptySpaceItem40.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlGroup14
    '
    Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_nomSMS, Me.ItemForsoc_identifiantSMS, Me.ItemForsoc_loginSMS, Me.ItemForsoc_mdpSMS})
    Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
    Me.LayoutControlGroup14.Size = New System.Drawing.Size(594, 141)
    Me.LayoutControlGroup14.Text = "Paramètres"
    '
    'ItemForsoc_nomSMS
    '
    Me.ItemForsoc_nomSMS.Control = Me.soc_nomSMSTextEdit
    Me.ItemForsoc_nomSMS.Location = New System.Drawing.Point(0, 0)
    Me.ItemForsoc_nomSMS.Name = "ItemForsoc_nomSMS"
    Me.ItemForsoc_nomSMS.Size = New System.Drawing.Size(570, 24)
    Me.ItemForsoc_nomSMS.Text = "soc_nom SMS"
    Me.ItemForsoc_nomSMS.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_identifiantSMS
    '
    Me.ItemForsoc_identifiantSMS.Control = Me.soc_identifiantSMSTextEdit
    Me.ItemForsoc_identifiantSMS.Location = New System.Drawing.Point(0, 24)
    Me.ItemForsoc_identifiantSMS.Name = "ItemForsoc_identifiantSMS"
    Me.ItemForsoc_identifiantSMS.Size = New System.Drawing.Size(570, 24)
    Me.ItemForsoc_identifiantSMS.Text = "soc_identifiant SMS"
    Me.ItemForsoc_identifiantSMS.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_loginSMS
    '
    Me.ItemForsoc_loginSMS.Control = Me.soc_loginSMSTextEdit
    Me.ItemForsoc_loginSMS.Location = New System.Drawing.Point(0, 48)
    Me.ItemForsoc_loginSMS.Name = "ItemForsoc_loginSMS"
    Me.ItemForsoc_loginSMS.Size = New System.Drawing.Size(570, 24)
    Me.ItemForsoc_loginSMS.Text = "soc_login SMS"
    Me.ItemForsoc_loginSMS.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_mdpSMS
    '
    Me.ItemForsoc_mdpSMS.Control = Me.soc_mdpSMSTextEdit
    Me.ItemForsoc_mdpSMS.Location = New System.Drawing.Point(0, 72)
    Me.ItemForsoc_mdpSMS.Name = "ItemForsoc_mdpSMS"
    Me.ItemForsoc_mdpSMS.Size = New System.Drawing.Size(570, 24)
    Me.ItemForsoc_mdpSMS.Text = "soc_mdp SMS"
    Me.ItemForsoc_mdpSMS.TextSize = New System.Drawing.Size(246, 13)
    '
    'tabPrefixe
    '
    Me.tabPrefixe.CaptionImageOptions.SvgImage = CType(resources.GetObject("tabPrefixe.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.tabPrefixe.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.tabPrefixe.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_prefixeArticle, Me.ItemForsoc_prefixeClient, Me.ItemForsoc_prefixeFournisseur, Me.EmptySpaceItem21, Me.EmptySpaceItem6, Me.ItemForsoc_bloqueCodeClient, Me.ItemForsoc_prefixComptable})
    Me.tabPrefixe.Location = New System.Drawing.Point(0, 0)
    Me.tabPrefixe.Name = "tabPrefixe"
    Me.tabPrefixe.Size = New System.Drawing.Size(1019, 614)
    Me.tabPrefixe.Text = "Préfixes"
    '
    'ItemForsoc_prefixeArticle
    '
    Me.ItemForsoc_prefixeArticle.Control = Me.soc_prefixeArticleTextEdit
    Me.ItemForsoc_prefixeArticle.Location = New System.Drawing.Point(0, 0)
    Me.ItemForsoc_prefixeArticle.Name = "ItemForsoc_prefixeArticle"
    Me.ItemForsoc_prefixeArticle.Size = New System.Drawing.Size(479, 24)
    Me.ItemForsoc_prefixeArticle.Text = "soc_prefixe Article"
    Me.ItemForsoc_prefixeArticle.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_prefixeClient
    '
    Me.ItemForsoc_prefixeClient.Control = Me.soc_prefixeClientTextEdit
    Me.ItemForsoc_prefixeClient.Location = New System.Drawing.Point(0, 24)
    Me.ItemForsoc_prefixeClient.Name = "ItemForsoc_prefixeClient"
    Me.ItemForsoc_prefixeClient.Size = New System.Drawing.Size(321, 26)
    Me.ItemForsoc_prefixeClient.Text = "soc_prefixe Client"
    Me.ItemForsoc_prefixeClient.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_prefixeFournisseur
    '
    Me.ItemForsoc_prefixeFournisseur.Control = Me.soc_prefixeFournisseurTextEdit
    Me.ItemForsoc_prefixeFournisseur.Location = New System.Drawing.Point(0, 50)
    Me.ItemForsoc_prefixeFournisseur.Name = "ItemForsoc_prefixeFournisseur"
    Me.ItemForsoc_prefixeFournisseur.Size = New System.Drawing.Size(479, 24)
    Me.ItemForsoc_prefixeFournisseur.Text = "soc_prefixe Fournisseur"
    Me.ItemForsoc_prefixeFournisseur.TextSize = New System.Drawing.Size(246, 13)
    '
    'EmptySpaceItem21
    '
    Me.EmptySpaceItem21.AllowHotTrack = False
    Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 98)
    Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
    Me.EmptySpaceItem21.Size = New System.Drawing.Size(1019, 516)
    Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem6
    '
    Me.EmptySpaceItem6.AllowHotTrack = False
    Me.EmptySpaceItem6.Location = New System.Drawing.Point(479, 0)
    Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
    Me.EmptySpaceItem6.Size = New System.Drawing.Size(540, 98)
    Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
    '
    'ItemForsoc_bloqueCodeClient
    '
    Me.ItemForsoc_bloqueCodeClient.Control = Me.soc_bloqueCodeClientCheckEdit
    Me.ItemForsoc_bloqueCodeClient.Location = New System.Drawing.Point(321, 24)
    Me.ItemForsoc_bloqueCodeClient.Name = "ItemForsoc_bloqueCodeClient"
    Me.ItemForsoc_bloqueCodeClient.Size = New System.Drawing.Size(158, 26)
    Me.ItemForsoc_bloqueCodeClient.Text = "soc_bloque Code Client"
    Me.ItemForsoc_bloqueCodeClient.TextSize = New System.Drawing.Size(0, 0)
    Me.ItemForsoc_bloqueCodeClient.TextVisible = False
    '
    'ItemForsoc_prefixComptable
    '
    Me.ItemForsoc_prefixComptable.Control = Me.soc_prefixComptableTextEdit
    Me.ItemForsoc_prefixComptable.Location = New System.Drawing.Point(0, 74)
    Me.ItemForsoc_prefixComptable.Name = "ItemForsoc_prefixComptable"
    Me.ItemForsoc_prefixComptable.Size = New System.Drawing.Size(479, 24)
    Me.ItemForsoc_prefixComptable.Text = "soc_prefix Comptable"
    Me.ItemForsoc_prefixComptable.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_prefixComptable.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'tabFacture
    '
    Me.tabFacture.CaptionImageOptions.SvgImage = CType(resources.GetObject("tabFacture.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.tabFacture.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.tabFacture.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_janvier, Me.ItemForsoc_fevrier, Me.ItemForsoc_mars, Me.ItemForsoc_avril, Me.ItemForsoc_mai, Me.ItemForsoc_juin, Me.ItemForsoc_juillet, Me.ItemForsoc_aout, Me.ItemForsoc_septembre, Me.ItemForsoc_octobre, Me.ItemForsoc_novembre, Me.ItemForsoc_decembre, Me.EmptySpaceItem25, Me.ItemForsoc_repertoireEcriture, Me.ItemForsoc_zoneFacture, Me.ItemForsoc_echeanceParDefaut, Me.ItemForsoc_NbreCaractCompteComptable, Me.EmptySpaceItem38, Me.EmptySpaceItem28, Me.EmptySpaceItem39, Me.ItemForsoc_modeCalculHt, Me.EmptySpaceItem37, Me.LayoutCtlParamJour, Me.EmptySpaceItem30, Me.ItemForsoc_facturationUnSiteUneSouche, Me.EmptySpaceItem31})
    Me.tabFacture.Location = New System.Drawing.Point(0, 0)
    Me.tabFacture.Name = "tabFacture"
    Me.tabFacture.Size = New System.Drawing.Size(1019, 614)
    Me.tabFacture.Text = "Facture"
    '
    'ItemForsoc_janvier
    '
    Me.ItemForsoc_janvier.Control = Me.soc_janvierTextEdit
    Me.ItemForsoc_janvier.Location = New System.Drawing.Point(0, 470)
    Me.ItemForsoc_janvier.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_janvier.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_janvier.Name = "ItemForsoc_janvier"
    Me.ItemForsoc_janvier.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_janvier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_janvier.Text = "soc_janvier"
    Me.ItemForsoc_janvier.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_janvier.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_fevrier
    '
    Me.ItemForsoc_fevrier.Control = Me.soc_fevrierTextEdit
    Me.ItemForsoc_fevrier.Location = New System.Drawing.Point(0, 494)
    Me.ItemForsoc_fevrier.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_fevrier.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_fevrier.Name = "ItemForsoc_fevrier"
    Me.ItemForsoc_fevrier.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_fevrier.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_fevrier.Text = "soc_fevrier"
    Me.ItemForsoc_fevrier.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_fevrier.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_mars
    '
    Me.ItemForsoc_mars.Control = Me.soc_marsTextEdit
    Me.ItemForsoc_mars.Location = New System.Drawing.Point(0, 518)
    Me.ItemForsoc_mars.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_mars.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_mars.Name = "ItemForsoc_mars"
    Me.ItemForsoc_mars.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_mars.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_mars.Text = "soc_mars"
    Me.ItemForsoc_mars.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_mars.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_avril
    '
    Me.ItemForsoc_avril.Control = Me.soc_avrilTextEdit
    Me.ItemForsoc_avril.Location = New System.Drawing.Point(0, 542)
    Me.ItemForsoc_avril.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_avril.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_avril.Name = "ItemForsoc_avril"
    Me.ItemForsoc_avril.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_avril.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_avril.Text = "soc_avril"
    Me.ItemForsoc_avril.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_avril.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_mai
    '
    Me.ItemForsoc_mai.Control = Me.soc_maiTextEdit
    Me.ItemForsoc_mai.Location = New System.Drawing.Point(0, 566)
    Me.ItemForsoc_mai.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_mai.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_mai.Name = "ItemForsoc_mai"
    Me.ItemForsoc_mai.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_mai.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_mai.Text = "soc_mai"
    Me.ItemForsoc_mai.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_mai.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_juin
    '
    Me.ItemForsoc_juin.Control = Me.soc_juinTextEdit
    Me.ItemForsoc_juin.Location = New System.Drawing.Point(0, 590)
    Me.ItemForsoc_juin.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_juin.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_juin.Name = "ItemForsoc_juin"
    Me.ItemForsoc_juin.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_juin.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_juin.Text = "soc_juin"
    Me.ItemForsoc_juin.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_juin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_juillet
    '
    Me.ItemForsoc_juillet.Control = Me.soc_juilletTextEdit
    Me.ItemForsoc_juillet.Location = New System.Drawing.Point(290, 470)
    Me.ItemForsoc_juillet.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_juillet.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_juillet.Name = "ItemForsoc_juillet"
    Me.ItemForsoc_juillet.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_juillet.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_juillet.Text = "soc_juillet"
    Me.ItemForsoc_juillet.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_juillet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_aout
    '
    Me.ItemForsoc_aout.Control = Me.soc_aoutTextEdit
    Me.ItemForsoc_aout.Location = New System.Drawing.Point(290, 494)
    Me.ItemForsoc_aout.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_aout.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_aout.Name = "ItemForsoc_aout"
    Me.ItemForsoc_aout.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_aout.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_aout.Text = "soc_aout"
    Me.ItemForsoc_aout.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_aout.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_septembre
    '
    Me.ItemForsoc_septembre.Control = Me.soc_septembreTextEdit
    Me.ItemForsoc_septembre.Location = New System.Drawing.Point(290, 518)
    Me.ItemForsoc_septembre.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_septembre.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_septembre.Name = "ItemForsoc_septembre"
    Me.ItemForsoc_septembre.Size = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_septembre.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_septembre.Text = "soc_septembre"
    Me.ItemForsoc_septembre.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_septembre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_octobre
    '
    Me.ItemForsoc_octobre.Control = Me.soc_octobreTextEdit
    Me.ItemForsoc_octobre.Location = New System.Drawing.Point(290, 542)
    Me.ItemForsoc_octobre.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_octobre.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_octobre.Name = "ItemForsoc_octobre"
    Me.ItemForsoc_octobre.Size = New System.Drawing.Size(729, 24)
    Me.ItemForsoc_octobre.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_octobre.Text = "soc_octobre"
    Me.ItemForsoc_octobre.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_octobre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_novembre
    '
    Me.ItemForsoc_novembre.Control = Me.soc_novembreTextEdit
    Me.ItemForsoc_novembre.Location = New System.Drawing.Point(290, 566)
    Me.ItemForsoc_novembre.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_novembre.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_novembre.Name = "ItemForsoc_novembre"
    Me.ItemForsoc_novembre.Size = New System.Drawing.Size(729, 24)
    Me.ItemForsoc_novembre.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_novembre.Text = "soc_novembre"
    Me.ItemForsoc_novembre.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_novembre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_decembre
    '
    Me.ItemForsoc_decembre.Control = Me.soc_decembreTextEdit
    Me.ItemForsoc_decembre.Location = New System.Drawing.Point(290, 590)
    Me.ItemForsoc_decembre.MaxSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_decembre.MinSize = New System.Drawing.Size(290, 24)
    Me.ItemForsoc_decembre.Name = "ItemForsoc_decembre"
    Me.ItemForsoc_decembre.Size = New System.Drawing.Size(729, 24)
    Me.ItemForsoc_decembre.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.ItemForsoc_decembre.Text = "soc_decembre"
    Me.ItemForsoc_decembre.TextSize = New System.Drawing.Size(246, 13)
    Me.ItemForsoc_decembre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'EmptySpaceItem25
    '
    Me.EmptySpaceItem25.AllowHotTrack = False
    Me.EmptySpaceItem25.Location = New System.Drawing.Point(580, 470)
    Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
    Me.EmptySpaceItem25.Size = New System.Drawing.Size(439, 72)
    Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
    Me.EmptySpaceItem25.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    '
    'ItemForsoc_repertoireEcriture
    '
    Me.ItemForsoc_repertoireEcriture.Control = Me.soc_repertoireEcritureButtonEdit
    Me.ItemForsoc_repertoireEcriture.Location = New System.Drawing.Point(0, 48)
    Me.ItemForsoc_repertoireEcriture.Name = "ItemForsoc_repertoireEcriture"
    Me.ItemForsoc_repertoireEcriture.Size = New System.Drawing.Size(509, 24)
    Me.ItemForsoc_repertoireEcriture.Text = "soc_repertoire Ecriture"
    Me.ItemForsoc_repertoireEcriture.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_zoneFacture
    '
    Me.ItemForsoc_zoneFacture.Control = Me.soc_zoneFactureMemoExEdit
    Me.ItemForsoc_zoneFacture.Location = New System.Drawing.Point(0, 96)
    Me.ItemForsoc_zoneFacture.Name = "ItemForsoc_zoneFacture"
    Me.ItemForsoc_zoneFacture.Size = New System.Drawing.Size(1019, 322)
    Me.ItemForsoc_zoneFacture.Text = "soc_zone Facture"
    Me.ItemForsoc_zoneFacture.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_echeanceParDefaut
    '
    Me.ItemForsoc_echeanceParDefaut.Control = Me.soc_echeanceParDefautLookUpEdit
    Me.ItemForsoc_echeanceParDefaut.Location = New System.Drawing.Point(0, 0)
    Me.ItemForsoc_echeanceParDefaut.Name = "ItemForsoc_echeanceParDefaut"
    Me.ItemForsoc_echeanceParDefaut.Size = New System.Drawing.Size(509, 24)
    Me.ItemForsoc_echeanceParDefaut.Text = "soc_echeance Par Defaut"
    Me.ItemForsoc_echeanceParDefaut.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemForsoc_NbreCaractCompteComptable
    '
    Me.ItemForsoc_NbreCaractCompteComptable.Control = Me.soc_NbreCaractCompteComptableTextEdit
    Me.ItemForsoc_NbreCaractCompteComptable.Location = New System.Drawing.Point(0, 24)
    Me.ItemForsoc_NbreCaractCompteComptable.Name = "ItemForsoc_NbreCaractCompteComptable"
    Me.ItemForsoc_NbreCaractCompteComptable.Size = New System.Drawing.Size(315, 24)
    Me.ItemForsoc_NbreCaractCompteComptable.Text = "soc_Nbre Caract Compte Comptable"
    Me.ItemForsoc_NbreCaractCompteComptable.TextSize = New System.Drawing.Size(246, 13)
    '
    'EmptySpaceItem38
    '
    Me.EmptySpaceItem38.AllowHotTrack = False
    Me.EmptySpaceItem38.Location = New System.Drawing.Point(509, 0)
    Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
    Me.EmptySpaceItem38.Size = New System.Drawing.Size(510, 24)
    Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem28
    '
    Me.EmptySpaceItem28.AllowHotTrack = False
    Me.EmptySpaceItem28.Location = New System.Drawing.Point(509, 48)
    Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
    Me.EmptySpaceItem28.Size = New System.Drawing.Size(510, 24)
    Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem39
    '
    Me.EmptySpaceItem39.AllowHotTrack = False
    Me.EmptySpaceItem39.Location = New System.Drawing.Point(315, 24)
    Me.EmptySpaceItem39.Name = "EmptySpaceItem39"
    Me.EmptySpaceItem39.Size = New System.Drawing.Size(704, 24)
    Me.EmptySpaceItem39.TextSize = New System.Drawing.Size(0, 0)
    '
    'ItemForsoc_modeCalculHt
    '
    Me.ItemForsoc_modeCalculHt.Control = Me.soc_modeCalculHtImgBox
    Me.ItemForsoc_modeCalculHt.Location = New System.Drawing.Point(0, 72)
    Me.ItemForsoc_modeCalculHt.Name = "ItemForsoc_modeCalculHt"
    Me.ItemForsoc_modeCalculHt.Size = New System.Drawing.Size(509, 24)
    Me.ItemForsoc_modeCalculHt.Text = "soc_mode Calcul Ht"
    Me.ItemForsoc_modeCalculHt.TextSize = New System.Drawing.Size(246, 13)
    '
    'EmptySpaceItem37
    '
    Me.EmptySpaceItem37.AllowHotTrack = False
    Me.EmptySpaceItem37.Location = New System.Drawing.Point(509, 72)
    Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
    Me.EmptySpaceItem37.Size = New System.Drawing.Size(510, 24)
    Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutCtlParamJour
    '
    Me.LayoutCtlParamJour.Control = Me.CheckFinMois
    Me.LayoutCtlParamJour.Location = New System.Drawing.Point(0, 444)
    Me.LayoutCtlParamJour.Name = "LayoutCtlParamJour"
    Me.LayoutCtlParamJour.Size = New System.Drawing.Size(290, 26)
    Me.LayoutCtlParamJour.Text = "Afficher les paramètres de fin de mois"
    Me.LayoutCtlParamJour.TextSize = New System.Drawing.Size(246, 13)
    '
    'EmptySpaceItem30
    '
    Me.EmptySpaceItem30.AllowHotTrack = False
    Me.EmptySpaceItem30.Location = New System.Drawing.Point(290, 444)
    Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
    Me.EmptySpaceItem30.Size = New System.Drawing.Size(729, 26)
    Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
    '
    'ItemForsoc_facturationUnSiteUneSouche
    '
    Me.ItemForsoc_facturationUnSiteUneSouche.Control = Me.soc_facturationUnSiteUneSoucheCheckEdit
    Me.ItemForsoc_facturationUnSiteUneSouche.Location = New System.Drawing.Point(0, 418)
    Me.ItemForsoc_facturationUnSiteUneSouche.Name = "ItemForsoc_facturationUnSiteUneSouche"
    Me.ItemForsoc_facturationUnSiteUneSouche.Size = New System.Drawing.Size(290, 26)
    Me.ItemForsoc_facturationUnSiteUneSouche.Text = "soc_facturation Un Site Une Souche"
    Me.ItemForsoc_facturationUnSiteUneSouche.TextSize = New System.Drawing.Size(246, 13)
    '
    'EmptySpaceItem31
    '
    Me.EmptySpaceItem31.AllowHotTrack = False
    Me.EmptySpaceItem31.Location = New System.Drawing.Point(290, 418)
    Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
    Me.EmptySpaceItem31.Size = New System.Drawing.Size(729, 26)
    Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlGroup18
    '
    Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_raisonsociale, Me.ItemFordos_Activite})
    Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
    Me.LayoutControlGroup18.Size = New System.Drawing.Size(1224, 69)
    Me.LayoutControlGroup18.Text = "Dossier"
    '
    'ItemForsoc_raisonsociale
    '
    Me.ItemForsoc_raisonsociale.Control = Me.soc_raisonsocialeTextEdit
    Me.ItemForsoc_raisonsociale.CustomizationFormText = "soc_raisonsociale"
    Me.ItemForsoc_raisonsociale.Location = New System.Drawing.Point(0, 0)
    Me.ItemForsoc_raisonsociale.Name = "ItemForsoc_raisonsociale"
    Me.ItemForsoc_raisonsociale.Size = New System.Drawing.Size(618, 24)
    Me.ItemForsoc_raisonsociale.Text = "soc_raisonsociale"
    Me.ItemForsoc_raisonsociale.TextSize = New System.Drawing.Size(246, 13)
    '
    'ItemFordos_Activite
    '
    Me.ItemFordos_Activite.Control = Me.dos_ActiviteTextEdit
    Me.ItemFordos_Activite.Location = New System.Drawing.Point(618, 0)
    Me.ItemFordos_Activite.Name = "ItemFordos_Activite"
    Me.ItemFordos_Activite.Size = New System.Drawing.Size(582, 24)
    Me.ItemFordos_Activite.Text = "dos_Activite"
    Me.ItemFordos_Activite.TextSize = New System.Drawing.Size(246, 13)
    '
    'EmptySpaceItem27
    '
    Me.EmptySpaceItem27.AllowHotTrack = False
    Me.EmptySpaceItem27.Location = New System.Drawing.Point(1214, 69)
    Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
    Me.EmptySpaceItem27.Size = New System.Drawing.Size(10, 683)
    Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlGroup9
    '
    Me.LayoutControlGroup9.AllowDrawBackground = False
    Me.LayoutControlGroup9.GroupBordersVisible = False
    Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 752)
    Me.LayoutControlGroup9.Name = "autoGeneratedGroup1"
    Me.LayoutControlGroup9.Size = New System.Drawing.Size(1224, 1)
    '
    'XRUdossier
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1240, 879)
    Me.Controls.Add(Me.DataLayoutControl2)
    Me.Controls.Add(Me.RibbonControl1)
    Me.Name = "XRUdossier"
    Me.Text = "Dossier"
    DirectCast(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.XpCollDossier, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.XpCollCondition, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_optDemoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.DataLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.DataLayoutControl2.ResumeLayout(False)
    DirectCast(Me.CheckFinMois.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.TextMailDestinataire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.TxtRepertoireSauv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.TextCheminEtiquette.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_raisonsocialeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_adresseTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_cpvilleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_telTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_capitalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_dombancaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_rcsTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_siretTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_identTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_siteinternetTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_mailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.TxtCheminImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_stockContinueCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_typeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_tactilVenteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_tactilAchatCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_imprCodeBarreCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_nomSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_identifiantSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_loginSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_mdpSMSTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_ActiviteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_gestionPoidsCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_gestionCartouchePiedCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_editionRepxCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_logoRepxCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_hoteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_portTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_affichageMttCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_affichageQteComposantDispoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_numerotationAutoPersoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_smptUserTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_smptMdpTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_authentificationCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_envoiSecuriseCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_afficheSiteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_afficheAccessoireCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_affichePageInfoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_afficheAllergeneCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_afficheParTypeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_nbreDecimalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.dos_poidsCalculeMontantCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_optBarquettageCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_masquerComposeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_afficheStatutCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_repertoireGrilleButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_repertoirePhotoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_afficheApproParSiteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_prefixeArticleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_prefixeClientTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_prefixeFournisseurTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_sauvegarderPrepaCdeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_repertoirePrepaCdeButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_delestageRepertoirePrepaCdeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_sauvegarderCdeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_droitsParSiteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_activeCalculMargeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_nbEtiquetteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_bloqueCodeClientCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_optFacturationCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_optSimulationPrixCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_ChoixVenteParDefautCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_janvierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_fevrierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_marsTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_avrilTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_maiTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_juinTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_juilletTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_aoutTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_septembreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_octobreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_novembreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_decembreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_zoneFactureMemoExEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_ActiveCouleurTuileCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_AfficheTuileCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_couleurTuileArticleColorPickEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_nbColonneTuileTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_modifPrixVenteCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_repertoireEcritureButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_optionLaboCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_activePrestashopCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_URLPrestashopTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_comptePrestashopTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_motDePassePrestashopTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_dateDernSynchroPrestashopDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_dateDernSynchroPrestashopDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_dateDernRecupPrestashopDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_dateDernRecupPrestashopDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_optImprimeWebCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_imprimanteWebTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.soc_delaiTimerMilliSecTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub

End Class
