Partial Class XRUdossier
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUdossier))
        Me.LayoutControlGroup21.Location = New System.Drawing.Point(631, 117)
        Me.LayoutControlGroup21.Name = "LayoutControlGroup21"
        Me.LayoutControlGroup21.Size = New System.Drawing.Size(388, 487)
        Me.LayoutControlGroup21.Text = "Gestion commandes"
        '
        'ItemForsoc_MajCommInterneDetailLabo
        '
        Me.ItemForsoc_MajCommInterneDetailLabo.Control = Me.soc_MajCommInterneDetailLaboCheckEdit
        Me.ItemForsoc_MajCommInterneDetailLabo.Location = New System.Drawing.Point(0, 52)
        Me.ItemForsoc_MajCommInterneDetailLabo.Name = "ItemForsoc_MajCommInterneDetailLabo"
        Me.ItemForsoc_MajCommInterneDetailLabo.Size = New System.Drawing.Size(364, 26)
        Me.ItemForsoc_MajCommInterneDetailLabo.Text = "soc_Maj Comm Interne Detail Labo"
        Me.ItemForsoc_MajCommInterneDetailLabo.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_modifPrixVente
        '
        Me.ItemForsoc_modifPrixVente.Control = Me.soc_modifPrixVenteCheckEdit
        Me.ItemForsoc_modifPrixVente.Location = New System.Drawing.Point(0, 78)
        Me.ItemForsoc_modifPrixVente.Name = "ItemForsoc_modifPrixVente"
        Me.ItemForsoc_modifPrixVente.Size = New System.Drawing.Size(364, 26)
        Me.ItemForsoc_modifPrixVente.Text = "soc_modif Prix Vente"
        Me.ItemForsoc_modifPrixVente.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_filtreparCodeArt
        '
        Me.ItemForsoc_filtreparCodeArt.Control = Me.soc_filtreparCodeArtCheckEdit
        Me.ItemForsoc_filtreparCodeArt.Location = New System.Drawing.Point(0, 104)
        Me.ItemForsoc_filtreparCodeArt.Name = "ItemForsoc_filtreparCodeArt"
        Me.ItemForsoc_filtreparCodeArt.Size = New System.Drawing.Size(364, 338)
        Me.ItemForsoc_filtreparCodeArt.Text = "soc_filtrepar Code Art"
        Me.ItemForsoc_filtreparCodeArt.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_afficheStatut
        '
        Me.ItemForsoc_afficheStatut.Control = Me.soc_afficheStatutCheckEdit
        Me.ItemForsoc_afficheStatut.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_afficheStatut.Name = "ItemForsoc_afficheStatut"
        Me.ItemForsoc_afficheStatut.Size = New System.Drawing.Size(364, 26)
        Me.ItemForsoc_afficheStatut.Text = "soc_affiche Statut"
        Me.ItemForsoc_afficheStatut.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemFordos_poidsCalculeMontant
        '
        Me.ItemFordos_poidsCalculeMontant.Control = Me.dos_poidsCalculeMontantCheckEdit
        Me.ItemFordos_poidsCalculeMontant.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordos_poidsCalculeMontant.Name = "ItemFordos_poidsCalculeMontant"
        Me.ItemFordos_poidsCalculeMontant.Size = New System.Drawing.Size(364, 26)
        Me.ItemFordos_poidsCalculeMontant.Text = "dos_poids Calcule Montant"
        Me.ItemFordos_poidsCalculeMontant.TextSize = New System.Drawing.Size(246, 13)
        '
        'TabEcran
        '
        Me.TabEcran.CaptionImageOptions.SvgImage = CType(resources.GetObject("TabEcran.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEcran.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEcran.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlGrpTuile, Me.LayoutCtrlGrpOption, Me.LayoutControlGroup15})
        Me.TabEcran.Location = New System.Drawing.Point(0, 0)
        Me.TabEcran.Name = "TabEcran"
        Me.TabEcran.Size = New System.Drawing.Size(1019, 614)
        Me.TabEcran.Text = "Style écran"
        '
        'LayoutCtrlGrpTuile
        '
        Me.LayoutCtrlGrpTuile.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_ActiveCouleurTuile, Me.ItemForsoc_AfficheTuile, Me.ItemForsoc_couleurTuileArticle, Me.ItemForsoc_nbColonneTuile, Me.ItemForsoc_largeurTuile, Me.ItemForsoc_hauteurTuile, Me.EmptySpaceItem43, Me.EmptySpaceItem26})
        Me.LayoutCtrlGrpTuile.Location = New System.Drawing.Point(0, 123)
        Me.LayoutCtrlGrpTuile.Name = "LayoutCtrlGrpTuile"
        Me.LayoutCtrlGrpTuile.Size = New System.Drawing.Size(1019, 491)
        Me.LayoutCtrlGrpTuile.Text = "Option Tuile écran tactil"
        '
        'ItemForsoc_ActiveCouleurTuile
        '
        Me.ItemForsoc_ActiveCouleurTuile.Control = Me.soc_ActiveCouleurTuileCheckEdit
        Me.ItemForsoc_ActiveCouleurTuile.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_ActiveCouleurTuile.Name = "ItemForsoc_ActiveCouleurTuile"
        Me.ItemForsoc_ActiveCouleurTuile.Size = New System.Drawing.Size(452, 26)
        Me.ItemForsoc_ActiveCouleurTuile.Text = "soc_Active Couleur Tuile"
        Me.ItemForsoc_ActiveCouleurTuile.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_AfficheTuile
        '
        Me.ItemForsoc_AfficheTuile.Control = Me.soc_AfficheTuileCheckEdit
        Me.ItemForsoc_AfficheTuile.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_AfficheTuile.Name = "ItemForsoc_AfficheTuile"
        Me.ItemForsoc_AfficheTuile.Size = New System.Drawing.Size(452, 26)
        Me.ItemForsoc_AfficheTuile.Text = "soc_Affiche Tuile"
        Me.ItemForsoc_AfficheTuile.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_couleurTuileArticle
        '
        Me.ItemForsoc_couleurTuileArticle.Control = Me.soc_couleurTuileArticleColorPickEdit
        Me.ItemForsoc_couleurTuileArticle.Location = New System.Drawing.Point(0, 76)
        Me.ItemForsoc_couleurTuileArticle.Name = "ItemForsoc_couleurTuileArticle"
        Me.ItemForsoc_couleurTuileArticle.Size = New System.Drawing.Size(452, 109)
        Me.ItemForsoc_couleurTuileArticle.Text = "soc_couleur Tuile Article"
        Me.ItemForsoc_couleurTuileArticle.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_nbColonneTuile
        '
        Me.ItemForsoc_nbColonneTuile.Control = Me.soc_nbColonneTuileTextEdit
        Me.ItemForsoc_nbColonneTuile.Location = New System.Drawing.Point(0, 52)
        Me.ItemForsoc_nbColonneTuile.Name = "ItemForsoc_nbColonneTuile"
        Me.ItemForsoc_nbColonneTuile.Size = New System.Drawing.Size(452, 24)
        Me.ItemForsoc_nbColonneTuile.Text = "soc_nb Colonne Tuile"
        Me.ItemForsoc_nbColonneTuile.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_largeurTuile
        '
        Me.ItemForsoc_largeurTuile.Control = Me.soc_largeurTuileTextEdit
        Me.ItemForsoc_largeurTuile.Location = New System.Drawing.Point(0, 185)
        Me.ItemForsoc_largeurTuile.Name = "ItemForsoc_largeurTuile"
        Me.ItemForsoc_largeurTuile.Size = New System.Drawing.Size(452, 24)
        Me.ItemForsoc_largeurTuile.Text = "soc_largeur Tuile"
        Me.ItemForsoc_largeurTuile.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_hauteurTuile
        '
        Me.ItemForsoc_hauteurTuile.Control = Me.soc_hauteurTuileTextEdit
        Me.ItemForsoc_hauteurTuile.Location = New System.Drawing.Point(0, 209)
        Me.ItemForsoc_hauteurTuile.Name = "ItemForsoc_hauteurTuile"
        Me.ItemForsoc_hauteurTuile.Size = New System.Drawing.Size(452, 24)
        Me.ItemForsoc_hauteurTuile.Text = "soc_hauteur Tuile"
        Me.ItemForsoc_hauteurTuile.TextSize = New System.Drawing.Size(246, 13)
        '
        'EmptySpaceItem43
        '
        Me.EmptySpaceItem43.AllowHotTrack = False
        Me.EmptySpaceItem43.Location = New System.Drawing.Point(0, 233)
        Me.EmptySpaceItem43.Name = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Size = New System.Drawing.Size(452, 213)
        Me.EmptySpaceItem43.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(452, 0)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(543, 446)
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtrlGrpOption
        '
        Me.LayoutCtrlGrpOption.CustomizationFormText = "LayoutCtrlGrpOption"
        Me.LayoutCtrlGrpOption.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_tactilVente, Me.ItemForsoc_tactilAchat, Me.EmptySpaceItem1, Me.ItemForsoc_tactilViaProfil})
        Me.LayoutCtrlGrpOption.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCtrlGrpOption.Name = "LayoutCtrlGrpOption"
        Me.LayoutCtrlGrpOption.Size = New System.Drawing.Size(660, 123)
        Me.LayoutCtrlGrpOption.Text = "Options des écrans"
        '
        'ItemForsoc_tactilVente
        '
        Me.ItemForsoc_tactilVente.Control = Me.soc_tactilVenteCheckEdit
        Me.ItemForsoc_tactilVente.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_tactilVente.Name = "ItemForsoc_tactilVente"
        Me.ItemForsoc_tactilVente.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_tactilVente.Text = "soc_tactil Vente"
        Me.ItemForsoc_tactilVente.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_tactilAchat
        '
        Me.ItemForsoc_tactilAchat.Control = Me.soc_tactilAchatCheckEdit
        Me.ItemForsoc_tactilAchat.Location = New System.Drawing.Point(0, 52)
        Me.ItemForsoc_tactilAchat.Name = "ItemForsoc_tactilAchat"
        Me.ItemForsoc_tactilAchat.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_tactilAchat.Text = "soc_tactil Achat"
        Me.ItemForsoc_tactilAchat.TextSize = New System.Drawing.Size(246, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(281, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(355, 78)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForsoc_tactilViaProfil
        '
        Me.ItemForsoc_tactilViaProfil.Control = Me.soc_tactilViaProfilCheckEdit
        Me.ItemForsoc_tactilViaProfil.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_tactilViaProfil.Name = "ItemForsoc_tactilViaProfil"
        Me.ItemForsoc_tactilViaProfil.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_tactilViaProfil.Text = "soc_tactil Via Profil"
        Me.ItemForsoc_tactilViaProfil.TextSize = New System.Drawing.Size(246, 13)
        '
        'LayoutControlGroup15
        '
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(660, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(359, 123)
        Me.LayoutControlGroup15.Text = "Fiche client"
        '
        'TabEditions
        '
        Me.TabEditions.CaptionImageOptions.SvgImage = CType(resources.GetObject("TabEditions.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEditions.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEditions.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup8})
        Me.TabEditions.Location = New System.Drawing.Point(0, 0)
        Me.TabEditions.Name = "TabEditions"
        Me.TabEditions.Size = New System.Drawing.Size(1019, 614)
        Me.TabEditions.Text = "Paramètres des éditions"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_imprCodeBarre, Me.ItemFordos_afficheAccessoire, Me.ItemForsoc_affichePageInfo, Me.ItemFordos_gestionCartouchePied, Me.ItemFordos_gestionPoids, Me.ItemFordos_afficheAllergene, Me.ItemFordos_afficheParType, Me.ItemForsoc_nbreDecimal, Me.ItemForsoc_nbEtiquette, Me.soc_etiquette, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.SimpleSeparator2, Me.SimpleSeparator4, Me.ItemFordos_editionRepx, Me.ItemFordos_logoRepx, Me.ItemForsoc_editionPrepaRecette})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1019, 201)
        Me.LayoutControlGroup6.Text = "Options"
        '
        'ItemForsoc_imprCodeBarre
        '
        Me.ItemForsoc_imprCodeBarre.Control = Me.soc_imprCodeBarreCheckEdit
        Me.ItemForsoc_imprCodeBarre.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_imprCodeBarre.Name = "ItemForsoc_imprCodeBarre"
        Me.ItemForsoc_imprCodeBarre.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_imprCodeBarre.Text = "soc_impr Code Barre"
        Me.ItemForsoc_imprCodeBarre.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemFordos_afficheAccessoire
        '
        Me.ItemFordos_afficheAccessoire.Control = Me.dos_afficheAccessoireCheckEdit
        Me.ItemFordos_afficheAccessoire.Location = New System.Drawing.Point(0, 52)
        Me.ItemFordos_afficheAccessoire.Name = "ItemFordos_afficheAccessoire"
        Me.ItemFordos_afficheAccessoire.Size = New System.Drawing.Size(281, 26)
        Me.ItemFordos_afficheAccessoire.Text = "dos_affiche Accessoire"
        Me.ItemFordos_afficheAccessoire.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_affichePageInfo
        '
        Me.ItemForsoc_affichePageInfo.Control = Me.soc_affichePageInfoCheckEdit
        Me.ItemForsoc_affichePageInfo.Location = New System.Drawing.Point(0, 78)
        Me.ItemForsoc_affichePageInfo.Name = "ItemForsoc_affichePageInfo"
        Me.ItemForsoc_affichePageInfo.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_affichePageInfo.Text = "soc_affiche Page Info"
        Me.ItemForsoc_affichePageInfo.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemFordos_gestionCartouchePied
        '
        Me.ItemFordos_gestionCartouchePied.Control = Me.dos_gestionCartouchePiedCheckEdit
        Me.ItemFordos_gestionCartouchePied.Location = New System.Drawing.Point(0, 104)
        Me.ItemFordos_gestionCartouchePied.Name = "ItemFordos_gestionCartouchePied"
        Me.ItemFordos_gestionCartouchePied.Size = New System.Drawing.Size(281, 26)
        Me.ItemFordos_gestionCartouchePied.Text = "dos_gestion Cartouche Pied"
        Me.ItemFordos_gestionCartouchePied.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemFordos_gestionPoids
        '
        Me.ItemFordos_gestionPoids.Control = Me.dos_gestionPoidsCheckEdit
        Me.ItemFordos_gestionPoids.Location = New System.Drawing.Point(282, 26)
        Me.ItemFordos_gestionPoids.Name = "ItemFordos_gestionPoids"
        Me.ItemFordos_gestionPoids.Size = New System.Drawing.Size(312, 26)
        Me.ItemFordos_gestionPoids.Text = "dos_gestion Poids"
        Me.ItemFordos_gestionPoids.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemFordos_afficheAllergene
        '
        Me.ItemFordos_afficheAllergene.Control = Me.dos_afficheAllergeneCheckEdit
        Me.ItemFordos_afficheAllergene.Location = New System.Drawing.Point(282, 52)
        Me.ItemFordos_afficheAllergene.Name = "ItemFordos_afficheAllergene"
        Me.ItemFordos_afficheAllergene.Size = New System.Drawing.Size(312, 26)
        Me.ItemFordos_afficheAllergene.Text = "dos_affiche Allergene"
        Me.ItemFordos_afficheAllergene.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemFordos_afficheParType
        '
        Me.ItemFordos_afficheParType.Control = Me.dos_afficheParTypeCheckEdit
        Me.ItemFordos_afficheParType.Location = New System.Drawing.Point(282, 78)
        Me.ItemFordos_afficheParType.Name = "ItemFordos_afficheParType"
        Me.ItemFordos_afficheParType.Size = New System.Drawing.Size(312, 26)
        Me.ItemFordos_afficheParType.Text = "dos_affiche Par Type"
        Me.ItemFordos_afficheParType.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_nbreDecimal
        '
        Me.ItemForsoc_nbreDecimal.Control = Me.soc_nbreDecimalTextEdit
        Me.ItemForsoc_nbreDecimal.Location = New System.Drawing.Point(282, 104)
        Me.ItemForsoc_nbreDecimal.Name = "ItemForsoc_nbreDecimal"
        Me.ItemForsoc_nbreDecimal.Size = New System.Drawing.Size(312, 26)
        Me.ItemForsoc_nbreDecimal.Text = "soc_nbre Decimal"
        Me.ItemForsoc_nbreDecimal.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_nbEtiquette
        '
        Me.ItemForsoc_nbEtiquette.Control = Me.soc_nbEtiquetteTextEdit
        Me.ItemForsoc_nbEtiquette.Location = New System.Drawing.Point(595, 26)
        Me.ItemForsoc_nbEtiquette.Name = "ItemForsoc_nbEtiquette"
        Me.ItemForsoc_nbEtiquette.Size = New System.Drawing.Size(312, 24)
        Me.ItemForsoc_nbEtiquette.Text = "Nb Etiquette"
        Me.ItemForsoc_nbEtiquette.TextSize = New System.Drawing.Size(246, 13)
        '
        'soc_etiquette
        '
        Me.soc_etiquette.Control = Me.TextCheminEtiquette
        Me.soc_etiquette.Location = New System.Drawing.Point(595, 50)
        Me.soc_etiquette.Name = "soc_etiquette"
        Me.soc_etiquette.Size = New System.Drawing.Size(400, 24)
        Me.soc_etiquette.TextSize = New System.Drawing.Size(246, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(907, 26)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(88, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(595, 74)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(400, 56)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(281, 26)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(1, 104)
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.Location = New System.Drawing.Point(594, 0)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(1, 130)
        '
        'ItemFordos_editionRepx
        '
        Me.ItemFordos_editionRepx.Control = Me.dos_editionRepxCheckEdit
        Me.ItemFordos_editionRepx.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordos_editionRepx.Name = "ItemFordos_editionRepx"
        Me.ItemFordos_editionRepx.Size = New System.Drawing.Size(594, 26)
        Me.ItemFordos_editionRepx.Text = "dos_edition Repx"
        Me.ItemFordos_editionRepx.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemFordos_logoRepx
        '
        Me.ItemFordos_logoRepx.Control = Me.dos_logoRepxCheckEdit
        Me.ItemFordos_logoRepx.Location = New System.Drawing.Point(595, 0)
        Me.ItemFordos_logoRepx.Name = "ItemFordos_logoRepx"
        Me.ItemFordos_logoRepx.Size = New System.Drawing.Size(400, 26)
        Me.ItemFordos_logoRepx.Text = "dos_logo Repx"
        Me.ItemFordos_logoRepx.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_editionPrepaRecette
        '
        Me.ItemForsoc_editionPrepaRecette.Control = Me.soc_editionPrepaRecetteCheckEdit
        Me.ItemForsoc_editionPrepaRecette.Location = New System.Drawing.Point(0, 130)
        Me.ItemForsoc_editionPrepaRecette.Name = "ItemForsoc_editionPrepaRecette"
        Me.ItemForsoc_editionPrepaRecette.Size = New System.Drawing.Size(995, 26)
        Me.ItemForsoc_editionPrepaRecette.Text = "soc_edition Prepa Recette"
        Me.ItemForsoc_editionPrepaRecette.TextSize = New System.Drawing.Size(246, 13)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_sauvegarderCde, Me.ItemForsoc_sauvegarderPrepaCde, Me.ItemForsoc_delestageRepertoirePrepaCde, Me.EmptySpaceItem14, Me.SimpleSeparator3, Me.EmptySpaceItem16, Me.LayoutControlRepertSauv, Me.ItemForsoc_repertoirePrepaCde})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 201)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1019, 413)
        Me.LayoutControlGroup8.Text = "Sauvegarde"
        '
        'ItemForsoc_sauvegarderCde
        '
        Me.ItemForsoc_sauvegarderCde.Control = Me.soc_sauvegarderCdeCheckEdit
        Me.ItemForsoc_sauvegarderCde.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_sauvegarderCde.Name = "ItemForsoc_sauvegarderCde"
        Me.ItemForsoc_sauvegarderCde.Size = New System.Drawing.Size(408, 26)
        Me.ItemForsoc_sauvegarderCde.Text = "soc_sauvegarder Cde"
        Me.ItemForsoc_sauvegarderCde.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_sauvegarderPrepaCde
        '
        Me.ItemForsoc_sauvegarderPrepaCde.Control = Me.soc_sauvegarderPrepaCdeCheckEdit
        Me.ItemForsoc_sauvegarderPrepaCde.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_sauvegarderPrepaCde.Name = "ItemForsoc_sauvegarderPrepaCde"
        Me.ItemForsoc_sauvegarderPrepaCde.Size = New System.Drawing.Size(408, 26)
        Me.ItemForsoc_sauvegarderPrepaCde.Tag = ""
        Me.ItemForsoc_sauvegarderPrepaCde.Text = "soc_sauvegarderPrepaCde"
        Me.ItemForsoc_sauvegarderPrepaCde.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_delestageRepertoirePrepaCde
        '
        Me.ItemForsoc_delestageRepertoirePrepaCde.Control = Me.soc_delestageRepertoirePrepaCdeTextEdit
        Me.ItemForsoc_delestageRepertoirePrepaCde.Location = New System.Drawing.Point(0, 52)
        Me.ItemForsoc_delestageRepertoirePrepaCde.Name = "ItemForsoc_delestageRepertoirePrepaCde"
        Me.ItemForsoc_delestageRepertoirePrepaCde.Size = New System.Drawing.Size(408, 24)
        Me.ItemForsoc_delestageRepertoirePrepaCde.Tag = "Délai conservation"
        Me.ItemForsoc_delestageRepertoirePrepaCde.Text = "Délai conservation"
        Me.ItemForsoc_delestageRepertoirePrepaCde.TextSize = New System.Drawing.Size(246, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(409, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(586, 76)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(408, 0)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(1, 76)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 124)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(995, 158)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(995, 158)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(995, 244)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlRepertSauv
        '
        Me.LayoutControlRepertSauv.Control = Me.TxtRepertoireSauv
        Me.LayoutControlRepertSauv.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlRepertSauv.Name = "LayoutControlRepertSauv"
        Me.LayoutControlRepertSauv.Size = New System.Drawing.Size(995, 24)
        Me.LayoutControlRepertSauv.Text = "Répertoire de sauvegarde"
        Me.LayoutControlRepertSauv.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_repertoirePrepaCde
        '
        Me.ItemForsoc_repertoirePrepaCde.Control = Me.soc_repertoirePrepaCdeButtonEdit
        Me.ItemForsoc_repertoirePrepaCde.Location = New System.Drawing.Point(0, 100)
        Me.ItemForsoc_repertoirePrepaCde.Name = "ItemForsoc_repertoirePrepaCde"
        Me.ItemForsoc_repertoirePrepaCde.Size = New System.Drawing.Size(995, 24)
        Me.ItemForsoc_repertoirePrepaCde.Text = "soc_repertoire Prepa Cde"
        Me.ItemForsoc_repertoirePrepaCde.TextSize = New System.Drawing.Size(246, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CaptionImageOptions.SvgImage = CType(resources.GetObject("LayoutControlGroup1.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LayoutControlGroup1.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup23, Me.LayoutControlGroup25, Me.LayoutControlGroup24, Me.SimpleSeparator1, Me.EmptySpaceItem15, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1019, 614)
        Me.LayoutControlGroup1.Text = "Paramètres analyse"
        '
        'LayoutControlGroup23
        '
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_stockContinue, Me.ItemForsoc_affichageQteComposantDispo})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
        Me.LayoutControlGroup23.Size = New System.Drawing.Size(667, 97)
        Me.LayoutControlGroup23.Text = "Analyse disponibilités"
        '
        'ItemForsoc_stockContinue
        '
        Me.ItemForsoc_stockContinue.Control = Me.soc_stockContinueCheckEdit
        Me.ItemForsoc_stockContinue.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_stockContinue.Name = "ItemForsoc_stockContinue"
        Me.ItemForsoc_stockContinue.Size = New System.Drawing.Size(643, 26)
        Me.ItemForsoc_stockContinue.Text = "soc_stock Continue"
        Me.ItemForsoc_stockContinue.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_affichageQteComposantDispo
        '
        Me.ItemForsoc_affichageQteComposantDispo.Control = Me.soc_affichageQteComposantDispoCheckEdit
        Me.ItemForsoc_affichageQteComposantDispo.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_affichageQteComposantDispo.Name = "ItemForsoc_affichageQteComposantDispo"
        Me.ItemForsoc_affichageQteComposantDispo.Size = New System.Drawing.Size(643, 26)
        Me.ItemForsoc_affichageQteComposantDispo.Text = "soc_affichage Qte Composant Dispo"
        Me.ItemForsoc_affichageQteComposantDispo.TextSize = New System.Drawing.Size(246, 13)
        '
        'LayoutControlGroup25
        '
        Me.LayoutControlGroup25.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_masquerCompose, Me.ItemForsoc_optAnalyseNiveauDefaut, Me.ItemForsoc_affichageMtt})
        Me.LayoutControlGroup25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup25.Name = "LayoutControlGroup25"
        Me.LayoutControlGroup25.Size = New System.Drawing.Size(667, 121)
        Me.LayoutControlGroup25.Text = "Préparation de commandes"
        '
        'ItemForsoc_masquerCompose
        '
        Me.ItemForsoc_masquerCompose.Control = Me.soc_masquerComposeCheckEdit
        Me.ItemForsoc_masquerCompose.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_masquerCompose.Name = "ItemForsoc_masquerCompose"
        Me.ItemForsoc_masquerCompose.Size = New System.Drawing.Size(643, 26)
        Me.ItemForsoc_masquerCompose.Text = "soc_masquer Compose"
        Me.ItemForsoc_masquerCompose.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_optAnalyseNiveauDefaut
        '
        Me.ItemForsoc_optAnalyseNiveauDefaut.Control = Me.soc_optAnalyseNiveauDefautTextEdit
        Me.ItemForsoc_optAnalyseNiveauDefaut.Location = New System.Drawing.Point(0, 52)
        Me.ItemForsoc_optAnalyseNiveauDefaut.Name = "ItemForsoc_optAnalyseNiveauDefaut"
        Me.ItemForsoc_optAnalyseNiveauDefaut.Size = New System.Drawing.Size(643, 24)
        Me.ItemForsoc_optAnalyseNiveauDefaut.Text = "soc_opt Analyse Niveau Defaut"
        Me.ItemForsoc_optAnalyseNiveauDefaut.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_affichageMtt
        '
        Me.ItemForsoc_affichageMtt.Control = Me.soc_affichageMttCheckEdit
        Me.ItemForsoc_affichageMtt.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_affichageMtt.Name = "ItemForsoc_affichageMtt"
        Me.ItemForsoc_affichageMtt.Size = New System.Drawing.Size(643, 26)
        Me.ItemForsoc_affichageMtt.Text = "soc_affichage Mtt"
        Me.ItemForsoc_affichageMtt.TextSize = New System.Drawing.Size(246, 13)
        '
        'LayoutControlGroup24
        '
        Me.LayoutControlGroup24.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_optionAlerteStock, Me.ItemForsoc_dateDebStock, Me.ItemForsoc_dateFinStock, Me.ItemForsoc_qteMiniStock})
        Me.LayoutControlGroup24.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlGroup24.Name = "LayoutControlGroup24"
        Me.LayoutControlGroup24.Size = New System.Drawing.Size(667, 143)
        Me.LayoutControlGroup24.Text = "Alerte Stock"
        '
        'ItemForsoc_optionAlerteStock
        '
        Me.ItemForsoc_optionAlerteStock.Control = Me.soc_optionAlerteStockCheckEdit
        Me.ItemForsoc_optionAlerteStock.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_optionAlerteStock.Name = "ItemForsoc_optionAlerteStock"
        Me.ItemForsoc_optionAlerteStock.Size = New System.Drawing.Size(643, 26)
        Me.ItemForsoc_optionAlerteStock.Text = "soc_option Alerte Stock"
        Me.ItemForsoc_optionAlerteStock.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_dateDebStock
        '
        Me.ItemForsoc_dateDebStock.Control = Me.soc_dateDebStockDateEdit
        Me.ItemForsoc_dateDebStock.Location = New System.Drawing.Point(0, 26)
        Me.ItemForsoc_dateDebStock.Name = "ItemForsoc_dateDebStock"
        Me.ItemForsoc_dateDebStock.Size = New System.Drawing.Size(643, 24)
        Me.ItemForsoc_dateDebStock.Text = "soc_date Deb Stock"
        Me.ItemForsoc_dateDebStock.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_dateFinStock
        '
        Me.ItemForsoc_dateFinStock.Control = Me.soc_dateFinStockDateEdit
        Me.ItemForsoc_dateFinStock.Location = New System.Drawing.Point(0, 50)
        Me.ItemForsoc_dateFinStock.Name = "ItemForsoc_dateFinStock"
        Me.ItemForsoc_dateFinStock.Size = New System.Drawing.Size(643, 24)
        Me.ItemForsoc_dateFinStock.Text = "soc_date Fin Stock"
        Me.ItemForsoc_dateFinStock.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_qteMiniStock
        '
        Me.ItemForsoc_qteMiniStock.Control = Me.soc_qteMiniStockTextEdit
        Me.ItemForsoc_qteMiniStock.Location = New System.Drawing.Point(0, 74)
        Me.ItemForsoc_qteMiniStock.Name = "ItemForsoc_qteMiniStock"
        Me.ItemForsoc_qteMiniStock.Size = New System.Drawing.Size(643, 24)
        Me.ItemForsoc_qteMiniStock.Text = "soc_qte Mini Stock"
        Me.ItemForsoc_qteMiniStock.TextSize = New System.Drawing.Size(246, 13)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(1018, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1, 614)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 361)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(667, 253)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(667, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(351, 614)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabMail
        '
        Me.TabMail.CaptionImageOptions.SvgImage = CType(resources.GetObject("TabMail.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabMail.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabMail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup16, Me.EmptySpaceItem20, Me.EmptySpaceItem18, Me.LayoutControlGroup17})
        Me.TabMail.Location = New System.Drawing.Point(0, 0)
        Me.TabMail.Name = "TabMail"
        Me.TabMail.Size = New System.Drawing.Size(1019, 614)
        Me.TabMail.Text = "Paramètres Email"
        '
        'LayoutControlGroup16
        '
        Me.LayoutControlGroup16.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsoc_mail, Me.ItemForsoc_hote, Me.ItemForsoc_port, Me.EmptySpaceItem8, Me.ItemForsoc_smptUser, Me.ItemForsoc_smptMdp, Me.ItemForsoc_authentification, Me.ItemForsoc_envoiSecurise, Me.EmptySpaceItem10, Me.EmptySpaceItem12, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.ItemForsoc_mailAvecSignature, Me.EmptySpaceItem13, Me.EmptySpaceItem11, Me.EmptySpaceItem24, Me.EmptySpaceItem22, Me.EmptySpaceItem36, Me.EmptySpaceItem7, Me.ItemForsoc_clientId, Me.ItemForsoc_cleSecret, Me.ItemForsoc_optOauth2, Me.ItemForsoc_imgSignature, Me.LayoutCtlBtnSignature, Me.EmptySpaceItem23, Me.LayoutControlItem3, Me.ItemForsoc_sansOptSecurite})
        Me.LayoutControlGroup16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup16.Name = "LayoutControlGroup16"
        Me.LayoutControlGroup16.Size = New System.Drawing.Size(751, 395)
        Me.LayoutControlGroup16.Text = "Paramètres"
        '
        'ItemForsoc_mail
        '
        Me.ItemForsoc_mail.Control = Me.soc_mailTextEdit
        Me.ItemForsoc_mail.CustomizationFormText = "soc_mail"
        Me.ItemForsoc_mail.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsoc_mail.Name = "ItemForsoc_mail"
        Me.ItemForsoc_mail.Size = New System.Drawing.Size(580, 24)
        Me.ItemForsoc_mail.Text = "soc_mail"
        Me.ItemForsoc_mail.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_hote
        '
        Me.ItemForsoc_hote.Control = Me.soc_hoteTextEdit
        Me.ItemForsoc_hote.Location = New System.Drawing.Point(0, 24)
        Me.ItemForsoc_hote.Name = "ItemForsoc_hote"
        Me.ItemForsoc_hote.Size = New System.Drawing.Size(580, 24)
        Me.ItemForsoc_hote.Text = "soc_hote"
        Me.ItemForsoc_hote.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_port
        '
        Me.ItemForsoc_port.Control = Me.soc_portTextEdit
        Me.ItemForsoc_port.Location = New System.Drawing.Point(0, 48)
        Me.ItemForsoc_port.Name = "ItemForsoc_port"
        Me.ItemForsoc_port.Size = New System.Drawing.Size(312, 24)
        Me.ItemForsoc_port.Text = "soc_port"
        Me.ItemForsoc_port.TextSize = New System.Drawing.Size(246, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(312, 48)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(415, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForsoc_smptUser
        '
        Me.ItemForsoc_smptUser.Control = Me.soc_smptUserTextEdit
        Me.ItemForsoc_smptUser.Location = New System.Drawing.Point(0, 72)
        Me.ItemForsoc_smptUser.Name = "ItemForsoc_smptUser"
        Me.ItemForsoc_smptUser.Size = New System.Drawing.Size(580, 24)
        Me.ItemForsoc_smptUser.Text = "soc_smpt User"
        Me.ItemForsoc_smptUser.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_smptMdp
        '
        Me.ItemForsoc_smptMdp.Control = Me.soc_smptMdpTextEdit
        Me.ItemForsoc_smptMdp.Location = New System.Drawing.Point(0, 96)
        Me.ItemForsoc_smptMdp.Name = "ItemForsoc_smptMdp"
        Me.ItemForsoc_smptMdp.Size = New System.Drawing.Size(580, 24)
        Me.ItemForsoc_smptMdp.Text = "soc_smpt Mdp"
        Me.ItemForsoc_smptMdp.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_authentification
        '
        Me.ItemForsoc_authentification.Control = Me.soc_authentificationCheckEdit
        Me.ItemForsoc_authentification.Location = New System.Drawing.Point(0, 120)
        Me.ItemForsoc_authentification.Name = "ItemForsoc_authentification"
        Me.ItemForsoc_authentification.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_authentification.Text = "soc_authentification"
        Me.ItemForsoc_authentification.TextSize = New System.Drawing.Size(246, 13)
        '
        'ItemForsoc_envoiSecurise
        '
        Me.ItemForsoc_envoiSecurise.Control = Me.soc_envoiSecuriseCheckEdit
        Me.ItemForsoc_envoiSecurise.Location = New System.Drawing.Point(0, 146)
        Me.ItemForsoc_envoiSecurise.Name = "ItemForsoc_envoiSecurise"
        Me.ItemForsoc_envoiSecurise.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_envoiSecurise.Text = "soc_envoi Securise"
        Me.ItemForsoc_envoiSecurise.TextSize = New System.Drawing.Size(246, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(281, 120)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(446, 26)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(281, 146)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(446, 78)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextMailDestinataire
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 272)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(580, 26)
        Me.LayoutControlItem2.Text = "Test : mail destinataire"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(246, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SplTestMail
        Me.LayoutControlItem1.Location = New System.Drawing.Point(580, 272)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ItemForsoc_mailAvecSignature
        '
        Me.ItemForsoc_mailAvecSignature.Control = Me.soc_mailAvecSignatureCheckEdit
        Me.ItemForsoc_mailAvecSignature.Location = New System.Drawing.Point(0, 298)
        Me.ItemForsoc_mailAvecSignature.Name = "ItemForsoc_mailAvecSignature"
        Me.ItemForsoc_mailAvecSignature.Size = New System.Drawing.Size(281, 26)
        Me.ItemForsoc_mailAvecSignature.Text = "soc_mail Avec Signature"
        Me.ItemForsoc_mailAvecSignature.TextSize = New System.Drawing.Size(246, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(580, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(147, 24)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(580, 24)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(147, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(580, 72)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(147, 24)
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(580, 96)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(147, 24)
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem36
        '
        Me.EmptySpaceItem36.AllowHotTrack = False
        Me.EmptySpaceItem36.Location = New System.Drawing.Point(717, 272)
        Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem36.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
    End Sub
End Class
