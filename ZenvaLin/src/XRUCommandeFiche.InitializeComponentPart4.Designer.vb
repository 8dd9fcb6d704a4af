Partial Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUCommandeFiche))
        CType(Me.LayoutControlGroupWEB, DevExpress.XtraLayout.BaseLayoutItem).Text = "INFOS WEB"
        CType(Me.LayoutControlGroupWEB, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.ItemFordoe_refCdeWeb.Control = Me.doe_refCdeWebTextEdit
        CType(Me.ItemFordoe_refCdeWeb, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.ItemFordoe_refCdeWeb, DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFordoe_refCdeWeb"
        CType(Me.ItemFordoe_refCdeWeb, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(419, 24)
        CType(Me.ItemFordoe_refCdeWeb, DevExpress.XtraLayout.BaseLayoutItem).Text = "doe_ref Cde Web"
        CType(Me.ItemFordoe_refCdeWeb, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        Me.ItemFordoe_WebPaiement.Control = Me.doe_WebPaiementTextEdit
        CType(Me.ItemFordoe_WebPaiement, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 116)
        CType(Me.ItemFordoe_WebPaiement, DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFordoe_WebPaiement"
        CType(Me.ItemFordoe_WebPaiement, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(419, 102)
        CType(Me.ItemFordoe_WebPaiement, DevExpress.XtraLayout.BaseLayoutItem).Text = "doe_Web Paiement"
        CType(Me.ItemFordoe_WebPaiement, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        Me.ItemFordoe_WebTransporteur.Control = Me.doe_WebTransporteurTextEdit
        CType(Me.ItemFordoe_WebTransporteur, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.ItemFordoe_WebTransporteur, DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFordoe_WebTransporteur"
        CType(Me.ItemFordoe_WebTransporteur, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(419, 92)
        CType(Me.ItemFordoe_WebTransporteur, DevExpress.XtraLayout.BaseLayoutItem).Text = "doe_Web Transporteur"
        CType(Me.ItemFordoe_WebTransporteur, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        CType(Me.GroupCommentaire.CaptionImageOptions, DevExpress.Utils.ImageOptions).SvgImage = CType(resources.GetObject("GroupCommentaire.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.GroupCommentaire.CaptionImageOptions, DevExpress.Utils.ImageOptions).SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupCommentaire.CustomizationFormText = "Commentaires"
        Me.GroupCommentaire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordoe_commentaire, Me.ItemFordoe_commentaireInterne})
        Me.GroupCommentaire.Location = New System.Drawing.Point(914, 0)
        Me.GroupCommentaire.Name = "GroupCommentaire"
        Me.GroupCommentaire.Size = New System.Drawing.Size(295, 311)
        Me.GroupCommentaire.Text = "Commentaires"
        Me.ItemFordoe_commentaire.Control = Me.doe_commentaireTextEdit
        Me.ItemFordoe_commentaire.CustomizationFormText = "doe_commentaire"
        Me.ItemFordoe_commentaire.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordoe_commentaire.Name = "ItemFordoe_commentaire"
        Me.ItemFordoe_commentaire.Size = New System.Drawing.Size(271, 119)
        Me.ItemFordoe_commentaire.Text = "doe_commentaire"
        Me.ItemFordoe_commentaire.TextLocation = DevExpress.Utils.Locations.Top
        Me.ItemFordoe_commentaire.TextSize = New System.Drawing.Size(124, 13)
        Me.ItemFordoe_commentaireInterne.Control = Me.doe_commentaireInterneMemoEdit
        Me.ItemFordoe_commentaireInterne.Location = New System.Drawing.Point(0, 119)
        Me.ItemFordoe_commentaireInterne.Name = "ItemFordoe_commentaireInterne"
        Me.ItemFordoe_commentaireInterne.Size = New System.Drawing.Size(271, 147)
        Me.ItemFordoe_commentaireInterne.StartNewLine = True
        Me.ItemFordoe_commentaireInterne.Text = "doe_commentaire Interne"
        Me.ItemFordoe_commentaireInterne.TextLocation = DevExpress.Utils.Locations.Top
        Me.ItemFordoe_commentaireInterne.TextSize = New System.Drawing.Size(124, 13)
        CType(Me.GroupClient.CaptionImageOptions, DevExpress.Utils.ImageOptions).SvgImage = CType(resources.GetObject("GroupClient.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.GroupClient.CaptionImageOptions, DevExpress.Utils.ImageOptions).SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupClient.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlClient, Me.LayoutControlItem12, Me.LayoutControlBoutonAjoutClient, Me.LayoutCtrlSplCommentaire, Me.LayoutCtrlLivraison, Me.LayoutControlItem10, Me.LayoutControlItem2, Me.ItemFordoe_code, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.EmptySpaceItem10, Me.LayoutCtrSiteAchat})
        Me.GroupClient.Location = New System.Drawing.Point(467, 0)
        Me.GroupClient.Name = "GroupClient"
        Me.GroupClient.Size = New System.Drawing.Size(447, 311)
        Me.GroupClient.Text = "Client"
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.ForeColor = System.Drawing.Color.Blue
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlClient.Control = Me.LkpClient
        Me.LayoutControlClient.CustomizationFormText = "doe_tiers"
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlClient"
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(248, 26)
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).Tag = "Client"
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).Text = "Client"
        CType(Me.LayoutControlClient, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem12.Control = Me.Spl_LoupeClient
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(248, 24)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem12"
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(26, 26)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.LayoutControlBoutonAjoutClient.Control = Me.SplAjoutClient
        Me.LayoutControlBoutonAjoutClient.CustomizationFormText = "LayoutControlBoutonAjoutClient"
        CType(Me.LayoutControlBoutonAjoutClient, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(274, 24)
        CType(Me.LayoutControlBoutonAjoutClient, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlBoutonAjoutClient"
        CType(Me.LayoutControlBoutonAjoutClient, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(26, 26)
        CType(Me.LayoutControlBoutonAjoutClient, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlBoutonAjoutClient, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.LayoutCtrlSplCommentaire.Control = Me.Spl_Commentaire
        CType(Me.LayoutCtrlSplCommentaire, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(300, 24)
        CType(Me.LayoutCtrlSplCommentaire, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutCtrlSplCommentaire"
        CType(Me.LayoutCtrlSplCommentaire, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(123, 26)
        CType(Me.LayoutCtrlSplCommentaire, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutCtrlSplCommentaire, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.LayoutCtrlLivraison.Control = Me.LkpLivraison
        CType(Me.LayoutCtrlLivraison, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 122)
        CType(Me.LayoutCtrlLivraison, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutCtrlLivraison"
        CType(Me.LayoutCtrlLivraison, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(423, 24)
        CType(Me.LayoutCtrlLivraison, DevExpress.XtraLayout.BaseLayoutItem).Text = "Adresse de livraison"
        CType(Me.LayoutCtrlLivraison, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem10.Control = Me.TxtTel
        Me.LayoutControlItem10.CustomizationFormText = "Téléphone"
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 50)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem10"
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(248, 24)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Text = "Téléphone"
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem2.Control = Me.TxtEmail
        Me.LayoutControlItem2.CustomizationFormText = "Email"
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 98)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem2"
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(423, 24)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Text = "Email"
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        Me.ItemFordoe_code.Control = Me.doe_codeSpinEdit
        Me.ItemFordoe_code.CustomizationFormText = "doe_code"
        CType(Me.ItemFordoe_code, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 146)
        CType(Me.ItemFordoe_code, DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFordoe_code"
        CType(Me.ItemFordoe_code, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(423, 120)
        CType(Me.ItemFordoe_code, DevExpress.XtraLayout.BaseLayoutItem).Text = "doe_code"
        CType(Me.ItemFordoe_code, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        CType(Me.ItemFordoe_code, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem11.Control = Me.TxtPortable
        Me.LayoutControlItem11.CustomizationFormText = "Portable"
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 74)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem11"
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(248, 24)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Text = "Portable"
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        Me.EmptySpaceItem3.AllowHotTrack = False
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(248, 50)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem3"
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(175, 24)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem10.AllowHotTrack = False
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(248, 74)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem10"
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(175, 24)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtrSiteAchat.Control = Me.LkpSiteAchat
        CType(Me.LayoutCtrSiteAchat, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutCtrSiteAchat, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutCtrSiteAchat"
        CType(Me.LayoutCtrSiteAchat, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(423, 24)
        CType(Me.LayoutCtrSiteAchat, DevExpress.XtraLayout.BaseLayoutItem).Text = "Site d'achat"
        CType(Me.LayoutCtrSiteAchat, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(124, 13)
        CType(Me.LayoutCtrSiteAchat, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlGrille.Control = Me.GrdCtlLigne
        Me.LayoutControlGrille.CustomizationFormText = "LayoutControlGrille"
        CType(Me.LayoutControlGrille, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 341)
        CType(Me.LayoutControlGrille, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGrille"
        CType(Me.LayoutControlGrille, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(1209, 214)
        CType(Me.LayoutControlGrille, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlGrille, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.XpVwUser.ObjectType = GetType(ORDER.UTILISATEUR)
        Me.XpVwUser.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Vendeur", DevExpress.Xpo.SortDirection.Ascending, "[Nom] + ' ' + [Prenom]", False, True)})
        Me.XpVwUser.Session = Me.UnitOfWork1
        Me.XpCollArtCompo.CriteriaString = "[artc_code] = -1"
        Me.XpCollArtCompo.ObjectType = GetType(ORDER.ARTICLE_COMPOSANT)
        Me.XpCollArtCompo.Session = Me.UnitOfWork1
        Me.XpCollArtCompo1.CriteriaString = "[artc_code] = -1"
        Me.XpCollArtCompo1.ObjectType = GetType(ORDER.ARTICLE_COMPOSANT)
        Me.XpCollArtCompo1.Session = Me.UnitOfWork1
        Me.XpCollLigne1.CriteriaString = "[dol_code] = -1"
        Me.XpCollLigne1.ObjectType = GetType(ORDER.DOCLIGNE)
        Me.XpCollLigne1.Session = Me.UnitOfWork1
        Me.XpVwVisuCde.CriteriaString = "[doe_code] = -1"
        Me.XpVwVisuCde.ObjectType = GetType(ORDER.DOCENTETE)
        Me.XpVwVisuCde.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("Commande", DevExpress.Xpo.SortDirection.Descending, "[doe_piece]", False, True), New DevExpress.Xpo.ViewProperty("Type", DevExpress.Xpo.SortDirection.None, "[dot_code]", False, True)})
        Me.XpVwVisuCde.Session = Me.UnitOfWork1
        Me.XpCollStatut.ObjectType = GetType(ORDER.DOCSTATUT)
        Me.XpCollStatut.Session = Me.UnitOfWork1
        Me.EmptySpaceItem13.AllowHotTrack = False
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 192)
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem13"
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(554, 10)
        CType(Me.EmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.SvgImageCollection1, DevExpress.Utils.ImageCollection(Of DevExpress.Utils.Svg.SvgImage, DevExpress.Utils.SvgImageInfo)).Add("customerprofilereport", "image://svgimages/outlook inspired/customerprofilereport.svg")
        CType(Me.SvgImageCollection1, DevExpress.Utils.ImageCollection(Of DevExpress.Utils.Svg.SvgImage, DevExpress.Utils.SvgImageInfo)).Add("task", "image://svgimages/outlook inspired/task.svg")
        CType(Me.SvgImageCollection1, DevExpress.Utils.ImageCollection(Of DevExpress.Utils.Svg.SvgImage, DevExpress.Utils.SvgImageInfo)).Add("actions_addcircled", "image://svgimages/icon builder/actions_addcircled.svg")
        CType(Me.SvgImageCollection1, DevExpress.Utils.ImageCollection(Of DevExpress.Utils.Svg.SvgImage, DevExpress.Utils.SvgImageInfo)).Add("actions_edit", "image://svgimages/icon builder/actions_edit.svg")
        CType(Me.SvgImageCollection1, DevExpress.Utils.ImageCollection(Of DevExpress.Utils.Svg.SvgImage, DevExpress.Utils.SvgImageInfo)).Add("preview", "image://svgimages/reports/preview.svg")
        CType(Me.SvgImageCollection1, DevExpress.Utils.ImageCollection(Of DevExpress.Utils.Svg.SvgImage, DevExpress.Utils.SvgImageInfo)).Add("glyph_mail", "image://svgimages/outlook inspired/glyph_mail.svg")
        CType(Me.SvgImageCollection1, DevExpress.Utils.ImageCollection(Of DevExpress.Utils.Svg.SvgImage, DevExpress.Utils.SvgImageInfo)).Add("print", "image://svgimages/print/print.svg")
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 671)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1229, 29)
        Me.PanelControl1.TabIndex = 2
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.DataLayoutControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 96)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1229, 575)
        Me.PanelControl2.TabIndex = 4
        '
        'coldol_parCbPortion
        '
        Me.coldol_parCbPortion.FieldName = "dol_parCbPortion"
        Me.coldol_parCbPortion.Name = "coldol_parCbPortion"
        '
        'XRUCommandeFiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1229, 700)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "XRUCommandeFiche"
        Me.Text = "Commande"
        CType(Me.RptPoids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptGridLkUpArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheckAllergene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTxtCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpAttributDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollAttributDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rptdec2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpCarac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptInteger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCommande, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.LkpSiteAchat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPortable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpArticle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpSsFam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSousFam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpFamille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeHeureLivraison.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dot_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_codeEDITextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_statutenvoiSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_infopiedTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_codeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_datelivraisonDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_datelivraisonDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_clotureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpLivraison.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpSite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_livreurTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_vehiculeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_regleCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_creditCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_nbrePersonneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_adulteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_heureEnlevementDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_debutReceptionDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_departDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_commentaireTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_commentaireInterneMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateActionDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_dateActionDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_pieceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_enfantTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_nbEtiquetteTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_prestaExterieurCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_refCdeWebTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_WebTransporteurTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doe_WebPaiementTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbVendeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordot_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_codeEDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_statutenvoi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_infopied, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupRechArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlLkpFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlSplAjoutArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrl_LkpSsFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrl_LkpArticle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupPied, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_piece, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_dateAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_datelivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_nbrePersonne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlHeure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_adulte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_enfant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_cloture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_regle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_credit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_PreneurCde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_nbEtiquette, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_prestaExterieur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_livreur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_vehicule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_heureEnlevement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_debutReception, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_depart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupWEB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_refCdeWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_WebPaiement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_WebTransporteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_commentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_commentaireInterne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlBoutonAjoutClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlSplCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordoe_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrSiteAchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtCompo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollArtCompo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLigne1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpVwVisuCde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollStatut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
