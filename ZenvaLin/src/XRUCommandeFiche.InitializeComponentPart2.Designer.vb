Partial Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUCommandeFiche))
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.DataLayoutControl1.Controls.Add(Me.doe_infopiedTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_codeSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_dateDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_datelivraisonDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LkpClient)
        Me.DataLayoutControl1.Controls.Add(Me.doe_clotureCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LkpLivraison)
        Me.DataLayoutControl1.Controls.Add(Me.LkpSite)
        Me.DataLayoutControl1.Controls.Add(Me.doe_livreurTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_vehiculeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_regleCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_creditCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_nbrePersonneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_adulteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_heureEnlevementDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_debutReceptionDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_departDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_commentaireTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.doe_commentaireInterneMemoEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_dateActionDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_pieceTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_enfantTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_nbEtiquetteTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_prestaExterieurCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_refCdeWebTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_WebTransporteurTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.doe_WebPaiementTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.CmbVendeur)
        Me.DataLayoutControl1.DataSource = Me.XpCollCommande
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordot_code, Me.ItemFordoe_codeEDI, Me.ItemFordoe_statutenvoi, Me.ItemFordoe_infopied, Me.LayoutControlItem1, Me.LayoutControlItem4})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(631, 354, 828, 502)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(1229, 575)
        Me.DataLayoutControl1.TabIndex = 1
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'LkpSiteAchat
        '
        Me.LkpSiteAchat.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_site!Key", True))
        Me.LkpSiteAchat.Location = New System.Drawing.Point(618, 45)
        Me.LkpSiteAchat.Name = "LkpSiteAchat"
        Me.LkpSiteAchat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSiteAchat.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "Site", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpSiteAchat.Properties.DataSource = Me.XpCollSite
        Me.LkpSiteAchat.Properties.DisplayMember = "sit_libelle"
        Me.LkpSiteAchat.Properties.NullText = ""
        Me.LkpSiteAchat.Properties.ShowFooter = False
        Me.LkpSiteAchat.Properties.ShowHeader = False
        Me.LkpSiteAchat.Properties.ValueMember = "sit_code"
        Me.LkpSiteAchat.Size = New System.Drawing.Size(292, 20)
        Me.LkpSiteAchat.StyleController = Me.DataLayoutControl1
        Me.LkpSiteAchat.TabIndex = 22
        '
        'XpCollSite
        '
        Me.XpCollSite.ObjectType = GetType(ZenvaLin.ORDER.SITE)
        Me.XpCollSite.Session = Me.UnitOfWork1
        '
        'Spl_Commentaire
        '
        Me.Spl_Commentaire.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Spl_Commentaire.ImageOptions.SvgImage = CType(resources.GetObject("Spl_Commentaire.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_Commentaire.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_Commentaire.Location = New System.Drawing.Point(791, 69)
        Me.Spl_Commentaire.Name = "Spl_Commentaire"
        Me.Spl_Commentaire.Size = New System.Drawing.Size(119, 22)
        Me.Spl_Commentaire.StyleController = Me.DataLayoutControl1
        Me.Spl_Commentaire.TabIndex = 12
        '
        'Spl_LoupeClient
        '
        Me.Spl_LoupeClient.ImageOptions.Image = CType(resources.GetObject("Spl_LoupeClient.ImageOptions.Image"), System.Drawing.Image)
        Me.Spl_LoupeClient.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Spl_LoupeClient.ImageOptions.SvgImage = CType(resources.GetObject("Spl_LoupeClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.Spl_LoupeClient.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.Spl_LoupeClient.Location = New System.Drawing.Point(739, 69)
        Me.Spl_LoupeClient.Name = "Spl_LoupeClient"
        Me.Spl_LoupeClient.Size = New System.Drawing.Size(22, 22)
        Me.Spl_LoupeClient.StyleController = Me.DataLayoutControl1
        Me.Spl_LoupeClient.TabIndex = 10
        '
        'SplAjoutClient
        '
        Me.SplAjoutClient.ImageOptions.Image = CType(resources.GetObject("SplAjoutClient.ImageOptions.Image"), System.Drawing.Image)
        Me.SplAjoutClient.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SplAjoutClient.ImageOptions.SvgImage = CType(resources.GetObject("SplAjoutClient.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplAjoutClient.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAjoutClient.Location = New System.Drawing.Point(765, 69)
        Me.SplAjoutClient.Name = "SplAjoutClient"
        Me.SplAjoutClient.Size = New System.Drawing.Size(22, 22)
        Me.SplAjoutClient.StyleController = Me.DataLayoutControl1
        Me.SplAjoutClient.TabIndex = 11
        '
        'TxtPortable
        '
        Me.TxtPortable.Location = New System.Drawing.Point(618, 119)
        Me.TxtPortable.Name = "TxtPortable"
        Me.TxtPortable.Properties.ReadOnly = True
        Me.TxtPortable.Size = New System.Drawing.Size(117, 20)
        Me.TxtPortable.StyleController = Me.DataLayoutControl1
        Me.TxtPortable.TabIndex = 14
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(618, 95)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Properties.ReadOnly = True
        Me.TxtTel.Size = New System.Drawing.Size(117, 20)
        Me.TxtTel.StyleController = Me.DataLayoutControl1
        Me.TxtTel.TabIndex = 13
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(618, 143)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Properties.ReadOnly = True
        Me.TxtEmail.Size = New System.Drawing.Size(292, 20)
        Me.TxtEmail.StyleController = Me.DataLayoutControl1
        Me.TxtEmail.TabIndex = 15
        '
        'TextEdit3
        '
        Me.TextEdit3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.XpCollCommande, "doe_tiers.cli_facintitule", True))
        Me.TextEdit3.Location = New System.Drawing.Point(111, 36)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Size = New System.Drawing.Size(504, 20)
        Me.TextEdit3.StyleController = Me.DataLayoutControl1
        Me.TextEdit3.TabIndex = 17
        '
        'LkpArticle
        '
        Me.LkpArticle.Location = New System.Drawing.Point(633, 323)
        Me.LkpArticle.Name = "LkpArticle"
        Me.LkpArticle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpArticle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("art_libelle", "Article", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("art_prixVente", "Prix Vente", 30, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpArticle.Properties.DataSource = Me.XpCollArt2
        Me.LkpArticle.Properties.DisplayMember = "art_libelle"
        Me.LkpArticle.Properties.DropDownRows = 15
        Me.LkpArticle.Properties.NullText = "-"
        Me.LkpArticle.Properties.ValueMember = "art_code"
        Me.LkpArticle.Size = New System.Drawing.Size(182, 20)
        Me.LkpArticle.StyleController = Me.DataLayoutControl1
        Me.LkpArticle.TabIndex = 18
        '
        'XpCollArt2
        '
        Me.XpCollArt2.CriteriaString = "[art_code] = '@'"
        Me.XpCollArt2.DisplayableProperties = "This;art_code;art_libelle;art_type;art_prixVente"
        Me.XpCollArt2.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE)
        Me.XpCollArt2.Session = Me.UnitOfWork1
        Me.XpCollArt2.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[art_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'LkpSsFam
        '
        Me.LkpSsFam.Location = New System.Drawing.Point(390, 323)
        Me.LkpSsFam.Name = "LkpSsFam"
        Me.LkpSsFam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSsFam.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sfm_designation", "Sous-Famille", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpSsFam.Properties.DataSource = Me.XpCollSousFam
        Me.LkpSsFam.Properties.DisplayMember = "sfm_designation"
        Me.LkpSsFam.Properties.NullText = "-"
        Me.LkpSsFam.Properties.ValueMember = "sfm_code"
        Me.LkpSsFam.Size = New System.Drawing.Size(112, 20)
        Me.LkpSsFam.StyleController = Me.DataLayoutControl1
        Me.LkpSsFam.TabIndex = 17
        '
        'XpCollSousFam
        '
        Me.XpCollSousFam.CriteriaString = "[sfm_code] = -1"
        Me.XpCollSousFam.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE_SSFAM)
        Me.XpCollSousFam.Session = Me.UnitOfWork1
        Me.XpCollSousFam.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[sfm_designation]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'LkpFamille
        '
        Me.LkpFamille.Location = New System.Drawing.Point(139, 323)
        Me.LkpFamille.Name = "LkpFamille"
        Me.LkpFamille.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpFamille.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("fam_libelle", "Famille", 60, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpFamille.Properties.DataSource = Me.XpCollFamille
        Me.LkpFamille.Properties.DisplayMember = "fam_libelle"
        Me.LkpFamille.Properties.NullText = "-"
        Me.LkpFamille.Properties.ValueMember = "fam_code"
        Me.LkpFamille.Size = New System.Drawing.Size(120, 20)
        Me.LkpFamille.StyleController = Me.DataLayoutControl1
        Me.LkpFamille.TabIndex = 16
        '
        'XpCollFamille
        '
        Me.XpCollFamille.ObjectType = GetType(ZenvaLin.ORDER.ARTICLE_FAMILLE)
        Me.XpCollFamille.Session = Me.UnitOfWork1
        Me.XpCollFamille.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[fam_libelle]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'SplAjoutArticle
        '
        Me.SplAjoutArticle.ImageOptions.SvgImage = CType(resources.GetObject("SplAjoutArticle.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplAjoutArticle.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAjoutArticle.Location = New System.Drawing.Point(886, 323)
        Me.SplAjoutArticle.Name = "SplAjoutArticle"
        Me.SplAjoutArticle.Size = New System.Drawing.Size(120, 22)
        Me.SplAjoutArticle.StyleController = Me.DataLayoutControl1
        Me.SplAjoutArticle.TabIndex = 19
        Me.SplAjoutArticle.Text = "Ajout Article"
        '
        'TimeHeureLivraison
        '
        Me.TimeHeureLivraison.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_heurelivraison", True))
        Me.TimeHeureLivraison.EditValue = New Date(2014, 11, 14, 0, 0, 0, 0)
        Me.TimeHeureLivraison.Location = New System.Drawing.Point(319, 184)
        Me.TimeHeureLivraison.Name = "TimeHeureLivraison"
        Me.TimeHeureLivraison.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeHeureLivraison.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeHeureLivraison.Properties.Mask.EditMask = "HH:mm"
        Me.TimeHeureLivraison.Size = New System.Drawing.Size(61, 20)
        Me.TimeHeureLivraison.StyleController = Me.DataLayoutControl1
        Me.TimeHeureLivraison.TabIndex = 5
        '
        'dot_codeSpinEdit
        '
        Me.dot_codeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "dot_code", True))
        Me.dot_codeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dot_codeSpinEdit.Location = New System.Drawing.Point(101, 12)
        Me.dot_codeSpinEdit.Name = "dot_codeSpinEdit"
        Me.dot_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dot_codeSpinEdit.Size = New System.Drawing.Size(615, 20)
        Me.dot_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.dot_codeSpinEdit.TabIndex = 5
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_tiers!", True))
        Me.TextEdit1.Location = New System.Drawing.Point(111, 36)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(200, 20)
        Me.TextEdit1.StyleController = Me.DataLayoutControl1
        Me.TextEdit1.TabIndex = 7
        '
        'doe_codeEDITextEdit
        '
        Me.doe_codeEDITextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_codeEDI", True))
        Me.doe_codeEDITextEdit.Location = New System.Drawing.Point(101, 108)
        Me.doe_codeEDITextEdit.Name = "doe_codeEDITextEdit"
        Me.doe_codeEDITextEdit.Size = New System.Drawing.Size(615, 20)
        Me.doe_codeEDITextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_codeEDITextEdit.TabIndex = 11
        '
        'doe_statutenvoiSpinEdit
        '
        Me.doe_statutenvoiSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_statutenvoi", True))
        Me.doe_statutenvoiSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_statutenvoiSpinEdit.Location = New System.Drawing.Point(101, 108)
        Me.doe_statutenvoiSpinEdit.Name = "doe_statutenvoiSpinEdit"
        Me.doe_statutenvoiSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_statutenvoiSpinEdit.Size = New System.Drawing.Size(615, 20)
        Me.doe_statutenvoiSpinEdit.StyleController = Me.DataLayoutControl1
        Me.doe_statutenvoiSpinEdit.TabIndex = 12
        '
        'doe_infopiedTextEdit
        '
        Me.doe_infopiedTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_infopied", True))
        Me.doe_infopiedTextEdit.Location = New System.Drawing.Point(101, 132)
        Me.doe_infopiedTextEdit.Name = "doe_infopiedTextEdit"
        Me.doe_infopiedTextEdit.Size = New System.Drawing.Size(615, 20)
        Me.doe_infopiedTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_infopiedTextEdit.TabIndex = 14
        '
        'doe_codeSpinEdit
        '
        Me.doe_codeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_code", True))
        Me.doe_codeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_codeSpinEdit.Location = New System.Drawing.Point(618, 191)
        Me.doe_codeSpinEdit.Name = "doe_codeSpinEdit"
        Me.doe_codeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_codeSpinEdit.Size = New System.Drawing.Size(292, 20)
        Me.doe_codeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.doe_codeSpinEdit.TabIndex = 6
        '
        'doe_dateDateEdit
        '
        Me.doe_dateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_date", True))
        Me.doe_dateDateEdit.EditValue = Nothing
        Me.doe_dateDateEdit.Location = New System.Drawing.Point(103, 153)
        Me.doe_dateDateEdit.Name = "doe_dateDateEdit"
        Me.doe_dateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.doe_dateDateEdit.Properties.ShowWeekNumbers = True
        Me.doe_dateDateEdit.Properties.WeekNumberRule = DevExpress.XtraEditors.Controls.WeekNumberRule.FirstFourDayWeek
        Me.doe_dateDateEdit.Size = New System.Drawing.Size(145, 20)
        Me.doe_dateDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_dateDateEdit.TabIndex = 3
        '
        'doe_datelivraisonDateEdit
        '
        Me.doe_datelivraisonDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_datelivraison", True))
        Me.doe_datelivraisonDateEdit.EditValue = Nothing
        Me.doe_datelivraisonDateEdit.Location = New System.Drawing.Point(103, 177)
        Me.doe_datelivraisonDateEdit.Name = "doe_datelivraisonDateEdit"
        Me.doe_datelivraisonDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_datelivraisonDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_datelivraisonDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.doe_datelivraisonDateEdit.Properties.ShowWeekNumbers = True
        Me.doe_datelivraisonDateEdit.Properties.WeekNumberRule = DevExpress.XtraEditors.Controls.WeekNumberRule.FirstFourDayWeek
        Me.doe_datelivraisonDateEdit.Size = New System.Drawing.Size(145, 20)
        Me.doe_datelivraisonDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_datelivraisonDateEdit.TabIndex = 4
        '
        'LkpClient
        '
        Me.LkpClient.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_tiers!Key", True))
        Me.LkpClient.Location = New System.Drawing.Point(618, 69)
        Me.LkpClient.Name = "LkpClient"
        Me.LkpClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_code", "cli_code", 61, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facintitule", "Nom", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_faccodepostal", "Code postal", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cli_facville", "Ville", 60, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpClient.Properties.DataSource = Me.XpCollClient
        Me.LkpClient.Properties.DisplayMember = "cli_facintitule"
        Me.LkpClient.Properties.DropDownRows = 15
        Me.LkpClient.Properties.NullText = ""
        Me.LkpClient.Properties.ShowFooter = False
        Me.LkpClient.Properties.ShowHeader = False
        Me.LkpClient.Properties.ShowLines = False
        Me.LkpClient.Properties.ValueMember = "cli_code"
        Me.LkpClient.Size = New System.Drawing.Size(117, 20)
        Me.LkpClient.StyleController = Me.DataLayoutControl1
        Me.LkpClient.TabIndex = 9
        '
        'XpCollClient
        '
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        Me.XpCollClient.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[cli_facintitule]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'doe_clotureCheckEdit
        '
        Me.doe_clotureCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_cloture", True))
        Me.doe_clotureCheckEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.doe_clotureCheckEdit.Location = New System.Drawing.Point(427, 81)
        Me.doe_clotureCheckEdit.Name = "doe_clotureCheckEdit"
        Me.doe_clotureCheckEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.doe_clotureCheckEdit.Properties.Caption = ""
        Me.doe_clotureCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgYesNo1
        Me.doe_clotureCheckEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.doe_clotureCheckEdit.Size = New System.Drawing.Size(24, 22)
        Me.doe_clotureCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_clotureCheckEdit.TabIndex = 7
        '
        'LkpLivraison
        '
        Me.LkpLivraison.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "clv_code!Key", True))
        Me.LkpLivraison.Location = New System.Drawing.Point(618, 167)
        Me.LkpLivraison.Name = "LkpLivraison"
        Me.LkpLivraison.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpLivraison.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("raisonSocial", "Intitulé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("adresse1", "Adresse"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ville", "Ville")})
        Me.LkpLivraison.Properties.DataSource = Me.XpVwLiv
        Me.LkpLivraison.Properties.DisplayMember = "Affiche"
        Me.LkpLivraison.Properties.NullText = ""
        Me.LkpLivraison.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LkpLivraison.Properties.ValueMember = "code"
        Me.LkpLivraison.Size = New System.Drawing.Size(292, 20)
        Me.LkpLivraison.StyleController = Me.DataLayoutControl1
        Me.LkpLivraison.TabIndex = 20
        '
        'XpVwLiv
        '
        Me.XpVwLiv.CriteriaString = "[clv_code] = -1"
        Me.XpVwLiv.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_LIVRAISON)
        Me.XpVwLiv.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Affiche", DevExpress.Xpo.SortDirection.None, "[clv_adresse1] + ' ' + [clv_codepostal] + ' ' + [clv_ville]", False, True), New DevExpress.Xpo.ViewProperty("code", DevExpress.Xpo.SortDirection.None, "[clv_code]", False, True), New DevExpress.Xpo.ViewProperty("raisonSocial", DevExpress.Xpo.SortDirection.None, "[clv_raisonSociale]", False, True), New DevExpress.Xpo.ViewProperty("adresse1", DevExpress.Xpo.SortDirection.None, "[clv_adresse1]", False, True), New DevExpress.Xpo.ViewProperty("ville", DevExpress.Xpo.SortDirection.None, "[clv_ville]", False, True)})
        Me.XpVwLiv.Session = Me.UnitOfWork1
        '
        'LkpSite
        '
        Me.LkpSite.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_site!Key", True))
        Me.LkpSite.Location = New System.Drawing.Point(103, 105)
        Me.LkpSite.Name = "LkpSite"
        Me.LkpSite.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpSite.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("sit_libelle", "Site", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpSite.Properties.DataSource = Me.XpCollSite
        Me.LkpSite.Properties.DisplayMember = "sit_libelle"
        Me.LkpSite.Properties.NullText = ""
        Me.LkpSite.Properties.ShowFooter = False
        Me.LkpSite.Properties.ShowHeader = False
        Me.LkpSite.Properties.ValueMember = "sit_code"
        Me.LkpSite.Size = New System.Drawing.Size(145, 20)
        Me.LkpSite.StyleController = Me.DataLayoutControl1
        Me.LkpSite.TabIndex = 21
        '
        'doe_livreurTextEdit
        '
        Me.doe_livreurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_livreur", True))
        Me.doe_livreurTextEdit.Location = New System.Drawing.Point(163, 106)
        Me.doe_livreurTextEdit.Name = "doe_livreurTextEdit"
        Me.doe_livreurTextEdit.Size = New System.Drawing.Size(266, 20)
        Me.doe_livreurTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_livreurTextEdit.TabIndex = 22
        '
        'doe_vehiculeTextEdit
        '
        Me.doe_vehiculeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_vehicule", True))
        Me.doe_vehiculeTextEdit.Location = New System.Drawing.Point(163, 130)
        Me.doe_vehiculeTextEdit.Name = "doe_vehiculeTextEdit"
        Me.doe_vehiculeTextEdit.Size = New System.Drawing.Size(266, 20)
        Me.doe_vehiculeTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_vehiculeTextEdit.TabIndex = 23
        '
        'doe_regleCheckEdit
        '
        Me.doe_regleCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_regle", True))
        Me.doe_regleCheckEdit.Location = New System.Drawing.Point(427, 107)
        Me.doe_regleCheckEdit.Name = "doe_regleCheckEdit"
        Me.doe_regleCheckEdit.Properties.Caption = ""
        Me.doe_regleCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgYesNo1
        Me.doe_regleCheckEdit.Size = New System.Drawing.Size(24, 22)
        Me.doe_regleCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_regleCheckEdit.TabIndex = 28
        '
        'doe_creditCheckEdit
        '
        Me.doe_creditCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_credit", True))
        Me.doe_creditCheckEdit.Location = New System.Drawing.Point(427, 153)
        Me.doe_creditCheckEdit.Name = "doe_creditCheckEdit"
        Me.doe_creditCheckEdit.Properties.Caption = ""
        Me.doe_creditCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgYesNo1
        Me.doe_creditCheckEdit.Size = New System.Drawing.Size(24, 22)
        Me.doe_creditCheckEdit.StyleController = Me.DataLayoutControl1
        Me.doe_creditCheckEdit.TabIndex = 29
        '
        'doe_nbrePersonneTextEdit
        '
        Me.doe_nbrePersonneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_nbrePersonne", True))
        Me.doe_nbrePersonneTextEdit.Location = New System.Drawing.Point(103, 201)
        Me.doe_nbrePersonneTextEdit.Name = "doe_nbrePersonneTextEdit"
        Me.doe_nbrePersonneTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_nbrePersonneTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_nbrePersonneTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_nbrePersonneTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_nbrePersonneTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_nbrePersonneTextEdit.Size = New System.Drawing.Size(145, 20)
        Me.doe_nbrePersonneTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_nbrePersonneTextEdit.TabIndex = 30
        '
        'doe_adulteTextEdit
        '
        Me.doe_adulteTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_adulte", True))
        Me.doe_adulteTextEdit.Location = New System.Drawing.Point(103, 225)
        Me.doe_adulteTextEdit.Name = "doe_adulteTextEdit"
        Me.doe_adulteTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.doe_adulteTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.doe_adulteTextEdit.Properties.Mask.EditMask = "N0"
        Me.doe_adulteTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.doe_adulteTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_adulteTextEdit.Size = New System.Drawing.Size(145, 20)
        Me.doe_adulteTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_adulteTextEdit.TabIndex = 31
        '
        'doe_heureEnlevementDateEdit
        '
        Me.doe_heureEnlevementDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_heureEnlevement", True))
        Me.doe_heureEnlevementDateEdit.EditValue = "14/11/2014 00:00:00"
        Me.doe_heureEnlevementDateEdit.Location = New System.Drawing.Point(163, 154)
        Me.doe_heureEnlevementDateEdit.Name = "doe_heureEnlevementDateEdit"
        Me.doe_heureEnlevementDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_heureEnlevementDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_heureEnlevementDateEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_heureEnlevementDateEdit.Properties.Mask.EditMask = "HH:mm"
        Me.doe_heureEnlevementDateEdit.Size = New System.Drawing.Size(266, 20)
        Me.doe_heureEnlevementDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_heureEnlevementDateEdit.TabIndex = 24
        '
        'doe_debutReceptionDateEdit
        '
        Me.doe_debutReceptionDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_debutReception", True))
        Me.doe_debutReceptionDateEdit.EditValue = New Date(2014, 11, 14, 0, 0, 0, 0)
        Me.doe_debutReceptionDateEdit.Location = New System.Drawing.Point(163, 178)
        Me.doe_debutReceptionDateEdit.Name = "doe_debutReceptionDateEdit"
        Me.doe_debutReceptionDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_debutReceptionDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_debutReceptionDateEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_debutReceptionDateEdit.Properties.Mask.EditMask = "HH:mm"
        Me.doe_debutReceptionDateEdit.Size = New System.Drawing.Size(266, 20)
        Me.doe_debutReceptionDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_debutReceptionDateEdit.TabIndex = 25
        '
        'doe_departDateEdit
        '
        Me.doe_departDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_depart", True))
        Me.doe_departDateEdit.EditValue = New Date(2010, 10, 14, 0, 0, 0, 0)
        Me.doe_departDateEdit.Location = New System.Drawing.Point(163, 202)
        Me.doe_departDateEdit.Name = "doe_departDateEdit"
        Me.doe_departDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.doe_departDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_departDateEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.doe_departDateEdit.Properties.Mask.EditMask = "HH:mm"
        Me.doe_departDateEdit.Size = New System.Drawing.Size(266, 20)
        Me.doe_departDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_departDateEdit.TabIndex = 26
        '
        'doe_commentaireTextEdit
        '
        Me.doe_commentaireTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_commentaire", True))
        Me.doe_commentaireTextEdit.Location = New System.Drawing.Point(938, 61)
        Me.doe_commentaireTextEdit.Name = "doe_commentaireTextEdit"
        Me.doe_commentaireTextEdit.Size = New System.Drawing.Size(267, 99)
        Me.doe_commentaireTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_commentaireTextEdit.TabIndex = 8
        Me.doe_commentaireTextEdit.ToolTipController = Me.ToolTipController1
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_statut!Key", True))
        Me.LookUpEdit1.Location = New System.Drawing.Point(319, 129)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Size = New System.Drawing.Size(61, 20)
        Me.LookUpEdit1.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit1.TabIndex = 33
        '
        'doe_commentaireInterneMemoEdit
        '
        Me.doe_commentaireInterneMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_commentaireInterne", True))
        Me.doe_commentaireInterneMemoEdit.Location = New System.Drawing.Point(938, 180)
        Me.doe_commentaireInterneMemoEdit.Name = "doe_commentaireInterneMemoEdit"
        Me.doe_commentaireInterneMemoEdit.Size = New System.Drawing.Size(267, 127)
        Me.doe_commentaireInterneMemoEdit.StyleController = Me.DataLayoutControl1
        Me.doe_commentaireInterneMemoEdit.TabIndex = 34
        Me.doe_commentaireInterneMemoEdit.ToolTipController = Me.ToolTipController1
        '
        'doe_dateActionDateEdit
        '
        Me.doe_dateActionDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_dateAction", True))
        Me.doe_dateActionDateEdit.EditValue = Nothing
        Me.doe_dateActionDateEdit.Location = New System.Drawing.Point(103, 129)
        Me.doe_dateActionDateEdit.Name = "doe_dateActionDateEdit"
        Me.doe_dateActionDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateActionDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.doe_dateActionDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.doe_dateActionDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.doe_dateActionDateEdit.Size = New System.Drawing.Size(145, 20)
        Me.doe_dateActionDateEdit.StyleController = Me.DataLayoutControl1
        Me.doe_dateActionDateEdit.TabIndex = 35
        '
        'doe_pieceTextEdit
        '
        Me.doe_pieceTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollCommande, "doe_piece", True))
        Me.doe_pieceTextEdit.Location = New System.Drawing.Point(103, 81)
        Me.doe_pieceTextEdit.Name = "doe_pieceTextEdit"
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.doe_pieceTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.doe_pieceTextEdit.Size = New System.Drawing.Size(145, 20)
        Me.doe_pieceTextEdit.StyleController = Me.DataLayoutControl1
        Me.doe_pieceTextEdit.TabIndex = 36
    End Sub
End Class
