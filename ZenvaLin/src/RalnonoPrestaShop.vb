' Pushes catalogue data from the ERP's XPO objects to a PrestaShop shop through the PrestaSharp
' factories and a few direct web-service requests, and pulls shop orders back into ERP documents.
' synchroArticle runs the outbound stages in a fixed order. Families and sub-families become
' categories, attribute groups and their values become product options, published articles become
' products, and each product's active attribute values become combinations. Articles that are no
' longer published are then deactivated. synchroCommande runs the inbound side, resolving a
' client, a document header and its lines for each order created in a date window. Both entry
' points read the connection settings from the first DOSSIER with dos_code of at least 1, and each
' moves its own last-run date on that record, so the next run only selects what changed or arrived
' since.
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports Bukimedia.PrestaSharp
Imports Bukimedia.PrestaSharp.[Lib]
Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities.FilterEntities

''' <summary>
''' Outer container for the Synchro class; it declares no members of its own.
''' </summary>
Public Class RalnonoPrestaShop
    ''' <summary>
    ''' Holds the synchronisation routines as Shared members, all except ResizeImage. No state is
    ''' kept between calls: each method builds its own factories and web requests from the URL,
    ''' account and password passed in or read from the DOSSIER record.
    ''' </summary>
    Public Class Synchro

        ''' <summary>
        ''' Entry point of the outbound run. The three check flags choose which stages run:
        ''' families, attributes, articles. Depublication is tied to the article stage. isTache
        ''' selects where errors go, a message box for an interactive run or the log file for a
        ''' scheduled one. txtMsg only receives progress text through SynchroLog and may be Nothing.
        ''' Configuration problems are collected in MsgErr and reported at the end, while an
        ''' exception aborts the rest of the run.
        ''' </summary>
        Public Shared Sub synchroArticle(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal isTache As Boolean, ByRef txtMsg As DevExpress.XtraEditors.TextEdit, ByVal checkMajFamille As Boolean, ByVal checkMajAttribut As Boolean, ByVal checkMajArticle As Boolean)


            Dim OBJ_DOSSIER As ORDER.DOSSIER
            Dim MsgErr As String = ""
            Dim BaseUrl As String = ""
            Dim Account As String = ""
            Dim Password As String = ""
            Dim txtIntitule As String = ""

            ' Factory variables are declared up front but created just before each use, each time
            ' with the same URL, account and password read from the DOSSIER record.
            Dim FactoryProduct As ProductFactory = Nothing
            Dim FactoryTaxRule As TaxRuleFactory = Nothing
            Dim FactoryTax As TaxFactory = Nothing
            Dim FactoryTaxRuleGroup As TaxRuleGroupFactory = Nothing
            Dim FactoryImage As ImageFactory = Nothing
            Dim FactoryFeatureProd As ProductFeatureFactory = Nothing
            Dim FactoryFeatureProdValue As ProductFeatureValueFactory = Nothing
            Dim FactoryAttribut As ProductOptionFactory = Nothing
            Dim FactoryAttributValue As ProductOptionValueFactory = Nothing
            Dim FactoryCombinaison As CombinationFactory = Nothing


            Dim LstProduct As New List(Of Entities.product)
            Dim LstTaxRule As New List(Of Entities.tax_rule)
            Dim LstTax As New List(Of Entities.tax)
            Dim LstTaxRuleGroup As New List(Of Entities.tax_rule_group)
            Dim LstDeclination As New List(Of declination)
            ' Pairs each shop option-value association with the ERP attribute value it came from,
            ' so the combination step can read prices and the default flag for that value. It is
            ' rebuilt for every article in the second pass.
            Dim ProductAttribut As Dictionary(Of product_option_value, ORDER.ARTICLE_VALEUR_ATTRIBUT)

            Dim oProduit, oProduitCreat As Entities.product
            Dim oCombinaison As Entities.combination
            Dim oAssoAttribut As combinations

            ' Three collections bound to the same unit of work. Their Criteria are set per stage,
            ' and a Nothing criterion means every row of the table is read.
            Dim xpcollArt As New XPCollection(Of ORDER.ARTICLE)(uow)
            Dim xpcollFam As New XPCollection(Of ORDER.ARTICLE_FAMILLE)(uow)
            Dim xpcollSsFam As New XPCollection(Of ORDER.ARTICLE_FAMILLE_SSFAM)(uow)
            Dim critBinOp As DevExpress.Data.Filtering.BinaryOperator = Nothing
            Dim critBinOpDepub As DevExpress.Data.Filtering.BinaryOperator = Nothing
            ' Date filter shared by the family and article stages. It stays Nothing on a first
            ' run, when no previous sync date exists.
            Dim BinOpCrit As DevExpress.Data.Filtering.BinaryOperator = Nothing
            Dim BinOpCritPubWeb As DevExpress.Data.Filtering.BinaryOperator = Nothing

            Dim dicoCrit As New Dictionary(Of String, String)
            ' Declared alongside the other locals but not read anywhere in this method.
            Dim dicoImg As New Dictionary(Of String, Long)
            Dim idFamWeb As Long = 0
            Dim idSsFamWeb As Long = 0
            Dim idSecondFamWeb As Long = 0
            Dim idSecondSsFamWeb As Long = 0
            Dim oFamille As ORDER.ARTICLE_FAMILLE = Nothing
            Dim oSsFamille As ORDER.ARTICLE_FAMILLE_SSFAM = Nothing
            ' Captured before any remote call, so it marks the start of the run. It becomes the
            ' new last-sync date, which means records modified while the run is in progress still
            ' fall inside the next run's filter.
            Dim ProchDateSynchro As DateTime = Now()
            Dim tva As Decimal = 0
            ' Starts at 0 and is incremented before each progress message, so the first article is
            ' reported as 1/N. It is reset to 1 for the combination pass.
            Dim IncArt As Integer
            ' Per-family counter of sub-families, used only in progress text. It is reset to 1 for
            ' each family.
            Dim decalage As Integer = 1
            Dim ReferenceNumber As Int64 = 0
            ' Codes of the articles actually sent as products in the first pass. This list is the
            ' only input of the second pass that builds combinations, so skipped articles never
            ' get combinations.
            Dim lstCodeArt As New ArrayList
            Dim oArt As ORDER.ARTICLE = Nothing
            Dim dateDepub As New DateTime

            ' Any exception thrown below ends the whole run and is only logged. The last-sync date
            ' is written near the end of the article stage, so a run that fails before that point
            ' resends the same selection next time.
            Try
                'on recupère les informations du dossier en cours
                'pour la connexion au site prestashop
                OBJ_DOSSIER = uow.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

                ' When no DOSSIER matches, nothing runs and MsgErr stays empty, so the method ends
                ' without any message.
                If Not IsNothing(OBJ_DOSSIER) Then
                    ' An empty URL or account adds a line to MsgErr, which is shown or logged
                    ' after the If block. The password is read as is, even when empty.
                    If Not String.IsNullOrEmpty(OBJ_DOSSIER.soc_URLPrestashop) Then
                        'récupere l'uRL de connexion
                        BaseUrl = OBJ_DOSSIER.soc_URLPrestashop

                        If Not String.IsNullOrEmpty(OBJ_DOSSIER.soc_comptePrestashop) Then
                            'récupere le compte de connexion
                            Account = OBJ_DOSSIER.soc_comptePrestashop
                            'récupere le mot de passe de connexion
                            Password = OBJ_DOSSIER.soc_motDePassePrestashop

                            ' The previous sync date is kept apart here because the article pass
                            ' sets soc_dateDernSynchroPrestashop to the start of this run before
                            ' depublication runs. Depublication must still select the articles
                            ' changed since the earlier run, not since this one began.
                            dateDepub = OBJ_DOSSIER.soc_dateDernSynchroPrestashop

                            '*******************************************'
                            '* Synchronisation des familles  et sous familles *'
                            '*******************************************'
                            If checkMajFamille = True Then
                                ' The filter is only built when a previous sync date exists. On a
                                ' first run the date equals DateTime.MinValue, BinOpCrit stays
                                ' Nothing and every family is selected.
                                If DateTime.Compare(DateTime.MinValue, OBJ_DOSSIER.soc_dateDernSynchroPrestashop) <> 0 And Not IsNothing(OBJ_DOSSIER.soc_dateDernSynchroPrestashop) Then
                                    BinOpCrit = New DevExpress.Data.Filtering.BinaryOperator("fam_dateModif", OBJ_DOSSIER.soc_dateDernSynchroPrestashop, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual)
                                End If

                                ' With a Nothing criterion the collection loads all families.
                                ' Otherwise it loads only those whose fam_dateModif is at or after
                                ' the last sync.
                                xpcollFam.Criteria = BinOpCrit

                                ' When no family changed, the whole stage is skipped, including
                                ' the alphabetical reordering of families and sub-families.
                                If xpcollFam.Count > 0 Then
                                    SynchroLog("Maj des familles et Sous Famille", txtMsg)
                                    For Each OBJ_FAMILLE As ORDER.ARTICLE_FAMILLE In xpcollFam
                                        ' Sub-families are selected by parent code alone, with no
                                        ' date filter. Every sub-family of a changed family is
                                        ' therefore sent again.
                                        xpcollSsFam.Criteria = New DevExpress.Data.Filtering.BinaryOperator("fam_code", OBJ_FAMILLE.fam_code)
                                        decalage = 1
                                        ' A family with no sub-family never reaches synchroFamille
                                        ' in this loop, so it is only created or updated on the
                                        ' shop together with one of its sub-families.
                                        If xpcollSsFam.Count > 0 Then
                                            For Each OBJ_SSFAMILLE As ORDER.ARTICLE_FAMILLE_SSFAM In xpcollSsFam
                                                SynchroLog("Famille : " & OBJ_FAMILLE.fam_libelle & " - Sous Famille " & decalage & " / " & xpcollSsFam.Count, txtMsg)
                                                ' synchroFamille upserts the family on every call. A
                                                ' family with three sub-families is therefore sent
                                                ' three times, and each call stores fam_idWeb and
                                                ' sfm_idWeb on the ERP side.
                                                synchroFamille(BaseUrl, Account, Password, OBJ_FAMILLE, OBJ_SSFAMILLE, OBJ_DOSSIER.soc_dateDernSynchroPrestashop, uow)
                                                decalage = decalage + 1
                                            Next
                                        End If
                                    Next

                                    ' Positions are recomputed over all families and sub-families,
                                    ' not just the changed ones, because a new or renamed entry
                                    ' shifts the alphabetical rank of the others.
                                    FamilleOrdreAlpha(uow, BaseUrl, Account, Password)

                                    SynchroLog("Réorganisation Sous Famille", txtMsg)
                                    SsFamilleOrdreAlpha(uow, BaseUrl, Account, Password)

                                End If
                            End If

                            '*******************************************'
                            '* MAJ des ATTRIBUTS *'
                            '*******************************************'

                            If checkMajAttribut = True Then

                                SynchroLog("Maj des attributs", txtMsg)
                                ' Runs before the article stage because the combination pass finds
                                ' shop option values through the atd_idWeb ids that this stage
                                ' records on the ERP attribute values.
                                synchroAttributProduitv1(BaseUrl, Account, Password, uow, OBJ_DOSSIER.soc_dateDernSynchroPrestashop, txtMsg)

                            End If

                            ' Article stage: send published articles, build their combinations,
                            ' move the sync date, then deactivate unpublished articles.
                            If checkMajArticle = True Then


                                '*******************************************'
                                '* Synchronisation des produits *'
                                '*******************************************'
                                If DateTime.Compare(DateTime.MinValue, OBJ_DOSSIER.soc_dateDernSynchroPrestashop) <> 0 And Not IsNothing(OBJ_DOSSIER.soc_dateDernSynchroPrestashop) Then
                                    ' Same rule as for families: only articles modified at or
                                    ' after the last sync, or all of them on a first run.
                                    BinOpCrit = New DevExpress.Data.Filtering.BinaryOperator("art_dateModif", OBJ_DOSSIER.soc_dateDernSynchroPrestashop, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual)
                                End If

                                'envoi des articles en mode publié
                                BinOpCritPubWeb = New DevExpress.Data.Filtering.BinaryOperator("art_publicationWeb", True)

                                SynchroLog("Envoi des articles", txtMsg)
                                'recuperer les articles qui sont à synchroniser : Publication web = True 
                                xpcollArt.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(BinOpCritPubWeb, BinOpCrit)

                                ' When no published article changed, neither the photo check nor
                                ' the sync-date update in this block run, but depublication below
                                ' still runs.
                                If xpcollArt.Count > 0 Then
                                    'verif taille photo
                                    SynchroLog("Vérification de la taille des photos", txtMsg)
                                    ' A True result means at least one photo is too large or the
                                    ' check itself failed. The run then stops before any product
                                    ' is sent and the sync date stays unchanged, so the same
                                    ' articles are selected again once the photos are fixed.
                                    If verifTaillePhoto(uow, xpcollArt, isTache, OBJ_DOSSIER, txtMsg) = True Then
                                        Exit Sub
                                    End If

                                    For Each OBJ_ARTICLE As ORDER.ARTICLE In xpcollArt
                                        IncArt = IncArt + 1
                                        ' Pauses GlobTempo milliseconds before each article,
                                        ' spacing out the many web-service calls made for one
                                        ' product.
                                        System.Threading.Thread.Sleep(GlobTempo)
                                        Debug.Print(OBJ_ARTICLE.art_code & " -> " & OBJ_ARTICLE.art_libelle)
                                        SynchroLog("Article :" & OBJ_ARTICLE.art_code & " - " & OBJ_ARTICLE.art_libelle & " :: " & IncArt.ToString & "/" & xpcollArt.Count, txtMsg)

                                        ' Articles without a label, family or sub-family are
                                        ' skipped silently. They are not added to lstCodeArt, so
                                        ' no combinations are built for them.
                                        If Not IsNothing(OBJ_ARTICLE.art_libelle) Then
                                            If Not String.IsNullOrEmpty(OBJ_ARTICLE.art_libelle) Then
                                                If Not IsNothing(OBJ_ARTICLE.fam_code) Then
                                                    If Not IsNothing(OBJ_ARTICLE.sfm_code) Then

                                                        'recupere les id prestashop de la famille et de la sous famille
                                                        idFamWeb = getidFamille(BaseUrl, Account, Password, OBJ_ARTICLE.fam_code)
                                                        ' Each id is looked up on the shop by the stored web
                                                        ' id, or by name when none is stored. A result of 0
                                                        ' means the category is not on the shop, and the
                                                        ' article is then skipped.
                                                        idSsFamWeb = getidSSFamille(BaseUrl, Account, Password, OBJ_ARTICLE.sfm_code)

                                                        ' A product is only sent when both its family and
                                                        ' its sub-family exist as shop categories, because
                                                        ' both become category associations and the
                                                        ' sub-family is the default category.
                                                        If idFamWeb > 0 And idSsFamWeb > 0 Then
                                                            oProduit = New Entities.product()

                                                            ' An article flagged art_isSupp is still sent, but
                                                            ' as an inactive product, so the shop hides it
                                                            ' instead of losing it.
                                                            If Not OBJ_ARTICLE.art_isSupp Then
                                                                oProduit.active = 1
                                                            Else
                                                                oProduit.active = 0
                                                            End If

                                                            ' With soc_libelleWeb set and a positive price per
                                                            ' kilo, the shop name becomes the label followed by
                                                            ' that price in currency format and "/KG". Otherwise
                                                            ' the plain label is used.
                                                            If OBJ_DOSSIER.soc_libelleWeb = True Then
                                                                If OBJ_ARTICLE.art_prixVentePoidsTTC > 0 Then
                                                                    txtIntitule = OBJ_ARTICLE.art_libelle & " " & OBJ_ARTICLE.art_prixVentePoidsTTC.ToString("c") & "/KG"
                                                                Else
                                                                    txtIntitule = OBJ_ARTICLE.art_libelle
                                                                End If
                                                            Else
                                                                txtIntitule = OBJ_ARTICLE.art_libelle
                                                            End If

                                                            ' Every text field is sent for language id 1. The
                                                            ' name goes through RemoveCharacter, while the
                                                            ' friendly URL is derived from the same text by
                                                            ' GetLinkRewrite.
                                                            oProduit.AddName(New language(1, Ralnono.Core.Conversion.RemoveCharacter(txtIntitule)))
                                                            oProduit.AddLinkRewrite(New language(1, Functions.GetLinkRewrite(txtIntitule)))

                                                            oProduit.reference = OBJ_ARTICLE.art_code

                                                            oProduit.id_shop_default = 1

                                                            'ajoute des articles aux categories
                                                            'categorie Home
                                                            oProduit.associations.categories.Add(New category(2))
                                                            ' The product is attached to its family and
                                                            ' sub-family categories in addition to category 2,
                                                            ' so it appears under all three.
                                                            oProduit.associations.categories.Add(New category(idFamWeb))
                                                            oProduit.associations.categories.Add(New category(idSsFamWeb))

                                                            'prise en charge d'une seconde famille
                                                            If Not IsNothing(OBJ_ARTICLE.art_secondFamille) And Not IsNothing(OBJ_ARTICLE.art_secondeSousFamille) Then
                                                                oFamille = uow.FindObject(Of ORDER.ARTICLE_FAMILLE)(New DevExpress.Data.Filtering.BinaryOperator("fam_code", OBJ_ARTICLE.art_secondFamille))
                                                                oSsFamille = uow.FindObject(Of ORDER.ARTICLE_FAMILLE_SSFAM)(New DevExpress.Data.Filtering.BinaryOperator("sfm_code", OBJ_ARTICLE.art_secondeSousFamille))
                                                                If Not IsNothing(oFamille) And Not IsNothing(oSsFamille) Then
                                                                    idSecondFamWeb = getidFamille(BaseUrl, Account, Password, oFamille)
                                                                    idSecondSsFamWeb = getidSSFamille(BaseUrl, Account, Password, oSsFamille)
                                                                    If idSecondFamWeb > 0 And idSecondSsFamWeb > 0 Then
                                                                        oProduit.associations.categories.Add(New category(idSecondFamWeb))
                                                                        oProduit.associations.categories.Add(New category(idSecondSsFamWeb))
                                                                    End If
                                                                End If
                                                            End If

                                                            ' The sub-family is the default category, which is
                                                            ' also where position_in_category applies when it is
                                                            ' reset in the second pass.
                                                            oProduit.id_category_default = idSsFamWeb
                                                            Dim allergeneWeb As String = String.Empty
                                                            Dim Unite As String = String.Empty

                                                            ' The unit feeds both the shop's unity field and the
                                                            ' first paragraph of the short description.
                                                            If Not IsNothing(OBJ_ARTICLE.art_unite) Then
                                                                'récupere l'unite
                                                                oProduit.unity = OBJ_ARTICLE.art_unite.aru_libelle
                                                                ' Unite builds the short description HTML in order:
                                                                ' unit, then allergens, then the web description. It
                                                                ' is only stored when a web description exists, so a
                                                                ' unit or allergen text without a description is not
                                                                ' sent.
                                                                Unite = "<p>Prix à la/au : " & OBJ_ARTICLE.art_unite.aru_libelle & "</p>"
                                                            End If

                                                            If OBJ_DOSSIER.soc_allergeneWeb Then
                                                                allergeneWeb = OBJ_ARTICLE.getAllergeneWeb(uow)
                                                                If Not String.IsNullOrEmpty(allergeneWeb) Then
                                                                    Unite = Unite & vbNewLine & "<p>" & allergeneWeb & "</p>"
                                                                End If
                                                            End If

                                                            If Not String.IsNullOrEmpty(OBJ_ARTICLE.art_descriptionWeb) Then
                                                                ' The description is flattened to text and its line
                                                                ' breaks become paragraph breaks. For example "A"
                                                                ' and "B" on two lines give "<p>A</p><p>B</p>" once
                                                                ' wrapped here.
                                                                Unite = Unite & vbNewLine & "<p>" & HtmlToText(OBJ_ARTICLE.art_descriptionWeb) & "</p>"
                                                                oProduit.description_short.Add(New language(1, Unite))
                                                            End If

                                                            ' Title and meta description are added even when
                                                            ' empty or Nothing.
                                                            oProduit.meta_title.Add(New language(1, OBJ_ARTICLE.art_baliseTitre))
                                                            oProduit.meta_description.Add(New language(1, OBJ_ARTICLE.art_metaDescription))

                                                            ' These shop flags are set to the same fixed values
                                                            ' on every create and every update.
                                                            oProduit.show_price = 1
                                                            oProduit.is_virtual = 0
                                                            oProduit.minimal_quantity = 1
                                                            oProduit.available_for_order = 1
                                                            oProduit.advanced_stock_management = 0
                                                            oProduit.visibility = "both"
                                                            oProduit.state = 1
                                                            oProduit.customizable = 2


                                                            '***********************************'
                                                            '*Determiner le taux de tva web
                                                            '************************************'
                                                            tva = OBJ_ARTICLE.getTvaWeb(uow)
                                                            ' With no web VAT rate, the ERP sale price is sent
                                                            ' unchanged and no tax rule group is set.
                                                            If tva = 0 Then
                                                                oProduit.price = OBJ_ARTICLE.art_prixVente
                                                            Else
                                                                ' Active shop taxes are fetched for every article.
                                                                ' The first tax whose rate equals tva is used, the
                                                                ' first tax rule pointing at that tax gives the
                                                                ' product's tax rule group, and the price is
                                                                ' converted to excluding tax. If no rate or no rule
                                                                ' matches, the ERP price excluding tax
                                                                ' (art_prixVenteHT) is sent with no group.
                                                                FactoryTax = New TaxFactory(BaseUrl, Account, Password)
                                                                dicoCrit.Clear()
                                                                dicoCrit.Add("active", "1")
                                                                LstTax = FactoryTax.GetByFilter(dicoCrit)
                                                                'prix hors taxe par défaut si aucun taux ne correspond
                                                                oProduit.price = OBJ_ARTICLE.art_prixVenteHT
                                                                'recherche le taux de tva
                                                                If LstTax.Count > 0 Then
                                                                    For Each OBJ_TAX As Entities.tax In LstTax
                                                                        If tva = OBJ_TAX.rate Then
                                                                            'on cherche groupe fiscal
                                                                            FactoryTaxRule = New TaxRuleFactory(BaseUrl, Account, Password)
                                                                            ' All tax rules are downloaded again for each
                                                                            ' article whose rate matches, because nothing here
                                                                            ' is cached between articles.
                                                                            LstTaxRule = FactoryTaxRule.GetAll
                                                                            If LstTaxRule.Count > 0 Then
                                                                                For Each OBJ_TAX_RULE As Entities.tax_rule In LstTaxRule
                                                                                    Debug.Print(OBJ_TAX_RULE.id & " - " & OBJ_TAX_RULE.id_country & " - " & OBJ_TAX_RULE.id_tax & " - " & OBJ_TAX_RULE.id_tax_rules_group & " - " & OBJ_TAX_RULE.description)
                                                                                    If OBJ_TAX_RULE.id_tax = OBJ_TAX.id Then

                                                                                        oProduit.id_tax_rules_group = OBJ_TAX_RULE.id_tax_rules_group
                                                                                        ' The price including tax is divided back to a price
                                                                                        ' excluding tax at six decimals. For example 12.00
                                                                                        ' at 20 gives 12.00 / 1.20 = 10.000000.
                                                                                        oProduit.price = Math.Round(OBJ_ARTICLE.art_prixVente / Decimal.Add(1, (tva / 100)), 6)
                                                                                        Exit For
                                                                                    End If
                                                                                Next
                                                                            End If
                                                                            ' Stops at the first tax with an equal rate, even
                                                                            ' when no rule for it was found.
                                                                            Exit For
                                                                        End If
                                                                    Next
                                                                Else
                                                                    oProduit.price = OBJ_ARTICLE.art_prixVenteHT
                                                                End If

                                                            End If


                                                            'verif si l'article n'existe pas déjà
                                                            dicoCrit.Clear()
                                                            ' The reference equal to art_code is the key that
                                                            ' links an ERP article to a shop product, both here
                                                            ' and in the second pass and in depublication.
                                                            dicoCrit.Add("reference", OBJ_ARTICLE.art_code)
                                                            FactoryProduct = New ProductFactory(BaseUrl, Account, Password)
                                                            LstProduct = FactoryProduct.GetByFilter(dicoCrit)


                                                            ' With no shop product for the reference, a new one
                                                            ' is created and the result of Add provides the new
                                                            ' id.
                                                            If LstProduct.Count = 0 Then
                                                                oProduit.condition = "new"
                                                                oProduitCreat = FactoryProduct.Add(oProduit)
                                                            Else
                                                                'on met à jour le produit
                                                                For Each oProd As Entities.product In LstProduct
                                                                    ' Only the first product with this reference is
                                                                    ' used. Its id is copied into the freshly built
                                                                    ' object, and that object is sent as the update.
                                                                    oProduit.id = oProd.id
                                                                    oProduit.condition = "used"
                                                                    FactoryProduct.Update(oProduit)
                                                                    oProduitCreat = oProduit
                                                                    Exit For
                                                                Next
                                                            End If


                                                            ' The stored shop id is what the photo upload and
                                                            ' the custom-field check below use.
                                                            OBJ_ARTICLE.art_idWeb = oProduitCreat.id
                                                            ' Committing per article keeps art_idWeb for the
                                                            ' products already sent if a later article throws.
                                                            uow.CommitChanges()
                                                            'ajout de l'article dans la liste pour mise à jour de l'attribut déclinaison
                                                            lstCodeArt.Add(OBJ_ARTICLE.art_code)

                                                            'mise à jour de la photo du produit uniquement si date > date du dernier transfert
                                                            If DateTime.Compare(OBJ_ARTICLE.art_datePhoto, DateTime.MinValue) >= 0 Then
                                                                ' A photo is only sent when art_datePhoto is later
                                                                ' than the previous sync date, so unchanged photos
                                                                ' are not uploaded again.
                                                                If DateTime.Compare(OBJ_ARTICLE.art_datePhoto, OBJ_DOSSIER.soc_dateDernSynchroPrestashop) > 0 Then
                                                                    'verif que la photo demandé existe
                                                                    Dim SearchPhotoManquante As String = OBJ_DOSSIER.cheminPhotomanquantWeb

                                                                    ' When the article photo is missing or its file does
                                                                    ' not exist, the dossier's placeholder image is sent
                                                                    ' instead. If neither file exists, nothing is
                                                                    ' uploaded.
                                                                    If Not String.IsNullOrEmpty(OBJ_ARTICLE.art_photo) Then
                                                                        If IO.File.Exists(OBJ_ARTICLE.art_photo) Then
                                                                            SearchPhotoManquante = OBJ_ARTICLE.art_photo
                                                                        End If
                                                                    End If

                                                                    If IO.File.Exists(SearchPhotoManquante) Then
                                                                        Dim FicImage As New IO.FileStream(SearchPhotoManquante, IO.FileMode.Open, IO.FileAccess.Read)
                                                                        ' VB array bounds are upper indexes, so Length - 1
                                                                        ' gives a buffer exactly the size of the file, which
                                                                        ' is then read in one call.
                                                                        Dim bin(FicImage.Length - 1) As Byte

                                                                        FicImage.Read(bin, 0, bin.Length)
                                                                        FicImage.Close()

                                                                        'création objet image
                                                                        '*********************
                                                                        FactoryImage = New ImageFactory(BaseUrl, Account, Password)

                                                                        ' The previous shop image is deleted before the new
                                                                        ' one is added, so the product keeps a single image.
                                                                        ' The new image id is stored for the next
                                                                        ' replacement.
                                                                        If OBJ_ARTICLE.art_idPhotoWeb > 0 Then
                                                                            'on supprime l'image
                                                                            FactoryImage.DeleteProductImage(OBJ_ARTICLE.art_idWeb, OBJ_ARTICLE.art_idPhotoWeb)
                                                                            ReferenceNumber = FactoryImage.AddProductImage(OBJ_ARTICLE.art_idWeb, bin)
                                                                            OBJ_ARTICLE.art_idPhotoWeb = ReferenceNumber
                                                                            uow.CommitChanges()
                                                                        Else
                                                                            'on ajoute la photo
                                                                            ReferenceNumber = FactoryImage.AddProductImage(OBJ_ARTICLE.art_idWeb, bin)
                                                                            OBJ_ARTICLE.art_idPhotoWeb = ReferenceNumber
                                                                            uow.CommitChanges()

                                                                        End If

                                                                    End If
                                                                End If
                                                            End If

                                                            'verif si champs Commentaire existe
                                                            Dim exist As Boolean = True
                                                            ' A "Commentaire" customization field is created on
                                                            ' the product when the check finds none. Because the
                                                            ' check returns True on an error, a failed check
                                                            ' skips the creation.
                                                            exist = existChampsPersoProduit(BaseUrl, Account, Password, "Commentaire", OBJ_ARTICLE.art_idWeb)
                                                            If exist = False Then
                                                                AddChampsPersoProduit(BaseUrl, Account, Password, "Commentaire", OBJ_ARTICLE.art_idWeb)
                                                            End If

                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next

                                    'recupere les attributs (déclinaisons de l'article pour ajout dans la dernière étape)
                                    Dim lstAttribut As New List(Of Entities.product_option_value)
                                    ' Progress counters for the combination pass: per article, per
                                    ' attribute value and per combination.
                                    Dim IncDetail As Integer = 1
                                    Dim IncDetailTotal As Integer = 1
                                    Dim IncAttrib As Integer = 1

                                    IncArt = 1
                                    Dim oArticle As ORDER.ARTICLE = Nothing

                                    ' The second pass only runs when at least one article was sent
                                    ' in the first pass.
                                    If lstCodeArt.Count > 0 Then
                                        ' A single option-value factory and a single product
                                        ' factory serve every article of this pass.
                                        Dim FactoryAttributVal As ProductOptionValueFactory = New ProductOptionValueFactory(BaseUrl, Account, Password)

                                        'création objet factory produit
                                        '******************************
                                        FactoryProduct = New ProductFactory(BaseUrl, Account, Password)

                                        ' The dictionary is cleared for each article, so one
                                        ' article's values never reach another article's
                                        ' combinations.
                                        ProductAttribut = New Dictionary(Of product_option_value, ORDER.ARTICLE_VALEUR_ATTRIBUT)

                                        For i = 0 To lstCodeArt.Count - 1
                                            If Not String.IsNullOrEmpty(lstCodeArt(i).ToString) Then
                                                ' The article is loaded again by code, because the
                                                ' list only holds the codes gathered in the first
                                                ' pass.
                                                oArticle = uow.FindObject(Of ORDER.ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_code", lstCodeArt.Item(i)))
                                                If Not IsNothing(oArticle) Then
                                                    SynchroLog("Attribut :" & oArticle.art_code & " - " & oArticle.art_libelle & " :: " & IncArt.ToString & "/" & lstCodeArt.Count, txtMsg)

                                                    ProductAttribut.Clear()
                                                    dicoCrit.Clear()
                                                    dicoCrit.Add("reference", oArticle.art_code)

                                                    ' The product is read back from the shop by
                                                    ' reference, so the associations added below extend
                                                    ' the shop's current copy of the product.
                                                    LstProduct = FactoryProduct.GetByFilter(dicoCrit)

                                                    'verifier si le produit existe
                                                    If LstProduct.Count > 0 Then

                                                        ' Only the first product with this reference is
                                                        ' handled, because of the Exit For at the end of the
                                                        ' body.
                                                        For Each objProd As Entities.product In LstProduct
                                                            ' The active attribute values are ordered by
                                                            ' atv_ordre, then by atv_id, which sets the order in
                                                            ' which combinations are created.
                                                            Dim xpcollValAttr As XPCollection(Of ORDER.ARTICLE_VALEUR_ATTRIBUT) = oArticle.ARTICLE_VALEUR_ATTRIBUTs
                                                            xpcollValAttr.Criteria = New DevExpress.Data.Filtering.BinaryOperator("atv_actif", True)
                                                            xpcollValAttr.Sorting.Add(New DevExpress.Xpo.SortProperty("atv_ordre", DevExpress.Xpo.DB.SortingDirection.Ascending))
                                                            xpcollValAttr.Sorting.Add(New DevExpress.Xpo.SortProperty("atv_id", DevExpress.Xpo.DB.SortingDirection.Ascending))

                                                            'recupere tous les attributs de chaque article    
                                                            If xpcollValAttr.Count > 0 Then
                                                                IncDetail = 1
                                                                For Each oValAttribut As ORDER.ARTICLE_VALEUR_ATTRIBUT In xpcollValAttr

                                                                    If Not IsNothing(oValAttribut.atd_code) Then
                                                                        SynchroLog("Attribut : " & IncArt.ToString & "/" & lstCodeArt.Count & " Art : " & oArticle.art_code & " - " & oArticle.art_libelle & " ::   " & IncDetail.ToString & "/" & xpcollValAttr.Count, txtMsg)

                                                                        'recherche de la valeur d'attribut prestashop à partir de son id
                                                                        dicoCrit.Clear()
                                                                        ' The option value is looked up by the shop id that
                                                                        ' the attribute stage stored on the ERP value. A
                                                                        ' value with no shop match adds nothing.
                                                                        dicoCrit.Add("id", oValAttribut.atd_code.atd_idWeb)
                                                                        'verification si l'attribut existe
                                                                        lstAttribut = FactoryAttributVal.GetByFilter(dicoCrit)

                                                                        If lstAttribut.Count > 0 Then

                                                                            For Each prodName As Entities.product_option_value In lstAttribut
                                                                                ' Each association carries only the option value id.
                                                                                ' The same object goes both into the product's
                                                                                ' option-value list and into the dictionary that
                                                                                ' drives the combinations.
                                                                                Dim asso As New product_option_value
                                                                                asso.id = prodName.id
                                                                                objProd.associations.product_option_values.Add(asso)

                                                                                'ajout des detail d'article  à la liste pour création des combinaisons
                                                                                ProductAttribut.Add(asso, oValAttribut)
                                                                            Next

                                                                        End If
                                                                    End If

                                                                    IncDetail = IncDetail + 1
                                                                Next

                                                            End If

                                                            'maj des combinaisons (déclinaisons)
                                                            If ProductAttribut.Count > 0 Then
                                                                IncAttrib = 1
                                                                FactoryCombinaison = New CombinationFactory(BaseUrl, Account, Password)
                                                                dicoCrit.Clear()
                                                                dicoCrit.Add("id_product", objProd.id)
                                                                ' The product's existing combinations are fetched
                                                                ' once, so matching below is done locally for each
                                                                ' value.
                                                                Dim LstCombiExist As List(Of Entities.combination) = FactoryCombinaison.GetByFilter(dicoCrit)
                                                                For Each oEntre As KeyValuePair(Of product_option_value, ORDER.ARTICLE_VALEUR_ATTRIBUT) In ProductAttribut
                                                                    SynchroLog("Combinaison " & IncArt.ToString & "/" & lstCodeArt.Count & " Art : " & oArticle.art_code & " - " & oArticle.art_libelle & " : " & IncAttrib.ToString & "/" & ProductAttribut.Count, txtMsg)

                                                                    oCombinaison = New Entities.combination

                                                                    oCombinaison.id_product = objProd.id

                                                                    oCombinaison.minimal_quantity = 1

                                                                    ' The combination flagged atv_defaut becomes the
                                                                    ' shop's default choice for the product.
                                                                    If oEntre.Value.atv_defaut = True Then
                                                                        oCombinaison.default_on = 1
                                                                    Else
                                                                        oCombinaison.default_on = 0
                                                                    End If

                                                                    'maj du prix uniquement si impacTTC <> 0
                                                                    'ou l'option Forcer le prix de l'article au prix de la déclinaison est activer

                                                                    If oEntre.Value.atv_impactPrixTTC <> 0 Then
                                                                        oCombinaison.price = oEntre.Value.atv_impactPrixTTC
                                                                    Else
                                                                        If OBJ_DOSSIER.soc_forcerPrixAttribut Then
                                                                            'on force le prix de l'arcticle au prix de la declinaison : plus cher ou pas cher
                                                                            If oEntre.Value.atv_prixUnitaireTTCForce <> 0 Then
                                                                                oCombinaison.price = -(oArticle.art_prixVente - oEntre.Value.atv_prixUnitaireTTCForce)
                                                                            Else
                                                                                oCombinaison.price = oEntre.Value.atv_CalcImpactTTC
                                                                            End If
                                                                        Else
                                                                            oCombinaison.price = oEntre.Value.atv_CalcImpactTTC
                                                                        End If
                                                                    End If

                                                                    'prix de la déclinaison hors taxe
                                                                    tva = oEntre.Value.art_code.getTvaWeb(uow)
                                                                    If tva <> 0 Then
                                                                        ' The impact including tax is turned into an impact
                                                                        ' excluding tax at two decimals, using the rate of
                                                                        ' the value's own article. For example -2.00 at 20
                                                                        ' becomes -1.67, and 1.20 becomes 1.00.
                                                                        oCombinaison.price = Math.Round(oCombinaison.price / Decimal.Add(1, (tva / 100)), 2)
                                                                    End If

                                                                    ' The combination's only option value is the
                                                                    ' association built above.
                                                                    oCombinaison.associations.product_option_values.Add(oEntre.Key)
                                                                    ' A combination of the product already holding this value
                                                                    ' is updated. Otherwise Add returns the created combination,
                                                                    ' and its id is what gets attached to the product below.
                                                                    Dim oCombiExist As Entities.combination = LstCombiExist.Find(Function(c) c.associations.product_option_values.Exists(Function(v) v.id = oEntre.Key.id))
                                                                    If IsNothing(oCombiExist) Then
                                                                        oCombinaison = FactoryCombinaison.Add(oCombinaison)

                                                                        oAssoAttribut = New combinations
                                                                        oAssoAttribut.id = oCombinaison.id
                                                                        objProd.associations.combinations.Add(oAssoAttribut)
                                                                    Else
                                                                        ' An existing combination keeps its id and is
                                                                        ' overwritten with the new price and default flag,
                                                                        ' so running again does not duplicate combinations.
                                                                        oCombinaison.id = oCombiExist.id
                                                                        FactoryCombinaison.Update(oCombinaison)
                                                                    End If

                                                                    IncAttrib = IncAttrib + 1
                                                                Next
                                                            End If

                                                            'remet à zéro la position de l'article dans la sous famille (id_category_default)
                                                            objProd.position_in_category = 0
                                                            ' This update sends the option-value associations
                                                            ' and any newly created combinations collected on
                                                            ' objProd, together with a position of 0 in the
                                                            ' default category.
                                                            FactoryProduct.Update(objProd)

                                                            Exit For
                                                        Next

                                                    End If
                                                End If
                                            End If
                                            ' The counter advances for every code, including
                                            ' articles not found in the ERP or on the shop, so
                                            ' progress stays aligned with the list.
                                            IncArt = IncArt + 1
                                        Next
                                    End If

                                    ' The new sync date is written after both passes. The previous
                                    ' date was kept aside for depublication.
                                    OBJ_DOSSIER.soc_dateDernSynchroPrestashop = ProchDateSynchro
                                    uow.CommitChanges()
                                End If

                                ' Runs whenever the article stage is selected, even when no
                                ' published article changed or when the first pass selected
                                ' nothing.
                                synchroDepublierArticle(uow, isTache, dateDepub, ProchDateSynchro, OBJ_DOSSIER, BaseUrl, Account, Password, txtMsg)
                            End If

                        Else
                            ' Missing account: the message is shown or logged below and nothing is
                            ' synchronised.
                            MsgErr = MsgErr & "Le compte/Clé de prestashop est vide." & Chr(13) & Chr(10)
                        End If
                    Else
                        MsgErr = MsgErr & "L'URL de prestashop est vide." & Chr(13) & Chr(10)
                    End If

                End If


                ' Configuration messages go to a message box for interactive runs and to the log
                ' file for scheduled runs.
                If Not String.IsNullOrEmpty(MsgErr) Then
                    If isTache = False Then
                        XtraMessageBox.Show(MsgErr, "Synchronisation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Ralnono.Core.Messaging.LogMsgFile(Nothing, MsgErr)
                    End If
                End If

            Catch ex As Exception
                ' Exceptions follow the same split. The file log also receives whatever MsgErr
                ' holds at that point.
                If isTache = False Then
                    Ralnono.Core.Messaging.LogMsg(ex)
                Else
                    Ralnono.Core.Messaging.LogMsgFile(ex, MsgErr)
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Checks the size of every photo that the article stage would upload. Oversized ones are
        ''' listed in a semicolon-separated CSV that is opened for the user. Returns True, which
        ''' stops the synchronisation, when any photo is too large or when the check throws; returns
        ''' False when every photo fits.
        ''' </summary>
        Public Shared Function verifTaillePhoto(uow As UnitOfWork, xpcollArt As XPCollection(Of ORDER.ARTICLE), isTache As Boolean, oDossier As ORDER.DOSSIER, ByRef txtMsg As TextEdit) As Boolean
            Dim MsgErr As String = ""
            Dim MsgVerif As String = ""

            Try
                'verif pour notifier les articles dont la taille des images est supérieur à la limite maxi autorisée soc_tailleImageMaxiOctet = 375000
                'construire un fichier csv (avec le séparateur ;)
                Dim IncArt As Integer = 1
                ' Default limit in bytes, replaced by the dossier's soc_tailleImageMaxiOctet
                ' whenever that value is not zero.
                Dim TailleImageMaxiRef As Integer = 375000

                If xpcollArt.Count > 0 Then
                    If oDossier.soc_tailleImageMaxiOctet <> 0 Then
                        TailleImageMaxiRef = oDossier.soc_tailleImageMaxiOctet
                    End If


                    For Each OBJ_ARTICLE As ORDER.ARTICLE In xpcollArt
                        SynchroLog("Vérification taille Image Article :" & OBJ_ARTICLE.art_code & " - " & OBJ_ARTICLE.art_libelle & " :: " & IncArt.ToString & "/" & xpcollArt.Count, txtMsg)

                        'mise à jour de la photo du produit uniquement si date > date du dernier transfert
                        If DateTime.Compare(OBJ_ARTICLE.art_datePhoto, DateTime.MinValue) >= 0 Then
                            ' Same date rule as the upload, so only photos that will actually be
                            ' sent are checked.
                            If DateTime.Compare(OBJ_ARTICLE.art_datePhoto, oDossier.soc_dateDernSynchroPrestashop) > 0 Then
                                'verif que la photo demandé existe
                                Dim SearchPhotoManquante As String = oDossier.cheminPhotomanquantWeb

                                ' Same fallback as the upload: the article photo when its file
                                ' exists, otherwise the dossier's placeholder image.
                                If Not String.IsNullOrEmpty(OBJ_ARTICLE.art_photo) Then
                                    If IO.File.Exists(OBJ_ARTICLE.art_photo) Then
                                        SearchPhotoManquante = OBJ_ARTICLE.art_photo
                                    End If
                                End If

                                If IO.File.Exists(SearchPhotoManquante) Then
                                    ' The whole file is read only to learn its size, which is
                                    ' bin.Length.
                                    Dim FicImage As New IO.FileStream(SearchPhotoManquante, IO.FileMode.Open, IO.FileAccess.Read)
                                    Dim bin(FicImage.Length - 1) As Byte

                                    FicImage.Read(bin, 0, bin.Length)
                                    FicImage.Close()

                                    ' A size strictly below the limit passes. A size equal to or
                                    ' above it is reported: with a limit of 375000, a 374999-byte
                                    ' file passes while a 375000-byte file is listed.
                                    If bin.Length < TailleImageMaxiRef Then
                                    Else
                                        'on signale un produit dont l'image est trop grande
                                        MsgVerif = MsgVerif & OBJ_ARTICLE.art_code & ";" & OBJ_ARTICLE.art_libelle & ";" & bin.Length & ";" & SearchPhotoManquante & vbNewLine
                                    End If
                                End If

                            End If
                        End If

                        IncArt = IncArt + 1
                    Next
                End If

                If Not String.IsNullOrEmpty(MsgVerif) Then
                    ' The report is written to the user's Documents folder under a fixed name.
                    Dim NomFic As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "liste des images à modifier.csv")
                    'suprimer le fichier si il existe
                    If IO.File.Exists(NomFic) = True Then
                        ' The old report is deleted first, because the writer below opens in
                        ' append mode and would otherwise keep earlier lines.
                        Call IO.File.Delete(NomFic)
                    End If
                    'creation du fichier avec le detail des images

                    Dim Writer As System.IO.StreamWriter
                    Writer = My.Computer.FileSystem.OpenTextFileWriter(NomFic, True)
                    Writer.WriteLine(MsgVerif)
                    Writer.Close()

                    If IO.File.Exists(NomFic) = True Then
                        ' Opens the CSV so the user can see which photos to reduce before running
                        ' again.
                        Ralnono.Core.Process.Start(NomFic, "")
                    End If

                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                If isTache = False Then
                    Ralnono.Core.Messaging.LogMsg(ex)
                Else
                    Ralnono.Core.Messaging.LogMsgFile(ex, MsgErr)
                End If

                ' An error during the check also returns True, so the synchronisation never goes
                ' ahead on an unverified photo set.
                Return True
            End Try

        End Function

        ''' <summary>
        ''' Deactivates on the shop every article that is no longer published for the web and was
        ''' modified since dateDernSynchro, or every unpublished article when that date is
        ''' DateTime.MinValue. Articles are matched to products by reference. The dossier's sync
        ''' date is moved to dateProchSynchro only when at least one article was selected.
        ''' </summary>
        Public Shared Sub synchroDepublierArticle(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal isTache As Boolean, ByVal dateDernSynchro As DateTime, ByVal dateProchSynchro As DateTime, ByVal oDossier As ORDER.DOSSIER, ByVal BaseUrl As String, ByVal Account As String, ByVal Password As String, ByRef txtMsg As TextEdit)

            '*********************************************'
            '* recuperer les articles qui ne sont plus en ligne pour les dépublier'
            'On passe la publication online = False
            '*********************************************'

            Dim MsgErr As String = ""

            Dim FactoryProduct As ProductFactory = Nothing
            Dim LstProduct As New List(Of Entities.product)
            Dim oProduitCreat As Entities.product = Nothing
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim xpcollArt As New XPCollection(Of ORDER.ARTICLE)(uow)
            Dim BinOpCrit As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim BinOpCritPubWeb As DevExpress.Data.Filtering.BinaryOperator = Nothing
            Dim IncArt As Integer = 1

            Try
                ' The date comes from the caller rather than from the dossier, because the article
                ' stage has already moved the dossier's date to the start of this run.
                If DateTime.Compare(DateTime.MinValue, dateDernSynchro) <> 0 And Not IsNothing(dateDernSynchro) Then
                    BinOpCrit = New DevExpress.Data.Filtering.BinaryOperator("art_dateModif", dateDernSynchro, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual)
                End If
                'articles non publiés
                BinOpCritPubWeb = New DevExpress.Data.Filtering.BinaryOperator("art_publicationWeb", False)
                'recuperer les articles qui sont à dépublier : Publication web = False

                SynchroLog("Dépublier les articles", txtMsg)
                ' With no date filter, only the publication test remains, so a first run
                ' deactivates every unpublished article found on the shop.
                xpcollArt.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(BinOpCritPubWeb, BinOpCrit)

                If xpcollArt.Count > 0 Then
                    For Each OBJ_ARTICLE As ORDER.ARTICLE In xpcollArt
                        Debug.Print(OBJ_ARTICLE.art_code & " -> " & OBJ_ARTICLE.art_libelle)
                        SynchroLog("Dépublication - Article :" & OBJ_ARTICLE.art_code & " - " & OBJ_ARTICLE.art_libelle & " :: " & IncArt.ToString & "/" & xpcollArt.Count, txtMsg)


                        dicoCrit.Clear()
                        'verif si l'article est déjà écrit dans prestashop

                        If Not IsNothing(OBJ_ARTICLE) Then
                            If Not String.IsNullOrEmpty(OBJ_ARTICLE.art_code) Then
                                dicoCrit.Add("reference", OBJ_ARTICLE.art_code)
                                ' A new product factory is created for each article. Articles
                                ' whose code is empty are skipped.
                                FactoryProduct = New ProductFactory(BaseUrl, Account, Password)
                                LstProduct = FactoryProduct.GetByFilter(dicoCrit)

                                If LstProduct.Count > 0 Then
                                    'on met à jour le produit
                                    For Each oProd As Entities.product In LstProduct
                                        ' The new product object is replaced at once by the shop's
                                        ' own copy, so the product sent back is the one just
                                        ' fetched, with the changes below.
                                        oProduitCreat = New Entities.product
                                        oProduitCreat = oProd
                                        ' Inactive products are marked "used", the same condition
                                        ' the article stage gives to updated products.
                                        oProduitCreat.condition = "used"
                                        oProduitCreat.active = 0

                                        'remet à zéro la position de l'article dans la sous famille (id_category_default)
                                        oProduitCreat.position_in_category = Nothing

                                        ' Only the first product carrying this reference is
                                        ' deactivated.
                                        FactoryProduct.Update(oProduitCreat)

                                        Exit For
                                    Next
                                End If
                            End If
                        End If

                        IncArt = IncArt + 1
                    Next
                    ' The last sync date moves only when some unpublished article was selected,
                    ' to the start of the run, so changes made during it are sent next time.
                    oDossier.soc_dateDernSynchroPrestashop = dateProchSynchro
                    uow.CommitChanges()
                End If


            Catch ex As Exception
                If isTache = False Then
                    Ralnono.Core.Messaging.LogMsg(ex)
                Else
                    Ralnono.Core.Messaging.LogMsgFile(ex, MsgErr)
                End If

            End Try

        End Sub

        ''' <summary>
        ''' Shows a timestamped progress message when a text box is given, then pumps the message
        ''' loop. It always returns True.
        ''' </summary>
        Public Shared Function SynchroLog(ByVal msg As String, ByRef txtMsg As TextEdit) As Boolean

            If Not IsNothing(txtMsg) Then
                txtMsg.Text = DateTime.Now & " - " & msg
            End If

            ' DoEvents lets the form repaint and handle input during the long synchronous loops.
            ' It is called even when there is no text box to update.
            Application.DoEvents()
            Return True
        End Function


        ''' <summary>
        ''' Converts the web description from HTML to plain text with a RichEditDocumentServer,
        ''' exported without bullets or numbering. Line breaks are then turned into paragraph
        ''' separators, ready to be wrapped in a single &lt;p&gt; element by the caller.
        ''' </summary>
        Public Shared Function HtmlToText(ByVal MyHtml As String) As String

            Dim Doc As New DevExpress.XtraRichEdit.RichEditDocumentServer
            Doc.HtmlText = MyHtml

            Dim options As DevExpress.XtraRichEdit.Export.PlainTextDocumentExporterOptions = New DevExpress.XtraRichEdit.Export.PlainTextDocumentExporterOptions
            options.ExportBulletsAndNumbering = False


            Dim monText As String = Doc.Document.GetText(Doc.Document.Range, options)
            ' Example: exported text "Fresh" and "Local" on two lines becomes "Fresh</p><p>Local".
            monText = monText.Replace(vbNewLine, "</p><p>")

            HtmlToText = monText

        End Function

        ''' <summary>
        ''' Creates or updates the shop category for a family, then the category for one of its
        ''' sub-families under it. Each lookup uses the stored web id when one exists and falls back
        ''' to the name otherwise. The shop id is written back to the ERP record and committed after
        ''' each category. Errors are only logged.
        ''' </summary>
        Public Shared Sub synchroFamille(ByVal baseURl As String, ByVal Account As String, ByVal Password As String, ByVal oFamille As ORDER.ARTICLE_FAMILLE, ByVal oSsFamille As ORDER.ARTICLE_FAMILLE_SSFAM, ByVal dateDernSynchro As DateTime, ByVal uow As DevExpress.Xpo.UnitOfWork)

            'verifie si la Famille existe

            Dim FactoryCategory As CategoryFactory = Nothing
            Dim oFamilleCreat As Entities.category = Nothing
            Dim oSsFamilleCreat As Entities.category = Nothing
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim LstCategory As New List(Of Entities.category)
            Dim oFam As Entities.category = Nothing
            Dim oSfm As Entities.category = Nothing

            Try
                FactoryCategory = New CategoryFactory(baseURl, Account, Password)
                If Not IsNothing(oFamille) Then

                    'Création objet catégorie
                    '*************************
                    oFam = New Entities.category
                    ' The category's active flag mirrors fam_publicationWeb, so an unpublished
                    ' family is hidden on the shop without being deleted.
                    If oFamille.fam_publicationWeb Then
                        oFam.active = 1
                    Else
                        oFam.active = 0
                    End If

                    oFam.AddName(New language(1, oFamille.fam_libelle))
                    ' Every family is created directly under category 2, the same category that
                    ' synchroArticle adds to every product.
                    oFam.id_parent = 2
                    oFam.AddLinkRewrite(New language(1, Functions.GetLinkRewrite(oFamille.fam_libelle)))

                    oFam.is_root_category = 0
                    oFam.id_shop_default = 1

                    'verif si la famille n'est pas déjà écrite dans prestashop (maj)
                    If oFamille.fam_idWeb > 0 Then

                        dicoCrit.Clear()
                        ' A stored web id takes priority. Without one, the category is matched by
                        ' name, so renaming a family before it has a web id creates a new
                        ' category.
                        dicoCrit.Add("id", oFamille.fam_idWeb)
                    Else
                        dicoCrit.Clear()
                        dicoCrit.Add("name", oFamille.fam_libelle)
                    End If

                    LstCategory = FactoryCategory.GetByFilter(dicoCrit)

                    If LstCategory.Count = 0 Then
                        ' Add returns the created category, and its id is what gets stored in
                        ' fam_idWeb.
                        oFamilleCreat = FactoryCategory.Add(oFam)
                    Else
                        'on met à jour la categorie
                        For Each Cat As Entities.category In LstCategory
                            ' Only the first matching category is updated, and it receives the id
                            ' of the shop category.
                            oFam.id = Cat.id
                            oFamilleCreat = oFam
                            FactoryCategory.Update(oFamilleCreat)
                            Exit For
                        Next
                    End If
                    'met à jour l'id prestashop de la famille
                    oFamille.fam_idWeb = oFamilleCreat.id
                    ' Committed at once so the family keeps its web id even if the sub-family step
                    ' fails.
                    uow.CommitChanges()
                End If

                '*************************************************************'
                '* synchroniser la sous famille catégorie dans prestashop *'
                '*************************************************************'
                If Not IsNothing(oSsFamille) Then
                    ' Reads oFamille's label for the debug trace, so this step expects the family
                    ' to be given as well.
                    Debug.Print(oFamille.fam_libelle & " - " & oSsFamille.sfm_designation)
                    oSfm = New Entities.category
                    If oSsFamille.sfm_publicationWeb Then
                        oSfm.active = 1
                    Else
                        oSfm.active = 0
                    End If

                    oSfm.AddName(New language(1, oSsFamille.sfm_designation))
                    oSfm.AddLinkRewrite(New language(1, Functions.GetLinkRewrite(oSsFamille.sfm_designation)))
                    ' The parent is the family category just created or updated. When the family
                    ' step did not run, no parent is set.
                    If Not IsNothing(oFamilleCreat) Then
                        oSfm.id_parent = oFamilleCreat.id
                    End If
                    oSfm.id_shop_default = 1

                    'une sous famille est unique

                    If oSsFamille.sfm_idWeb > 0 Then

                        dicoCrit.Clear()
                        dicoCrit.Add("id", oSsFamille.sfm_idWeb)
                    Else
                        dicoCrit.Clear()
                        dicoCrit.Add("name", oSsFamille.sfm_designation)
                        ' Without a web id, a sub-family is matched by name and parent together,
                        ' so the same designation under another family is not taken for it.
                        dicoCrit.Add("id_parent", oFamilleCreat.id)
                    End If

                    LstCategory = FactoryCategory.GetByFilter(dicoCrit)

                    If LstCategory.Count = 0 Then
                        oSsFamilleCreat = FactoryCategory.Add(oSfm)
                    Else
                        For Each Cat As Entities.category In LstCategory
                            oSfm.id = Cat.id
                            FactoryCategory.Update(oSfm)
                            oSsFamilleCreat = oSfm
                            Exit For
                        Next
                    End If

                    ' sfm_idWeb is updated on every call, so the ERP keeps the id of the category
                    ' that was actually updated or created.
                    oSsFamille.sfm_idWeb = oSsFamilleCreat.id
                    uow.CommitChanges()

                End If

            Catch ex As Exception
                ' Exceptions are logged interactively whatever mode the caller runs in.
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the shop category id for a sub-family, looked up by sfm_idWeb when set,
        ''' otherwise by designation alone. Returns 0 when the sub-family is Nothing, when no
        ''' category matches, or on error. The caller tests the result with &gt; 0.
        ''' </summary>
        Public Shared Function getidSSFamille(ByVal baseURl As String, ByVal Account As String, ByVal Password As String, ByVal oSsFamille As ORDER.ARTICLE_FAMILLE_SSFAM) As Long?
            Dim FactoryCategory As CategoryFactory = Nothing
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim LstCategory As New List(Of Entities.category)
            Dim oFam As Entities.category = Nothing
            Dim oSfm As Entities.category = Nothing

            Try
                FactoryCategory = New CategoryFactory(baseURl, Account, Password)
                If Not IsNothing(oSsFamille) Then

                    'recherche par id prestashop ou par libellé
                    If oSsFamille.sfm_idWeb > 0 Then

                        dicoCrit.Clear()
                        dicoCrit.Add("id", oSsFamille.sfm_idWeb)
                    Else
                        dicoCrit.Clear()
                        dicoCrit.Add("name", oSsFamille.sfm_designation)
                    End If

                    LstCategory = FactoryCategory.GetByFilter(dicoCrit)

                    If LstCategory.Count > 0 Then
                        If Not IsNothing(LstCategory.Item(0)) Then
                            'renvoie l'id prestashop de la sous famille
                            Return LstCategory.Item(0).id
                        End If
                    End If
                End If
                ' No match falls through to 0, the value that makes synchroArticle skip the
                ' article.
                Return 0

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return 0
            End Try

        End Function

        ''' <summary>
        ''' Returns the shop category id for a family, looked up by fam_idWeb when set, otherwise by
        ''' label. Returns 0 when the family is Nothing, not found on the shop, or on error.
        ''' </summary>
        Public Shared Function getidFamille(ByVal baseURl As String, ByVal Account As String, ByVal Password As String, ByVal oFamille As ORDER.ARTICLE_FAMILLE) As Long?
            Dim FactoryCategory As CategoryFactory = Nothing
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim LstCategory As New List(Of Entities.category)
            Dim oFam As Entities.category = Nothing
            Dim oSfm As Entities.category = Nothing

            Try
                FactoryCategory = New CategoryFactory(baseURl, Account, Password)

                If Not IsNothing(oFamille) Then

                    'recherche par id prestashop ou par libellé
                    If oFamille.fam_idWeb > 0 Then

                        dicoCrit.Clear()
                        dicoCrit.Add("id", oFamille.fam_idWeb)
                    Else
                        dicoCrit.Clear()
                        dicoCrit.Add("name", oFamille.fam_libelle)
                    End If

                    LstCategory = FactoryCategory.GetByFilter(dicoCrit)

                    If LstCategory.Count > 0 Then
                        If Not IsNothing(LstCategory.Item(0)) Then
                            'renvoie l'id prestashop de la famille
                            Return LstCategory.Item(0).id
                        End If
                    End If
                End If
                Return 0

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' Reorders the family categories on the shop alphabetically by fam_libelle. Each category
        ''' is looked up by name, and its position is set to the family's rank among all ERP
        ''' families.
        ''' </summary>
        Public Shared Sub FamilleOrdreAlpha(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal baseUrl As String, ByVal Account As String, ByVal Password As String)
            'récupérer l'objet catégories
            Dim FactoryFam As CategoryFactory = Nothing
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim LstCategory As New List(Of Entities.category)
            Dim oFamCat As Entities.category = Nothing
            'parcours toutes les familles par ordre alphabétique et met à jour leur position
            Try
                'Création de l'objet Factory de Catégorie
                '*******************************************
                FactoryFam = New CategoryFactory(baseUrl, Account, Password)

                Dim xpcollFam As XPCollection(Of ORDER.ARTICLE_FAMILLE) = New XPCollection(Of ORDER.ARTICLE_FAMILLE)(uow)
                Dim incFamArt As Integer = 1
                ' All families are read, not only the changed ones, so positions stay consistent
                ' after an addition or a rename.
                xpcollFam.Sorting.Add(New DevExpress.Xpo.SortProperty("fam_libelle", DevExpress.Xpo.DB.SortingDirection.Ascending))

                If xpcollFam.Count > 0 Then
                    For Each OBJ_ARTICLE As ORDER.ARTICLE_FAMILLE In xpcollFam

                        'recherche la catégorie (on ne peut pas avoir deux catégories avec le même nom)
                        dicoCrit.Clear()
                        dicoCrit.Add("name", OBJ_ARTICLE.fam_libelle)
                        LstCategory = FactoryFam.GetByFilter(dicoCrit)

                        If LstCategory.Count > 0 Then
                            'maj
                            oFamCat = LstCategory.Item(0)
                            ' Positions start at 1 in alphabetical order.
                            oFamCat.position = incFamArt
                            FactoryFam.Update(oFamCat)
                        End If

                        ' The rank advances even when a family has no category on the shop, so
                        ' positions can have gaps. With families A, B, C and B absent on the shop,
                        ' A gets 1 and C gets 3.
                        incFamArt = incFamArt + 1
                    Next
                End If

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Same alphabetical reordering for sub-family categories, by sfm_designation. The rank
        ''' runs across all sub-families together, not within each family, so positions under one
        ''' parent can be 2, 5, 9.
        ''' </summary>
        Public Shared Sub SsFamilleOrdreAlpha(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal baseUrl As String, ByVal Account As String, ByVal Password As String)

            Dim FactoryFam As CategoryFactory = Nothing
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim LstCategory As New List(Of Entities.category)
            Dim oSsFamCat As Entities.category = Nothing
            'parcours toutes les sous familles par ordre alphabétique et met à jour leur position
            Try
                'Création de l'objet Factory de Sous Catégorie
                '*******************************************
                FactoryFam = New CategoryFactory(baseUrl, Account, Password)

                Dim xpcollSsFam As XPCollection(Of ORDER.ARTICLE_FAMILLE_SSFAM) = New XPCollection(Of ORDER.ARTICLE_FAMILLE_SSFAM)(uow)
                Dim incSsFamArt As Integer = 1
                xpcollSsFam.Sorting.Add(New DevExpress.Xpo.SortProperty("sfm_designation", DevExpress.Xpo.DB.SortingDirection.Ascending))

                If xpcollSsFam.Count > 0 Then
                    For Each OBJ_SSFAMILLE As ORDER.ARTICLE_FAMILLE_SSFAM In xpcollSsFam

                        'recherche la catégorie (on ne peut pas avoir deux sous catégorie avec le même nom)
                        If Not String.IsNullOrEmpty(OBJ_SSFAMILLE.sfm_designation) Then
                            dicoCrit.Clear()
                            dicoCrit.Add("name", OBJ_SSFAMILLE.sfm_designation)
                            LstCategory = FactoryFam.GetByFilter(dicoCrit)

                            If LstCategory.Count > 0 Then
                                'maj
                                oSsFamCat = LstCategory.Item(0)
                                oSsFamCat.position = incSsFamArt
                                FactoryFam.Update(oSsFamCat)
                            End If
                        End If

                        incSsFamArt = incSsFamArt + 1
                    Next
                End If
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Imports shop orders created between the last import time and now, or within the last 24
        ''' hours on a first run. For each order it resolves the client, creates or refreshes a type
        ''' 20 document header keyed on the shop order id, then creates or refreshes one line per
        ''' order detail. Totals, the settlement flag, printing and due dates follow. The import
        ''' date moves only when at least one order was found.
        ''' </summary>
        Public Shared Sub synchroCommande(ByVal uow As UnitOfWork, ByVal isTache As Boolean, ByRef txtMsg As TextEdit)

            Dim OBJ_DOSSIER As ORDER.DOSSIER

            Dim MsgErr As String = ""
            Dim BaseUrl As String = ""
            Dim Account As String = """"
            Dim Password As String = ""

            Dim FactoryOrder As OrderFactory = Nothing
            Dim FactoryOrderDetail As OrderDetailFactory = Nothing
            Dim FactoryShop As ShopFactory = Nothing
            Dim FactoryTransporteur As CarrierFactory = Nothing
            Dim FactoryMessage As MessageFactory = Nothing
            Dim FactoryCombinaison As CombinationFactory = Nothing

            Dim ObjCustomer As Entities.customer = Nothing
            Dim ObjAddress As Entities.address = Nothing
            Dim ObjOrderDetail As Entities.order_detail = Nothing
            Dim ObjOrder As Entities.order = Nothing
            Dim ObjShop As Entities.shop = Nothing
            Dim ObjTransporteur As Entities.carrier = Nothing

            Dim dicoCrit As New Dictionary(Of String, String)

            Dim LstOrder As New List(Of Entities.order)
            Dim AttributId As New List(Of Long)
            Dim LstOrderDetail As New List(Of Entities.order_detail)
            Dim LstShop As New List(Of Entities.shop)
            Dim LstTransporteur As New List(Of Entities.carrier)
            Dim LstMessage As New List(Of Entities.message)
            Dim LstCombinaison As New List(Of Entities.combination)

            Dim oClient As ORDER.CLIENT
            Dim oArticle As ORDER.ARTICLE
            Dim oEntete As ORDER.DOCENTETE
            Dim oLigne As ORDER.DOCLIGNE

            Dim dateImp As DateTime = DateTime.Now
            ' Quantities and weights are stored negated on the lines. For example 3 units become
            ' -3 in dol_quantitesigne.
            Dim Signe As Integer = -1
            Dim oSite As ORDER.SITE
            Dim textCommentaireMessage = ""
            Dim textCommentairePaiement = ""
            Dim textCommentaireErrPaiement As String = ""
            ' The amount paid on the shop, compared with the document total after the lines are
            ' built.
            Dim MontantTTCpayePrestashop As Decimal = 0
            Dim AttributLigneCom As String = ""
            Dim PaiementRecu As String = ""
            Dim DateLivraison As String = ""
            Dim strHeureLiv As String = ""
            Dim poidsArticle As Decimal = 0
            ' Set by getAttribut to the shop id of the ordered option value, read by getPoids,
            ' then reset to 0 after each line.
            Dim IdOrder As Long = 0
            ' Default window of the last 24 hours, used when no previous import time is stored.
            Dim dateFilt As String = String.Format("{0:yyyy-MM-dd HH:mm:ss}", DateTime.Now.AddDays(-1)) 'on récupère les commandes de la veille
            Dim dateFiltEnd As String = String.Format("{0:yyyy-MM-dd HH:mm:ss}", DateTime.Now)

            Try
                'on recupère les informations du dossier en cours
                'pour la connexion au site prestashop
                OBJ_DOSSIER = uow.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

                If Not IsNothing(OBJ_DOSSIER) Then
                    If Not String.IsNullOrEmpty(OBJ_DOSSIER.soc_URLPrestashop) Then
                        'récupere l'uRL de connexion
                        BaseUrl = OBJ_DOSSIER.soc_URLPrestashop

                        If Not String.IsNullOrEmpty(OBJ_DOSSIER.soc_comptePrestashop) Then
                            'récupere le compte de connexion
                            Account = OBJ_DOSSIER.soc_comptePrestashop
                            'récupere le mot de passe de connexion
                            Password = OBJ_DOSSIER.soc_motDePassePrestashop

                            'connexion au factory Order (recupere les entetes de documents)
                            '**************************************************************
                            FactoryOrder = New OrderFactory(BaseUrl, Account, Password)

                            'récupération des commandes depuis le dernier transfert
                            '*****************************************
                            If DateTime.Compare(DateTime.MinValue, OBJ_DOSSIER.soc_dateDernRecupPrestashop) <> 0 And Not IsNothing(OBJ_DOSSIER.soc_dateDernRecupPrestashop) Then
                                ' With a previous import time, the window runs from that time to
                                ' now, in the date format the shop filter expects.
                                dateFilt = String.Format("{0:yyyy-MM-dd HH:mm:ss}", OBJ_DOSSIER.soc_dateDernRecupPrestashop)
                                dateFiltEnd = String.Format("{0:yyyy-MM-dd HH:mm:ss}", DateTime.Now)
                            End If

                            dicoCrit.Clear()
                            ' The bracketed start and end separated by a comma form an interval
                            ' filter on the orders' creation date.
                            dicoCrit.Add("date_add", "[" & dateFilt & "," & dateFiltEnd & "]")
                            SynchroLog("Test récupération des commandes " & dateFilt & " - " & dateFiltEnd, txtMsg)
                            ' Only the ids are fetched, newest first. Each order is then read in
                            ' full on its own.
                            AttributId = FactoryOrder.GetIdsByFilter(dicoCrit, "id_DESC")

                            ' With no order in the window, the import date is left unchanged and
                            ' the same window start is used next time.
                            If AttributId.Count > 0 Then
                                SynchroLog("Nb Commandes à récupérer: " & AttributId.Count, txtMsg)
                                For i = 0 To AttributId.Count - 1
                                    ObjOrder = FactoryOrder.Get(AttributId.Item(i))
                                    If Not IsNothing(ObjOrder) Then
                                        SynchroLog("Id Commande : " & ObjOrder.id & " - Client: " & ObjOrder.id_customer & " -(" & (i + 1).ToString & "/" & AttributId.Count & ")", txtMsg)

                                        'création de l'entete dans Acsellerate
                                        '**************************************
                                        oClient = getClient(uow, BaseUrl, Account, Password, ObjOrder)


                                        ' Orders whose customer cannot be read from the shop are
                                        ' skipped without a message, and no header is created for
                                        ' them.
                                        If Not IsNothing(oClient) Then
                                            ' The header is found by shop order id, so importing
                                            ' the same order again refreshes the existing document
                                            ' instead of creating a second one.
                                            oEntete = uow.FindObject(Of ORDER.DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_idCdeWeb", ObjOrder.id))
                                            If IsNothing(oEntete) Then
                                                'Creation de l'entete
                                                oEntete = New ORDER.DOCENTETE(uow)
                                                With oEntete
                                                    .doe_idCdeWeb = ObjOrder.id
                                                    .doe_refCdeWeb = ObjOrder.reference
                                                    .doe_CdeWeb = True
                                                    .dot_code = 20

                                                    ' With soc_afficheSite set, the site is the one
                                                    ' whose sit_idWeb equals the order's carrier id,
                                                    ' else the principal site, else none. The document
                                                    ' number is drawn with that site.
                                                    If OBJ_DOSSIER.soc_afficheSite Then
                                                        'cherche le site qui correspond au carrier_id dans RALNONO
                                                        oSite = uow.FindObject(Of ORDER.SITE)(New DevExpress.Data.Filtering.BinaryOperator("sit_idWeb", ObjOrder.id_carrier))
                                                        If Not IsNothing(oSite) Then
                                                            'affectation de l'objet depuis l'id carrier_id
                                                            .doe_site = oSite
                                                            .doe_piece = Ralnono.Core.Process.NumAutoDoc(uow, OBJ_DOSSIER, 20, oSite)
                                                        Else
                                                            oSite = uow.FindObject(Of ORDER.SITE)(New DevExpress.Data.Filtering.BinaryOperator("sit_principal", True))
                                                            If Not IsNothing(oSite) Then
                                                                'affectation du site principal
                                                                .doe_site = oSite
                                                                .doe_piece = Ralnono.Core.Process.NumAutoDoc(uow, OBJ_DOSSIER, 20, oSite)
                                                            Else
                                                                .doe_piece = Ralnono.Core.Process.NumAutoDoc(uow, OBJ_DOSSIER, 20, Nothing)
                                                            End If
                                                        End If
                                                    Else
                                                        .doe_piece = Ralnono.Core.Process.NumAutoDoc(uow, OBJ_DOSSIER, 20, Nothing)
                                                    End If

                                                    .doe_tiers = oClient

                                                End With

                                                ' The new header is committed before the lines, so
                                                ' they can point at it.
                                                uow.CommitChanges()
                                            End If

                                            ' Everything below is rewritten on every import of the
                                            ' order, new or not.
                                            With oEntete
                                                'on charge date commande
                                                .doe_date = Convert.ToDateTime(ObjOrder.date_add).Date

                                                textCommentaireMessage = ""
                                                strHeureLiv = ""
                                                textCommentairePaiement = ""
                                                textCommentaireErrPaiement = ""
                                                ' The delivery date read from the order's custom
                                                ' fields takes priority. Otherwise the shop's
                                                ' delivery_date is used unless it holds the all-zero
                                                ' value.
                                                DateLivraison = getdateLivraison(BaseUrl, Account, Password, ObjOrder.id, strHeureLiv)

                                                If Not String.IsNullOrEmpty(DateLivraison) Then
                                                    .doe_datelivraison = Convert.ToDateTime(DateLivraison).Date
                                                    'date format 2023-03-22 09:00:00
                                                    If Not String.IsNullOrEmpty(strHeureLiv) Then
                                                        ' strHeureLiv holds the full date with the delivery
                                                        ' time substituted in, so it converts to a complete
                                                        ' date and time.
                                                        .doe_heurelivraison = Convert.ToDateTime(strHeureLiv)
                                                    End If
                                                Else
                                                    If ObjOrder.delivery_date <> "0000-00-00 00:00:00" Then
                                                        .doe_datelivraison = Convert.ToDateTime(ObjOrder.delivery_date)
                                                    End If

                                                End If

                                                .doe_WebMontantRemiseTTC = ObjOrder.total_discounts_tax_incl

                                                ' The document starts as settled, and becomes
                                                ' unsettled when the payment name contains COMPTANT
                                                ' in any letter case.
                                                .doe_regle = True
                                                If Not String.IsNullOrEmpty(ObjOrder.payment) Then
                                                    .doe_WebPaiement = ObjOrder.payment & " - " & ObjOrder.total_paid.ToString("c2")
                                                    ' The paid total is formatted with two decimals and
                                                    ' converted back to Decimal, which rounds it for the
                                                    ' equality test at the end of the order.
                                                    MontantTTCpayePrestashop = ObjOrder.total_paid.ToString("n2")

                                                    If ObjOrder.payment.ToUpper.Contains("COMPTANT") Then
                                                        .doe_regle = False
                                                    End If

                                                End If

                                                FactoryTransporteur = New CarrierFactory(BaseUrl, Account, Password)
                                                dicoCrit.Clear()
                                                dicoCrit.Add("id", ObjOrder.id_carrier)
                                                LstTransporteur = FactoryTransporteur.GetByFilter(dicoCrit)

                                                If LstTransporteur.Count > 0 Then
                                                    If Not IsNothing(LstTransporteur.Item(0)) Then
                                                        ObjTransporteur = LstTransporteur.Item(0)
                                                        ' The carrier name is stored apart and also starts
                                                        ' the header comment, which is replaced or extended
                                                        ' further down.
                                                        .doe_WebTransporteur = ObjTransporteur.name

                                                        .doe_commentaire = ObjTransporteur.name & " payé par : " & ObjOrder.payment & vbNewLine
                                                    End If
                                                End If

                                                .doe_WebMontantTransportTTC = ObjOrder.total_shipping_tax_incl

                                                ' Recomputes the same settlement flag. The message
                                                ' keyword check that follows can still clear it.
                                                .doe_regle = True
                                                If Not String.IsNullOrEmpty(ObjOrder.payment) Then
                                                    .doe_WebPaiement = ObjOrder.payment & " - " & ObjOrder.total_paid.ToString("c2")
                                                    If ObjOrder.payment.ToUpper.Contains("COMPTANT") Then
                                                        .doe_regle = False
                                                    End If
                                                End If

                                                'Recup message client
                                                FactoryMessage = New MessageFactory(BaseUrl, Account, Password)
                                                dicoCrit.Clear()
                                                dicoCrit.Add("id_order", ObjOrder.id)
                                                LstMessage = FactoryMessage.GetByFilter(dicoCrit)

                                                If LstMessage.Count > 0 Then
                                                    For Each oMsg As Entities.message In LstMessage
                                                        '17/04/2021 :
                                                        'verifier si le mot clé du paiement par cheque dans les parametres dossier = commentaire dans prestashop
                                                        'si oui on met en impaye
                                                        If String.IsNullOrEmpty(OBJ_DOSSIER.soc_MotCleWebMessagePaiement) Then
                                                            textCommentaireMessage = textCommentaireMessage & oMsg.Message & vbNewLine
                                                        Else
                                                            If oMsg.Message.Contains(OBJ_DOSSIER.soc_MotCleWebMessagePaiement) Then
                                                                textCommentairePaiement = textCommentairePaiement & oMsg.Message & vbNewLine
                                                                .doe_regle = False
                                                            Else
                                                                textCommentaireMessage = textCommentaireMessage & oMsg.Message & vbNewLine
                                                            End If
                                                        End If
                                                        ' Any message containing the error keyword sets an
                                                        ' error marker that heads the comment and blocks the
                                                        ' final settled flag.
                                                        If Not String.IsNullOrEmpty(OBJ_DOSSIER.soc_MotCleWebErreurPaiement) Then
                                                            If oMsg.Message.Contains(OBJ_DOSSIER.soc_MotCleWebErreurPaiement) Then
                                                                textCommentaireErrPaiement = "ERREUR de paiement"
                                                            End If
                                                        End If

                                                    Next
                                                End If

                                                ' Shop messages arrive HTML-encoded, so entities
                                                ' such as &amp; are turned back into characters.
                                                textCommentaireMessage = System.Net.WebUtility.HtmlDecode(textCommentaireMessage)
                                                textCommentairePaiement = System.Net.WebUtility.HtmlDecode(textCommentairePaiement)

                                                ' Only messages containing the payment keyword are
                                                ' stored in doe_WebPaiementMessage.
                                                .doe_WebPaiementMessage = textCommentairePaiement

                                                If Not String.IsNullOrEmpty(textCommentaireErrPaiement) Then
                                                    If ObjOrder.current_state = 2 Then
                                                        'valeur 2 = Acompte payé
                                                        textCommentaireErrPaiement = ""
                                                    End If
                                                End If

                                                'la position des elements dans le commentaire : pour un MONTANT >0 demandé au client dans prestashop : [REMISE] [TRANSPORTEUR] [COMMENTAIRE CLIENT + MESSAGE]
                                                'pour MONTANT =0 [REMISE] [COMMENTAIRE CLIENT + MESSAGE]
                                                'en fait les frais de transport sont toujours facturés pas prestashop [TRANSPORTEUR] sera toujours inclus d'où le choix de la boite à cocher de l'ecran de synchro prestashop 
                                                'SOC_SEPARECOMMENTAIREWEBTRANSPETPAYEMENT
                                                If OBJ_DOSSIER.soc_separeCommentaireWebTranspEtPayement = True Then
                                                    ' With separation set, the comment is the error
                                                    ' marker and the customer messages only, without the
                                                    ' carrier line. Otherwise it is the error marker,
                                                    ' the carrier line, then the messages.
                                                    .doe_commentaire = textCommentaireErrPaiement & " " & textCommentaireMessage
                                                Else
                                                    .doe_commentaire = textCommentaireErrPaiement & " " & .doe_commentaire & textCommentaireMessage
                                                End If
                                                ' The internal comment is cleared on every import of
                                                ' the order.
                                                .doe_commentaireInterne = ""
                                                Debug.Print(.doe_commentaire)
                                            End With

                                            ' The header fields are committed before the lines are
                                            ' fetched.
                                            uow.CommitChanges()

                                            'connexion au factory orderDetail (recupere les lignes de documents)
                                            '********************************************************************
                                            FactoryOrderDetail = New OrderDetailFactory(BaseUrl, Account, Password)

                                            dicoCrit.Clear()
                                            dicoCrit.Add("id_order", ObjOrder.id)
                                            LstOrderDetail = FactoryOrderDetail.GetByFilter(dicoCrit)

                                            If LstOrderDetail.Count > 0 Then
                                                For Each ObjOrderDetail In LstOrderDetail
                                                    ' A line is matched on its header and the shop
                                                    ' detail id together, so importing again refreshes
                                                    ' the same lines.
                                                    oLigne = uow.FindObject(Of ORDER.DOCLIGNE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_code", oEntete.doe_code),
                                                                     New DevExpress.Data.Filtering.BinaryOperator("dol_idLigneWeb", ObjOrderDetail.id)))
                                                    If IsNothing(oLigne) Then
                                                        oLigne = New ORDER.DOCLIGNE(uow)
                                                        With oLigne
                                                            .dol_idLigneWeb = ObjOrderDetail.id
                                                            .doe_code = oEntete
                                                            .doe_piece = oEntete.doe_piece
                                                            .doe_type = 20
                                                        End With
                                                        ' New lines are committed immediately, which gives
                                                        ' them a key before their fields are filled.
                                                        uow.CommitChanges()
                                                    End If

                                                    With oLigne

                                                        'Comptabilisation
                                                        .getCompteTVA(uow)

                                                        ' The article is found by its shop product id first,
                                                        ' then by the reference, which is the ERP article
                                                        ' code.
                                                        oArticle = uow.FindObject(Of ORDER.ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_idWeb", ObjOrderDetail.product_id))
                                                        If IsNothing(oArticle) Then
                                                            oArticle = uow.FindObject(Of ORDER.ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_code", ObjOrderDetail.product_reference))
                                                        End If

                                                        If Not IsNothing(oArticle) Then
                                                            .art_code = oArticle
                                                            .dol_designation = oArticle.art_libelle
                                                            .dol_quantite = ObjOrderDetail.product_quantity
                                                            ' The unit price is taken from the ERP article, not
                                                            ' from the price paid on the shop.
                                                            .dol_prixHT = oArticle.art_prixVente
                                                            .dol_qtepoids = ObjOrderDetail.product_quantity
                                                            ' Example: 3 units give dol_quantite 3, dol_qtepoids
                                                            ' 3 and dol_quantitesigne -3.
                                                            .dol_quantitesigne = .dol_quantite * Signe

                                                            ' Articles sold by unit are priced by quantity.
                                                            ' Weight articles are priced by weight when
                                                            ' dos_gestionPoids is set, otherwise by quantity.
                                                            ' For example 2.50 × 3 gives 7.50.
                                                            If oArticle.art_type <> "POIDS" Then
                                                                .dol_montantHT = oArticle.art_prixVente * .dol_quantite
                                                                .dol_poidssigne = Signe * .dol_qtepoids
                                                            Else
                                                                If OBJ_DOSSIER.dos_gestionPoids = True Then
                                                                    .dol_montantHT = oArticle.art_prixVente * .dol_qtepoids
                                                                Else
                                                                    .dol_montantHT = oArticle.art_prixVente * .dol_quantite
                                                                End If
                                                                .dol_poidssigne = Signe * .dol_qtepoids
                                                            End If
                                                        End If

                                                        ' When no ERP article was found, the line keeps no
                                                        ' article or price, but these flags, the tax update,
                                                        ' the attribute and the comment are still applied.
                                                        .dol_niveaucomposant = 0
                                                        .dol_imprimer = True
                                                        .MajTvaetHT(uow, OBJ_DOSSIER)

                                                        'connexion au factory combinaison (pour recupérer les attributs de l'article)
                                                        '********************************************
                                                        FactoryCombinaison = New CombinationFactory(BaseUrl, Account, Password)
                                                        dicoCrit.Clear()
                                                        ' The ordered combination is read by the shop's
                                                        ' product_attribute_id.
                                                        dicoCrit.Add("id", ObjOrderDetail.product_attribute_id)
                                                        LstCombinaison = FactoryCombinaison.GetByFilter(dicoCrit)
                                                        If LstCombinaison.Count > 0 Then
                                                            For Each ObjCombinaison In LstCombinaison
                                                                'Recuperer le detail de l'attribut en fonction de son ID
                                                                AttributLigneCom = getAttribut(uow, BaseUrl, Account, Password, isTache, MsgErr, ObjCombinaison.associations.product_option_values, IdOrder)
                                                                Exit For
                                                            Next

                                                        End If

                                                        ' An ordered option value replaces the line weight
                                                        ' with the coefficient stored on the matching ERP
                                                        ' attribute detail, or with 0 when none matches.
                                                        If Not String.IsNullOrEmpty(AttributLigneCom) Then
                                                            'ajouter "Poids moyen estimé à la ligne du document
                                                            poidsArticle = getPoids(uow, IdOrder)

                                                            If Not IsNothing(oArticle) Then
                                                                .dol_qtepoids = poidsArticle

                                                                If oArticle.art_type = "POIDS" Then
                                                                    .dol_qtepoids = poidsArticle
                                                                    If .dol_quantite > 1 Then
                                                                        ' For weight articles, the coefficient is per unit.
                                                                        ' A coefficient of 0.15 with 4 units gives 0.6, and
                                                                        ' the line comment is prefixed with "Qté: 4 - ".
                                                                        .dol_qtepoids = .dol_qtepoids * .dol_quantite
                                                                        AttributLigneCom = "Qté: " & .dol_quantite.ToString("n0") & " - " & AttributLigneCom
                                                                    End If

                                                                    If OBJ_DOSSIER.dos_gestionPoids = True Then
                                                                        ' The amount is recomputed because the weight
                                                                        ' changed.
                                                                        .dol_montantHT = oArticle.art_prixVente * .dol_qtepoids
                                                                    Else
                                                                        .dol_montantHT = oArticle.art_prixVente * .dol_quantite
                                                                    End If
                                                                    .dol_poidssigne = Signe * .dol_qtepoids
                                                                End If
                                                            End If
                                                        End If

                                                        ' With soc_optGestionDeclinaison set, the ordered
                                                        ' option value is tied to the article's own ERP
                                                        ' attribute value, matched on the article key and
                                                        ' the value text equal to the trimmed option name.
                                                        If OBJ_DOSSIER.soc_optGestionDeclinaison = True Then

                                                            If Not String.IsNullOrEmpty(AttributLigneCom) AndAlso Not IsNothing(oArticle) Then
                                                                'Affectation de l'attribut : lecture recup du code attribut 
                                                                'BARQUETTE 150 g
                                                                Dim Attrib As ORDER.ARTICLE_VALEUR_ATTRIBUT

                                                                Attrib = uow.FindObject(Of ORDER.ARTICLE_VALEUR_ATTRIBUT)(DevExpress.Data.Filtering.CriteriaOperator.And(
                                                                    New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", oArticle.art_code),
                                                                    New DevExpress.Data.Filtering.BinaryOperator("atd_code.atd_valeur", AttributLigneCom.Trim)))

                                                                ' Unit articles take the attribute value's
                                                                ' atv_prixTTC as unit price. Weight articles keep
                                                                ' the article's sale price and are priced by weight
                                                                ' or by quantity as above.
                                                                If Not IsNothing(Attrib) Then
                                                                    .atd_code = Attrib.atd_code
                                                                    'Affectation du prix unitaire de la declinaison issus de l'article
                                                                    .dol_prixHT = Attrib.atv_prixTTC

                                                                    If oArticle.art_type <> "POIDS" Then
                                                                        .dol_montantHT = .dol_prixHT * .dol_quantite
                                                                        .dol_quantitesigne = .dol_quantite * Signe
                                                                    Else
                                                                        If OBJ_DOSSIER.dos_gestionPoids = True Then
                                                                            .dol_prixHT = oArticle.art_prixVente

                                                                            .dol_montantHT = .dol_prixHT * .dol_qtepoids
                                                                        Else
                                                                            .dol_prixHT = oArticle.art_prixVente

                                                                            .dol_montantHT = .dol_prixHT * .dol_quantite
                                                                        End If
                                                                        .dol_poidssigne = Signe * .dol_qtepoids

                                                                    End If
                                                                End If
                                                            End If
                                                        End If

                                                        'remet à zéro l'id de l'attribut
                                                        IdOrder = 0
                                                        'ajout du commentaire de ligne
                                                        Dim textLineMessage = getCommentaireLigne(BaseUrl, Account, Password, ObjOrderDetail.id)
                                                        ' A customer comment typed on the product is
                                                        ' appended after the option name, for example the
                                                        ' option name followed by " - " and the comment
                                                        ' text.
                                                        If Not String.IsNullOrEmpty(textLineMessage) Then
                                                            AttributLigneCom = AttributLigneCom & " - " & textLineMessage
                                                        End If
                                                        ' The line comment ends up as the option name, the
                                                        ' quantity prefix and the customer comment, or as
                                                        ' the customer comment alone.
                                                        .dol_commentaire = AttributLigneCom

                                                    End With

                                                    ' The line is committed before its components are
                                                    ' generated from it.
                                                    uow.CommitChanges()

                                                    ' Component lines are generated from the saved line.
                                                    ' AttributLigneCom is cleared afterwards so the next
                                                    ' detail starts empty.
                                                    ORDER.DOCLIGNE.GenereCompose(uow, OBJ_DOSSIER, oLigne, False)
                                                    'remet à zéro la valeur de l'attribut
                                                    AttributLigneCom = ""
                                                Next
                                            End If

                                            ' With soc_optImprimeWeb set, the imported document is
                                            ' queued for printing.
                                            If OBJ_DOSSIER.soc_optImprimeWeb = True Then
                                                oEntete.AjoutSpooler(uow)
                                            End If

                                            ' Totals are recomputed from the lines before the
                                            ' settlement test. Due dates are only computed when
                                            ' GlobModeFacturation is set.
                                            oEntete.majMontantHT(uow, False)
                                            If GlobModeFacturation = True Then
                                                oEntete.calculEcheance(uow)
                                            End If

                                            'on passe le doc en REGLE si le montant du document est égal au montant TTC payé par le client 
                                            'et qu'il n'y a pas d'erreur de paiement
                                            If oEntete.doe_montantHT = MontantTTCpayePrestashop Then
                                                If String.IsNullOrEmpty(textCommentaireErrPaiement) Then
                                                    oEntete.doe_regle = True

                                                End If
                                            End If

                                        End If
                                    End If
                                Next

                                ' The time captured when the method started becomes the next
                                ' window's start, so orders created during the run are imported
                                ' next time.
                                OBJ_DOSSIER.soc_dateDernRecupPrestashop = dateImp
                                uow.CommitChanges()
                            End If

                        Else
                            ' Missing account or URL: the message is shown or logged below, and no
                            ' order is read.
                            MsgErr = MsgErr & "Le compte/Clé de prestashop est vide." & Chr(13) & Chr(10)
                        End If
                    Else
                        MsgErr = MsgErr & "L'URL de prestashop est vide." & Chr(13) & Chr(10)
                    End If
                End If


                If Not String.IsNullOrEmpty(MsgErr) Then
                    If isTache = False Then
                        XtraMessageBox.Show(MsgErr, "Synchronisation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Ralnono.Core.Messaging.LogMsgFile(Nothing, MsgErr)
                    End If
                End If

            Catch ex As Exception
                If isTache = False Then
                    Ralnono.Core.Messaging.LogMsg(ex)
                Else
                    Ralnono.Core.Messaging.LogMsgFile(ex, MsgErr)
                End If

            End Try

        End Sub


        ''' <summary>
        ''' Returns the ERP client for the order's shop customer, creating it when no client has the
        ''' same e-mail. Each call refreshes its identity, type, birth date, SMS refusal, accounting
        ''' category and invoice address, then creates or updates the delivery address keyed by the
        ''' shop address id. Returns Nothing when the customer is not on the shop or on error.
        ''' </summary>
        Public Shared Function getClient(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal baseUrl As String, ByVal Account As String, ByVal password As String, ByVal oOrder As Entities.order) As ORDER.CLIENT

            'ajout client type Particulier
            Dim oTypeClient As ORDER.CLIENT_TYPE = uow.FindObject(Of ORDER.CLIENT_TYPE)(New DevExpress.Data.Filtering.BinaryOperator("clit_libelle", "Particulier"))
            Dim oClientLivraison As ORDER.CLIENT_LIVRAISON

            Dim dicoCrit As New Dictionary(Of String, String)
            Dim oClient As ORDER.CLIENT
            Dim FactoryClientWeb As CustomerFactory = Nothing
            Dim FactoryAdressClient As AddressFactory = Nothing
            Dim oCustomer As Entities.customer


            Dim AddressFact, AddressLivr As Entities.address
            Dim ListClientWeb As New List(Of Entities.customer)
            Dim ListAddress As New List(Of Entities.address)

            Try

                'connexion au factory customer et récupere le client qui a passé la commande
                FactoryClientWeb = New CustomerFactory(baseUrl, Account, password)

                dicoCrit.Clear()
                dicoCrit.Add("id", oOrder.id_customer)
                ListClientWeb = FactoryClientWeb.GetByFilter(dicoCrit)

                If ListClientWeb.Count > 0 Then
                    'recherche si le client n'existe pas dans l'ERP (via l'e-mail)
                    oCustomer = ListClientWeb.Item(0)

                    ' The e-mail is the matching key, so a shop customer with a new e-mail becomes
                    ' a new client.
                    oClient = uow.FindObject(Of ORDER.CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_email", oCustomer.email))
                    If IsNothing(oClient) Then
                        'création du client
                        oClient = New ORDER.CLIENT(uow)
                        'récupere le code client pour mise à jour de l'objet
                        oClient.cli_code = Ralnono.Core.Process.numAutoCliFou(uow, 60)
                        oClient.clientWeb = True
                        'récupere l'id client de prestashop
                        oClient.idClientWeb = oCustomer.id
                    End If

                    With oClient
                        .cli_facintitule = oCustomer.lastname & " " & oCustomer.firstname

                        .clit_code = oTypeClient

                        ' The birth date is only stored when it is not the all-zero value and
                        ' verifDate accepts it.
                        If oCustomer.birthday <> "0000-00-00" Then
                            If Ralnono.Core.FonctionsDate.verifDate(oCustomer.birthday) Then
                                .cli_dateNaissance = Convert.ToDateTime(oCustomer.birthday)
                            End If
                        End If

                        .cli_email = oCustomer.email

                        .cli_type = "CLIENT"

                        'Non autorise les SMS
                        If oCustomer.newsletter = 0 Then
                            ' Customers who did not subscribe to the newsletter are recorded as
                            ' refusing SMS.
                            .cli_refusSMS = True
                        Else
                            .cli_refusSMS = False
                        End If

                        'cco_code
                        Dim oCat As ORDER.CATEGORIE_COMPTABLE = uow.FindObject(Of ORDER.CATEGORIE_COMPTABLE)(New DevExpress.Data.Filtering.BinaryOperator("cco_code", 1))
                        ' The accounting category with code 1 is assigned when it exists.
                        If Not IsNothing(oCat) Then
                            .cco_code = oCat
                        End If

                        'faire une requete sur l'id address_invoice (l'adresse de facturation dans prestashop)
                        FactoryAdressClient = New AddressFactory(baseUrl, Account, password)
                        dicoCrit.Clear()
                        dicoCrit.Add("id", oOrder.id_address_invoice)
                        ListAddress = FactoryAdressClient.GetByFilter(dicoCrit)

                        ' The invoice address, phone and mobile are copied from the order's
                        ' invoice address.
                        If ListAddress.Count > 0 Then
                            AddressFact = ListAddress.Item(0)

                            If Not IsNothing(AddressFact) Then
                                .cli_facadresse1 = AddressFact.address1
                                .cli_facadresse2 = AddressFact.address2
                                .cli_facville = AddressFact.city
                                .cli_faccodepostal = AddressFact.postcode
                                .cli_telephone = AddressFact.phone
                                .cli_portable = AddressFact.phone_mobile
                            End If
                        End If

                        ' The client is committed before the delivery address is attached to it.
                        uow.CommitChanges()

                        'mise à jour de l'adresse de livraison
                        'Faire une requete avec l'id prestashop delivery
                        'Faire la mise à jour ou la création de l'adresse de livraison
                        dicoCrit.Clear()
                        dicoCrit.Add("id", oOrder.id_address_delivery)

                        ListAddress = FactoryAdressClient.GetByFilter(dicoCrit)

                        If ListAddress.Count > 0 Then
                            AddressLivr = ListAddress.Item(0)

                            ' The delivery address is found by shop address id. An existing one is
                            ' refreshed but keeps the client it was first attached to.
                            oClientLivraison = uow.FindObject(Of ORDER.CLIENT_LIVRAISON)(New DevExpress.Data.Filtering.BinaryOperator("clv_idWeb", oOrder.id_address_delivery))
                            If IsNothing(oClientLivraison) Then
                                'création de l'adresse de livraison à la volée
                                oClientLivraison = New ORDER.CLIENT_LIVRAISON(uow)
                                oClientLivraison.clv_idWeb = oOrder.id_address_delivery
                                oClientLivraison.cli_code = oClient
                            End If

                            With oClientLivraison
                                .clv_adresse1 = AddressLivr.address1
                                .clv_adresse2 = AddressLivr.address2
                                .clv_ville = AddressLivr.city
                                .clv_codepostal = AddressLivr.postcode
                                ' The shop address alias goes into the company name field.
                                .clv_raisonSociale = AddressLivr.[alias]
                                .clv_portable = AddressLivr.phone_mobile
                                .clv_telephone = AddressLivr.phone
                            End With

                            uow.CommitChanges()
                        End If
                    End With
                    ' The refreshed or created client is returned.
                    getClient = oClient
                    Exit Function
                End If

                Return Nothing

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns the name of the first option value of a combination and stores its shop id in
        ''' idAttribut. Only the first association is read. Returns an empty string when the list is
        ''' empty, the value is not found, or on error; idAttribut is then left unchanged.
        ''' </summary>
        Public Shared Function getAttribut(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal baseUrl As String, ByVal Account As String, ByVal password As String, ByVal isTache As Boolean, ByVal msgErreur As String, ByVal ListeAssoAttr As List(Of product_option_value), ByRef idAttribut As Long) As String

            Dim dicoCrit As New Dictionary(Of String, String)
            Dim ListAttribut As New List(Of Entities.product_option_value)
            Dim listLanguage As List(Of language)

            Dim FactoryAttribut As New ProductOptionValueFactory(baseUrl, Account, password)

            Try
                'la liste doit contenir forcément un seul attribut : le rechercher

                If ListeAssoAttr.Count > 0 Then
                    If Not IsNothing(ListeAssoAttr.Item(0)) Then
                        Dim asso As product_option_value = ListeAssoAttr.Item(0)
                        dicoCrit.Clear()
                        dicoCrit.Add("id", asso.id)
                        ListAttribut = FactoryAttribut.GetByFilter(dicoCrit)

                        If ListAttribut.Count > 0 Then
                            'on le cherche et trouve son ID
                            For Each ObjAttribut As Entities.product_option_value In ListAttribut
                                listLanguage = ObjAttribut.name
                                If listLanguage.Count > 0 Then
                                    For Each langue As language In listLanguage
                                        'renvoi du nom
                                        idAttribut = ObjAttribut.id
                                        ' The first language entry of the name is returned,
                                        ' whatever its language id.
                                        Return langue.Value
                                    Next
                                End If
                            Next
                        End If
                    End If

                Else
                    Return ""
                End If
                Return ""
            Catch ex As Exception
                If isTache = False Then
                    Ralnono.Core.Messaging.LogMsg(ex)
                Else
                    Ralnono.Core.Messaging.LogMsgFile(ex, msgErreur)
                End If

                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Returns the coefficient of the ERP attribute detail whose atd_idWeb equals the given
        ''' shop id. Returns 0 for an id of 0 or less, when nothing matches, or on error.
        ''' </summary>
        Public Shared Function getPoids(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal idAttribut As Long) As Decimal
            'recherche de la value déclinaison par rapport à l'ID attribut
            ' si la value de la déclinaison = Kg alors on récupére le champ coefficient
            Dim Sql As String = ""
            Try
                If idAttribut > 0 Then
                    Dim oAttribut As ORDER.ATTRIBUT_GROUPE_DETAIL = uow.FindObject(Of ORDER.ATTRIBUT_GROUPE_DETAIL)(New DevExpress.Data.Filtering.BinaryOperator("atd_idWeb", idAttribut))
                    If Not IsNothing(oAttribut) Then
                        Return oAttribut.atd_coeff
                    Else
                        Return 0
                    End If
                Else
                    Return 0
                End If

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' Per-article variant of the attribute stage. It finds the article's attribute group on
        ''' the shop by atg_idWeb, or by name when no web id is stored, and creates it when absent.
        ''' It stores its id, upserts each active value through SynchroAttribut, and adds every
        ''' returned association to the product. Returns the association-to-value dictionary, empty
        ''' when the article has no group, or Nothing on error.
        ''' </summary>
        Public Shared Function synchroAttributProduit(ByVal baseUrl As String, ByVal account As String, ByVal Password As String, ByRef oProduitWeb As Entities.product, ByVal oArt As ORDER.ARTICLE, ByVal uow As DevExpress.Xpo.UnitOfWork) As Dictionary(Of product_option_value, ORDER.ARTICLE_VALEUR_ATTRIBUT)
            ' création de toutes les déclinaisons : id unique? order_unique ? : id_attribute_group
            'ex rouge, noir 
            Dim FactoryAttribut As ProductOptionFactory = Nothing
            Dim FactoryAttributVal As ProductOptionValueFactory = Nothing
            Dim ListAttribut As New List(Of Entities.product_option)
            Dim ListAttributVal As New List(Of Entities.product_option_value)
            Dim listLanguage As New List(Of language)
            Dim idAttribut As Long = 0
            Dim ValAttrib As String = ""
            Dim langue As language = Nothing
            Dim LangueA As language = Nothing
            Dim attributCreat As Entities.product_option = Nothing
            Dim attributPresta As Entities.product_option = Nothing
            Dim dicoCritAttrib As New Dictionary(Of String, String)
            Dim AttribExist As Boolean = False
            Dim assoAttrib As New product_option_value
            Dim DictiDeclinaisonArticle As New Dictionary(Of product_option_value, ORDER.ARTICLE_VALEUR_ATTRIBUT)

            Try
                If Not IsNothing(oArt.atg_code) Then
                    'se connecter au factory Product Option et product option value

                    FactoryAttribut = New ProductOptionFactory(baseUrl, account, Password)
                    FactoryAttributVal = New ProductOptionValueFactory(baseUrl, account, Password)

                    'récupérer la liste de tous les attributs
                    ListAttribut = FactoryAttribut.GetAll

                    'recherche si l'attribut de l'article existe déjà dans prestashop
                    If ListAttribut.Count > 0 Then
                        For Each ObjAttribut As Entities.product_option In ListAttribut
                            listLanguage = ObjAttribut.name
                            If listLanguage.Count > 0 Then
                                'récupère l'id de l'attribut prestashop
                                If Not IsNothing(listLanguage.Item(0)) Then
                                    'renvoi du nom
                                    idAttribut = ObjAttribut.id
                                    ValAttrib = listLanguage.Item(0).Value

                                    'verif si l'attribut est déjà présent : par id prestashop ou par libellé
                                    If oArt.atg_code.atg_idWeb > 0 Then
                                        If oArt.atg_code.atg_idWeb = idAttribut Then
                                            AttribExist = True
                                            attributPresta = ObjAttribut
                                            Exit For
                                        End If
                                    Else
                                        If oArt.atg_code.atg_nom = ValAttrib Then
                                            AttribExist = True
                                            attributPresta = ObjAttribut
                                            Exit For
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If

                    ' A missing group is created as a select list with the same name and public
                    ' name.
                    If AttribExist = False Then
                        'il faut créer l'attribut
                        Dim oAttribut As New Entities.product_option
                        oAttribut.name.Add(New language(1, oArt.atg_code.atg_nom))
                        oAttribut.public_name.Add(New language(1, oArt.atg_code.atg_nom))
                        oAttribut.group_type = "select"
                        attributPresta = FactoryAttribut.Add(oAttribut)

                    Else
                        ' An existing group gets another language-1 entry with the ERP name on
                        ' both names before the update.
                        attributPresta.name.Add(New language(1, oArt.atg_code.atg_nom))
                        attributPresta.public_name.Add(New language(1, oArt.atg_code.atg_nom))

                        FactoryAttribut.Update(attributPresta)
                    End If

                    'enregistre l'id prestashop de l'attribut
                    oArt.atg_code.atg_idWeb = attributPresta.id
                    ' The group's shop id is committed before its values are sent, so they can be
                    ' created under it.
                    uow.CommitChanges()

                    'boucler sur chaque valeur de l'attribut de l'article
                    If Not IsNothing(attributPresta) Then
                        If oArt.ARTICLE_VALEUR_ATTRIBUTs.Count > 0 Then
                            For Each oValAttrib As ORDER.ARTICLE_VALEUR_ATTRIBUT In oArt.ARTICLE_VALEUR_ATTRIBUTs
                                'insérer le produit à la valeur d'attribut (associations, declinaison) via l'attribut + la valeur

                                If oValAttrib.atv_actif = True Then
                                    ' Active values with an attribute detail are upserted one by
                                    ' one. A value whose upsert fails returns Nothing and is left
                                    ' out of the product and the dictionary.
                                    If Not IsNothing(oValAttrib.atd_code) Then
                                        assoAttrib = SynchroAttribut(baseUrl, account, Password, oValAttrib.atd_code, attributPresta, uow)
                                        If Not IsNothing(assoAttrib) Then
                                            'ajoute l'attributVal dans l'association de l'article
                                            oProduitWeb.associations.product_option_values.Add(assoAttrib)
                                            'ajoute la value attrib de l'article dans une liste pour ajouter la valeur prix dans l'association2 de l'attribut
                                            DictiDeclinaisonArticle.Add(assoAttrib, oValAttrib)
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
                Return DictiDeclinaisonArticle

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Creates or updates one option value inside a shop attribute group, matching by atd_idWeb
        ''' when set or by value text otherwise. It records the shop id on the ERP detail and sets
        ''' the value's position to atd_ordre. Returns an association holding only the value id,
        ''' which the caller attaches to the product, or Nothing on error.
        ''' </summary>
        Public Shared Function SynchroAttribut(ByVal baseUrl As String, ByVal account As String, ByVal MotDePasse As String, ByVal oGpDetail As ORDER.ATTRIBUT_GROUPE_DETAIL, ByVal oOptionCreat As Entities.product_option, ByVal uow As DevExpress.Xpo.UnitOfWork) As product_option_value
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim FactoryAttributVal As ProductOptionValueFactory = Nothing
            Dim ListAttribut As New List(Of Entities.product_option_value)
            Dim listLanguage As New List(Of language)
            Dim idAttributVal As Long = 0
            Dim ValAttrib As String = ""
            Dim AttribExist As Boolean = False
            Dim valPresta As Entities.product_option_value = Nothing
            Dim valCreat As Entities.product_option_value = Nothing
            Dim assoValAttrib As New product_option_value

            Try
                FactoryAttributVal = New ProductOptionValueFactory(baseUrl, account, MotDePasse)

                dicoCrit.Clear()
                ' Only values of this group are searched, so the same text in another group is not
                ' matched.
                dicoCrit.Add("id_attribute_group", oOptionCreat.id)

                ListAttribut = FactoryAttributVal.GetByFilter(dicoCrit)

                If ListAttribut.Count > 0 Then
                    For Each ObjAttribut As Entities.product_option_value In ListAttribut
                        listLanguage = ObjAttribut.name
                        If listLanguage.Count > 0 Then
                            'récupère l'id de l'attribut prestashop
                            If Not IsNothing(listLanguage.Item(0)) Then
                                'renvoi du nom
                                idAttributVal = ObjAttribut.id
                                ValAttrib = listLanguage.Item(0).Value

                                'verif si l'attribut est déjà présent : par id prestashop ou par libellé
                                If oGpDetail.atd_idWeb > 0 Then
                                    If oGpDetail.atd_idWeb = idAttributVal Then
                                        AttribExist = True
                                        valPresta = ObjAttribut
                                        Exit For
                                    End If
                                Else
                                    If oGpDetail.atd_valeur = ValAttrib Then
                                        AttribExist = True
                                        valPresta = ObjAttribut
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If

                If AttribExist = False Then
                    'il faut créer l'attribut
                    valCreat = New Entities.product_option_value
                    valCreat.name.Add(New language(1, oGpDetail.atd_valeur))
                    valCreat.id_attribute_group = oOptionCreat.id

                    ' Add returns the created value, whose id goes into the association and into
                    ' atd_idWeb.
                    valPresta = FactoryAttributVal.Add(valCreat)

                    assoValAttrib.id = valPresta.id

                    oOptionCreat.associations.product_option_values.Add(assoValAttrib)

                Else
                    ' An existing value gets another language-1 name entry with the ERP text
                    ' before being updated.
                    valPresta.name.Add(New language(1, oGpDetail.atd_valeur))

                    FactoryAttributVal.Update(valPresta)

                    assoValAttrib.id = valPresta.id

                    oOptionCreat.associations.product_option_values.Add(assoValAttrib)

                End If

                'enregistre l'id prestashop de l'attribut
                oGpDetail.atd_idWeb = valPresta.id
                ' The web id is committed before the position updates, so it is kept even if they
                ' fail.
                uow.CommitChanges()

                'met à zéro la position de la déclinaison (utile si la déclination existe déjà)
                '***************************************

                valPresta.position = valPresta.position * 0
                ' Two position updates: the position is first cleared, then set from atd_ordre.
                Call FactoryAttributVal.Update(valPresta)

                'ajuste l'ordre de la déclinaison
                valPresta.position = New Nullable(Of Integer)(oGpDetail.atd_ordre)
                ' The ERP order value is used as the shop position as is, unlike
                ' SynchroAttributV1, which subtracts one.
                Call FactoryAttributVal.Update(valPresta)

                'on retourne dans la procédure principale l'objet
                'product_option_value : {id:2, valeur:"Sans blister", position; 0}
                Return assoValAttrib

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Attribute stage of synchroArticle. It takes the attribute groups modified since
        ''' dateSynchro, or all of them when the date is DateTime.MinValue. For each group it
        ''' upserts the shop group, resets the positions of all its values to 0, then upserts its
        ''' details in atd_ordre order through SynchroAttributV1. The shop ids recorded here are the
        ''' ones the combination pass relies on.
        ''' </summary>
        Public Shared Sub synchroAttributProduitv1(ByVal baseUrl As String, ByVal account As String, ByVal Password As String, ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal dateSynchro As DateTime, ByRef txtMsg As TextEdit)
            Dim FactoryAttribut As ProductOptionFactory = Nothing
            Dim FactoryAttributVal As ProductOptionValueFactory = Nothing
            Dim ListAttribut As New List(Of Entities.product_option)
            Dim ListAttributVal As New List(Of Entities.product_option_value)
            Dim listLanguage As New List(Of language)
            Dim idAttribut As Long = 0
            Dim ValAttrib As String = ""
            Dim langue As language = Nothing
            Dim LangueA As language = Nothing
            Dim attributCreat As Entities.product_option = Nothing
            Dim attributPresta As Entities.product_option = Nothing
            Dim dicoCritAttrib As New Dictionary(Of String, String)
            Dim AttribExist As Boolean = False
            Dim assoAttrib As New product_option_value
            Dim DictiDeclinaisonArticle As New Dictionary(Of product_option_value, ORDER.ARTICLE_VALEUR_ATTRIBUT)
            Dim xpcollAtt As New XPCollection(Of ORDER.ATTRIBUT_GROUPE)(uow)
            Dim IncAtt As Integer = 1
            Dim BinOpCrit As DevExpress.Data.Filtering.BinaryOperator = Nothing

            Try
                'Récupération des attributs modifiés depuis la dernière synchro 
                If DateTime.Compare(DateTime.MinValue, dateSynchro) <> 0 And Not IsNothing(dateSynchro) Then
                    BinOpCrit = New DevExpress.Data.Filtering.BinaryOperator("atg_dateModif", dateSynchro, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual)
                End If

                xpcollAtt.Criteria = BinOpCrit

                If xpcollAtt.Count > 0 Then
                    ' One pair of factories serves all groups, although the value factory is
                    ' created again inside the loop.
                    FactoryAttribut = New ProductOptionFactory(baseUrl, account, Password)
                    FactoryAttributVal = New ProductOptionValueFactory(baseUrl, account, Password)

                    For Each OBJ_ATTRIBUT As ORDER.ATTRIBUT_GROUPE In xpcollAtt
                        'récupérer la liste de tous les attributs
                        ListAttribut = FactoryAttribut.GetAll
                        ' All shop groups are downloaded again for each ERP group, so a group
                        ' created in an earlier iteration is visible to the later ones.
                        IncAtt = 1
                        'recherche si l'attribut existe déjà dans prestashop
                        If ListAttribut.Count > 0 Then
                            For Each ObjAttribut As Entities.product_option In ListAttribut
                                listLanguage = ObjAttribut.name
                                If listLanguage.Count > 0 Then
                                    'récupère l'id de l'attribut prestashop
                                    If Not IsNothing(listLanguage.Item(0)) Then
                                        'renvoi du nom
                                        idAttribut = ObjAttribut.id
                                        ValAttrib = listLanguage.Item(0).Value

                                        'verif si l'attribut est déjà présent : par id prestashop ou par libellé
                                        If OBJ_ATTRIBUT.atg_idWeb > 0 Then
                                            If OBJ_ATTRIBUT.atg_idWeb = idAttribut Then
                                                AttribExist = True
                                                attributPresta = ObjAttribut
                                                Exit For
                                            End If
                                            ' The flag is reset after each non-matching entry, so
                                            ' it ends True only when the loop exits on a match.
                                            AttribExist = False
                                        Else
                                            If OBJ_ATTRIBUT.atg_nom = ValAttrib Then
                                                AttribExist = True
                                                attributPresta = ObjAttribut
                                                Exit For
                                            End If
                                            AttribExist = False
                                        End If
                                    End If
                                End If
                            Next
                        End If

                        ' A missing group is created as a select list. An existing one gets
                        ' another language-1 entry with the ERP name on both names and is updated.
                        If AttribExist = False Then
                            'il faut créer l'attribut
                            Dim oAttribut As New Entities.product_option
                            oAttribut.name.Add(New language(1, OBJ_ATTRIBUT.atg_nom))
                            oAttribut.public_name.Add(New language(1, OBJ_ATTRIBUT.atg_nom))
                            oAttribut.group_type = "select"
                            attributPresta = FactoryAttribut.Add(oAttribut)

                        Else
                            attributPresta.name.Add(New language(1, OBJ_ATTRIBUT.atg_nom))
                            attributPresta.public_name.Add(New language(1, OBJ_ATTRIBUT.atg_nom))

                            FactoryAttribut.Update(attributPresta)
                        End If

                        ' The shop id is stored and committed before the values, so they are
                        ' created under the right group.
                        OBJ_ATTRIBUT.atg_idWeb = attributPresta.id
                        uow.CommitChanges()

                        '******************************************'
                        '* Remettre les positions des valeurs à zéro *'
                        '*******************************************'
                        FactoryAttributVal = New ProductOptionValueFactory(baseUrl, account, Password)
                        dicoCritAttrib.Clear()
                        ' Every value of the group is set to position 0 first. SynchroAttributV1
                        ' only repositions values at 0, so this reset lets every detail take its
                        ' ERP order again.
                        dicoCritAttrib.Add("id_attribute_group", attributPresta.id)
                        ListAttributVal = FactoryAttributVal.GetByFilter(dicoCritAttrib)
                        If ListAttributVal.Count > 0 Then
                            For Each attrOption As Entities.product_option_value In ListAttributVal
                                attrOption.position = 0
                                FactoryAttributVal.Update(attrOption)
                            Next
                        End If

                        '*******************************************'
                        '* MAJ des VALEURS d'ATTRIBUTS *'
                        '*******************************************'
                        If Not IsNothing(attributPresta) Then
                            If OBJ_ATTRIBUT.ATTRIBUT_GROUPE_DETAILs.Count > 0 Then
                                ' Details are sorted by atd_ordre, then atd_code, which decides
                                ' the order in which new values are created.
                                OBJ_ATTRIBUT.ATTRIBUT_GROUPE_DETAILs.Sorting.Clear()
                                OBJ_ATTRIBUT.ATTRIBUT_GROUPE_DETAILs.Sorting.Add(New DevExpress.Xpo.SortProperty("atd_ordre", DevExpress.Xpo.DB.SortingDirection.Ascending))
                                OBJ_ATTRIBUT.ATTRIBUT_GROUPE_DETAILs.Sorting.Add(New DevExpress.Xpo.SortProperty("atd_code", DevExpress.Xpo.DB.SortingDirection.Ascending))

                                For Each OBJ_DETAIL As ORDER.ATTRIBUT_GROUPE_DETAIL In OBJ_ATTRIBUT.ATTRIBUT_GROUPE_DETAILs
                                    SynchroLog("Attribut : " & OBJ_ATTRIBUT.atg_nom & " - Détail " & IncAtt & " / " & OBJ_ATTRIBUT.ATTRIBUT_GROUPE_DETAILs.Count, txtMsg)
                                    ' Each detail is upserted on its own. Its failures are logged
                                    ' inside and do not stop the other details.
                                    SynchroAttributV1(baseUrl, account, Password, OBJ_DETAIL, attributPresta, uow)
                                    IncAtt = IncAtt + 1

                                Next
                            End If
                        End If
                    Next
                End If

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Upserts one attribute detail as a value of the given shop group, matching by atd_idWeb
        ''' when set or by value text otherwise. Details with empty text are neither created nor
        ''' updated, although an existing match still gets its id recorded. The position is only set
        ''' when the shop value is at position 0.
        ''' </summary>
        Public Shared Sub SynchroAttributV1(ByVal baseUrl As String, ByVal account As String, ByVal MotDePasse As String, ByVal oGpDetail As ORDER.ATTRIBUT_GROUPE_DETAIL, ByVal oOptionCreat As Entities.product_option, ByVal uow As DevExpress.Xpo.UnitOfWork)
            Dim dicoCrit As New Dictionary(Of String, String)
            Dim FactoryAttributVal As ProductOptionValueFactory = Nothing
            Dim ListAttribut As New List(Of Entities.product_option_value)
            Dim listLanguage As New List(Of language)
            Dim idAttributVal As Long = 0
            Dim ValAttrib As String = ""
            Dim AttribExist As Boolean = False
            Dim valPresta As Entities.product_option_value = Nothing
            Dim valCreat As Entities.product_option_value = Nothing
            Dim assoValAttrib As New product_option_value

            Try
                FactoryAttributVal = New ProductOptionValueFactory(baseUrl, account, MotDePasse)

                dicoCrit.Clear()
                dicoCrit.Add("id_attribute_group", oOptionCreat.id)

                ' Values are read for this group only, so the same text in another group never
                ' matches.
                ListAttribut = FactoryAttributVal.GetByFilter(dicoCrit)

                If ListAttribut.Count > 0 Then
                    For Each ObjAttribut As Entities.product_option_value In ListAttribut
                        listLanguage = ObjAttribut.name
                        If listLanguage.Count > 0 Then
                            'récupère l'id de l'attribut prestashop
                            If Not IsNothing(listLanguage.Item(0)) Then
                                'renvoi du nom
                                idAttributVal = ObjAttribut.id
                                ValAttrib = listLanguage.Item(0).Value

                                'verif si l'attribut est déjà présent : par id prestashop ou par libellé
                                If oGpDetail.atd_idWeb > 0 Then
                                    If oGpDetail.atd_idWeb = idAttributVal Then
                                        AttribExist = True
                                        valPresta = ObjAttribut
                                        Exit For
                                    End If
                                Else
                                    If oGpDetail.atd_valeur = ValAttrib Then
                                        AttribExist = True
                                        valPresta = ObjAttribut
                                        Exit For
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If

                If AttribExist = False Then
                    'il faut créer l'attribut
                    'on rentre ici deux fois pour une déclinaison inexistante d'ou obligation de faire la condition ci-dessous
                    If Not String.IsNullOrEmpty(oGpDetail.atd_valeur) Then
                        ' A new value gets the ERP text as its language-1 name. The association
                        ' added to the group object is only kept in memory here.
                        valCreat = New Entities.product_option_value
                        valCreat.name.Add(New language(1, oGpDetail.atd_valeur))
                        valCreat.id_attribute_group = oOptionCreat.id

                        valPresta = FactoryAttributVal.Add(valCreat)

                        assoValAttrib.id = valPresta.id

                        oOptionCreat.associations.product_option_values.Add(assoValAttrib)
                    End If

                Else
                    If Not String.IsNullOrEmpty(oGpDetail.atd_valeur) Then
                        ' An existing value gets another language-1 name entry with the ERP text
                        ' before the update.
                        valPresta.name.Add(New language(1, oGpDetail.atd_valeur))

                        FactoryAttributVal.Update(valPresta)

                        assoValAttrib.id = valPresta.id

                        oOptionCreat.associations.product_option_values.Add(assoValAttrib)
                    End If
                End If

                ' Without a created or matched value, nothing is recorded and the position is left
                ' alone.
                If Not IsNothing(valPresta) Then
                    'enregistre l'id prestashop de l'attribut
                    oGpDetail.atd_idWeb = valPresta.id
                    uow.CommitChanges()

                    'ajuste la position de la déclinaison si elle est à zéro
                    '***************************************
                    If valPresta.position = 0 Then
                        ' Only a value at position 0 with a positive ERP order moves, to the order
                        ' minus one, so ERP orders starting at 1 give shop positions starting at
                        ' 0. For example atd_ordre 3 gives position 2, while atd_ordre 1 leaves it
                        ' at 0.
                        If oGpDetail.atd_ordre > 0 Then
                            valPresta.position = oGpDetail.atd_ordre - 1
                            Call FactoryAttributVal.Update(valPresta)
                        End If

                    End If
                End If

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End Sub


        ''' <summary>
        ''' Asks the shop web service for the customization fields of a product and reports whether
        ''' the response mentions an id. It returns True on any error, so the caller then skips
        ''' creating the field.
        ''' </summary>
        Public Shared Function existChampsPersoProduit(ByVal baseUrl As String, ByVal account As String, ByVal MotDePasse As String, ByVal NomChamps As String, ByVal idProduct As Long?) As Boolean

            Dim url As String
            Try
                ' The account is sent both as the ws_key query parameter and as the user name of
                ' the credentials.
                url = baseUrl & "product_customization_fields?ws_key=" & account & "&display=full&filter[id_product]=[" & idProduct & "]" & "&[language]=[" & NomChamps & "]"

                Dim requete As Net.HttpWebRequest = System.Net.WebRequest.Create(url)
                requete.Method = "GET"
                requete.ContentType = "application/xml"
                requete.Credentials = New Net.NetworkCredential(account, MotDePasse)

                Dim reponse As Net.HttpWebResponse = requete.GetResponse()
                Dim ReponseStream As New IO.StreamReader(reponse.GetResponseStream)
                Dim ReponseText As String = ReponseStream.ReadToEnd
                ReponseStream.Close()
                Dim TrouveDonnées As Boolean = False

                ' Any response text containing the two letters "id" counts as found.
                If ReponseText.Contains("id") Then
                    TrouveDonnées = True
                Else
                    TrouveDonnées = False
                End If

                Return TrouveDonnées

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return True
            End Try

        End Function

        ''' <summary>
        ''' Creates a customization field named NomChamps on a product by posting a
        ''' customization_field XML document to the web service. It waits GlobTempo milliseconds
        ''' first. The response is only written to the console, and errors are only logged.
        ''' </summary>
        Public Shared Sub AddChampsPersoProduit(ByVal baseUrl As String, ByVal account As String, ByVal MotDePasse As String, ByVal NomChamps As String, ByVal idProduct As Long?)

            Dim url As String
            Try
                System.Threading.Thread.Sleep(GlobTempo)
                url = baseUrl & "product_customization_fields?ws_key=" & account

                Dim requete As Net.HttpWebRequest = System.Net.WebRequest.Create(url)
                requete.Method = "POST"
                requete.ContentType = "application/xml"
                requete.Accept = "*/*"
                requete.Credentials = New Net.NetworkCredential(account, MotDePasse)

                ' The field is created with type 1, not required, not module-owned and not
                ' deleted, and its name is given for language 1. The field name and product id are
                ' inserted into the XML as they are.
                Dim RequeteText As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" _
                                            & "<prestashop xmlns:xlink=""http://www.w3.org/1999/xlink"">" _
                                            & "<customization_field>" _
                                            & "<id></id>" _
                                            & "<id_product>" & idProduct & "</id_product>" _
                                            & "<type>" & 1 & "</type>" _
                                            & "<required>" & 0 & "</required>" _
                                            & "<is_module>" & 0 & "</is_module>" _
                                            & "<is_deleted>" & 0 & "</is_deleted>" _
                                            & "<name><language id=""1"">" & NomChamps & "</language></name>" _
                                            & "</customization_field>" _
                                            & "</prestashop>"

                ' The body is encoded as UTF-8 and its byte count is set as ContentLength before
                ' the stream is opened, as HttpWebRequest requires.
                Dim buffer() As Byte = System.Text.Encoding.UTF8.GetBytes(RequeteText)
                requete.ContentLength = buffer.Length
                Dim requeteStream As IO.Stream = requete.GetRequestStream
                requeteStream.Write(buffer, 0, buffer.Length)
                requeteStream.Close()

                Dim reponse As Net.HttpWebResponse = requete.GetResponse()
                Console.WriteLine(reponse.StatusDescription)

                requeteStream = reponse.GetResponseStream()
                Dim ReponseStream As New IO.StreamReader(requeteStream)
                Dim ReponseText As String = ReponseStream.ReadToEnd
                Console.WriteLine(ReponseText)

                ReponseStream.Close()
                requeteStream.Close()
                reponse.Close()

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Returns the text a customer typed on one order line. A first request reads the line's
        ''' id_customization, and a second request reads that customization and returns the first
        ''' "value" node found under customized_data_text_fields. Returns an empty string when there
        ''' is no customization, no text, or on error.
        ''' </summary>
        Public Shared Function getCommentaireLigne(ByVal baseUrl As String, ByVal account As String, ByVal MotDePasse As String, ByVal idOrderDetail As Long?) As String
            ' Waits GlobTempo milliseconds before each of the two requests.
            Threading.Thread.Sleep(GlobTempo)

            Dim url As String = ""
            Dim request As Net.HttpWebRequest = Nothing
            Dim response As Net.HttpWebResponse = Nothing
            Dim readStream As IO.StreamReader = Nothing
            Dim result As String = ""
            Dim xmlDoc As New Xml.XmlDocument
            Dim node As Xml.XmlNodeList
            Dim idCustomization As String = ""


            Try
                'récupération de la ligne de commande par rapport à son ID Prestashop
                url = baseUrl & "order_details?ws_key=" & account & "&display=[id_customization]" & "&filter[id]=[" & idOrderDetail & "]"

                ' Only the id_customization field of the order detail is requested.
                request = Net.WebRequest.Create(url)
                request.Method = "GET"
                request.ContentType = "application/xml"
                request.Credentials = New Net.NetworkCredential(account, MotDePasse)

                response = request.GetResponse
                readStream = New IO.StreamReader(response.GetResponseStream)
                result = readStream.ReadToEnd()

                readStream.Close()

                If Not String.IsNullOrEmpty(result) Then
                    ' A response containing CDATA[0] is taken as a line with no customization, and
                    ' the second request is skipped.
                    If Not result.Contains("CDATA[0]") Then
                        xmlDoc.LoadXml(result)
                        node = xmlDoc.DocumentElement.GetElementsByTagName("order_detail")

                        If node.Count > 0 Then
                            For Each noeud As Xml.XmlNode In node
                                If noeud.ChildNodes.Count > 0 Then
                                    'récupération du id_customization
                                    For Each noeudCombination As Xml.XmlNode In noeud.ChildNodes
                                        ' If several id_customization nodes are present, the last
                                        ' one read wins.
                                        If noeudCombination.LocalName = "id_customization" Then
                                            idCustomization = noeudCombination.InnerText
                                        End If
                                    Next
                                End If
                            Next
                        End If

                        'on va chercher le commentaire client
                        If Not String.IsNullOrEmpty(idCustomization) Then
                            ' The second request reads the full customization record by its id.
                            url = baseUrl & "customizations?ws_key=" & account & "&display=full&filter[id]=[" & idCustomization & "]"
                            request = Net.WebRequest.Create(url)
                            request.Method = "GET"
                            request.ContentType = "application/xml"
                            request.Credentials = New Net.NetworkCredential(account, MotDePasse)

                            Threading.Thread.Sleep(GlobTempo)
                            response = request.GetResponse
                            readStream = New IO.StreamReader(response.GetResponseStream)
                            result = readStream.ReadToEnd()

                            readStream.Close()
                            If Not String.IsNullOrEmpty(result) Then

                                ' The same XmlDocument is cleared before the second response is
                                ' loaded into it.
                                xmlDoc.RemoveAll()
                                xmlDoc.LoadXml(result)
                                node = xmlDoc.DocumentElement.GetElementsByTagName("associations")

                                If node.Count > 0 Then
                                    For Each noeud As Xml.XmlNode In node
                                        If noeud.ChildNodes.Count > 0 Then
                                            For Each noeudCustomeData As Xml.XmlNode In noeud.ChildNodes
                                                ' The walk is associations, then
                                                ' customized_data_text_fields, then each entry, then
                                                ' its value node. The first value reached is
                                                ' returned.
                                                If noeudCustomeData.LocalName = "customized_data_text_fields" Then
                                                    If noeudCustomeData.ChildNodes.Count > 0 Then
                                                        For Each noeudValCustomeData As Xml.XmlNode In noeudCustomeData.ChildNodes
                                                            If noeudValCustomeData.ChildNodes.Count > 0 Then
                                                                For Each noeudValeur As Xml.XmlNode In noeudValCustomeData.ChildNodes
                                                                    If noeudValeur.LocalName = "value" Then
                                                                        'renvoi du commentaire client
                                                                        Return noeudValeur.InnerText
                                                                    End If
                                                                Next
                                                            End If
                                                        Next

                                                    End If
                                                End If
                                            Next
                                        End If
                                    Next

                                End If
                            End If

                        End If

                    End If

                End If

                ' No customization text found: the caller then keeps only the option name as line
                ' comment.
                Return ""
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Reads the delivery date and time fields from the shop's XML for one order. Returns the
        ''' date string and sets strHeureLiv to that date with the time substituted in. Returns an
        ''' empty string, with strHeureLiv untouched, when the response is empty, contains "error",
        ''' or an exception occurs.
        ''' </summary>
        Public Shared Function getdateLivraison(ByVal baseUrl As String, ByVal account As String, ByVal MotDePasse As String, ByVal idOrder As Long?, ByRef strHeureLiv As String) As String

            Dim url As String = ""
            Dim request As Net.HttpWebRequest = Nothing
            Dim response As Net.HttpWebResponse = Nothing
            Dim readStream As IO.StreamReader = Nothing
            Dim result As String = ""
            Dim xmlDoc As New Xml.XmlDocument
            Dim node As Xml.XmlNodeList
            Dim dateLivraison As String = ""
            Dim heureLivraison As String = ""

            Try
                'récupération la commande par rapport à son ID Prestashop
                url = baseUrl & "orders?ws_key=" & account & "&display=full" & "&filter[id]=[" & idOrder & "]"

                request = Net.WebRequest.Create(url)
                request.Method = "GET"
                request.ContentType = "application/xml"
                request.Credentials = New Net.NetworkCredential(account, MotDePasse)

                response = request.GetResponse
                readStream = New IO.StreamReader(response.GetResponseStream)
                result = readStream.ReadToEnd()

                readStream.Close()

                If Not String.IsNullOrEmpty(result) Then
                    ' Any occurrence of "error" in the response text, even inside data, makes the
                    ' method return no date.
                    If result.Contains("error") Then
                        Return ""
                    End If

                    xmlDoc.LoadXml(result)
                    node = xmlDoc.DocumentElement.GetElementsByTagName("order")

                    If node.Count > 0 Then
                        For Each noeud As Xml.XmlNode In node
                            If noeud.ChildNodes.Count > 0 Then
                                'récupération de la date et de l'heure de livraison
                                For Each noeudCombination As Xml.XmlNode In noeud.ChildNodes
                                    ' Both fields are read from the order node's direct children,
                                    ' and the last occurrence wins.
                                    If noeudCombination.LocalName = "ddw_order_date" Then
                                        dateLivraison = noeudCombination.InnerText
                                    End If
                                    If noeudCombination.LocalName = "ddw_order_time" Then
                                        heureLivraison = noeudCombination.InnerText
                                    End If
                                Next
                            End If
                        Next
                    End If

                    'Test si pas de données de livraison
                    If dateLivraison.Contains("1970-01-01") Then
                        ' A date containing the tested start-of-epoch value counts as no delivery
                        ' data, so both strings are cleared.
                        dateLivraison = ""
                        heureLivraison = ""
                    End If

                    If Not String.IsNullOrEmpty(dateLivraison) Then
                        If Not String.IsNullOrEmpty(heureLivraison) Then
                            ' A time longer than four characters is cut to hours and minutes and
                            ' put in place of 00:00 in the date string. For example a date ending
                            ' in 00:00:00 with the time 09:30:00 gives the same date ending in
                            ' 09:30:00. A time of four characters or less is returned unchanged.
                            If heureLivraison.Length > 4 Then
                                'keepping just 5 first characters
                                heureLivraison = heureLivraison.Substring(0, 5)
                                heureLivraison = dateLivraison.Replace("00:00", heureLivraison)
                            End If
                        Else
                            heureLivraison = ""
                        End If
                    End If

                    ' An empty date leaves the time as read, and the caller then ignores it
                    ' because it only reads the time when a date was returned.
                    strHeureLiv = heureLivraison
                    Return dateLivraison
                End If

                Return ""
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Returns a copy of the image scaled to the requested size, drawn with high-quality
        ''' bicubic interpolation. With preserveAspectRatio it uses the smaller of the two scale
        ''' factors, so the result fits inside the box. On any error the original image is returned.
        ''' It is the only member that is not Shared.
        ''' </summary>
        Public Function ResizeImage(ByVal image As System.Drawing.Image, ByVal size As System.Drawing.Size, Optional preserveAspectRatio As Boolean = True) As System.Drawing.Image
            Try
                Dim newWidth As Integer
                Dim newHeight As Integer
                Dim originalWidth As Integer = image.Width
                Dim originalHeight As Integer = image.Height

                If preserveAspectRatio Then
                    Dim percentWidth As Single = CSng(size.Width) / CSng(originalWidth)
                    Dim percentHeight As Single = CSng(size.Height) / CSng(originalHeight)
                    ' Example: 800×600 into 400×400 gives factors 0.5 and about 0.667, so 0.5 is
                    ' used and the result is 400×300.
                    Dim percent As Single = IIf(percentHeight < percentWidth, percentHeight, percentWidth)
                    newWidth = originalWidth * percent
                    newHeight = originalHeight * percent
                Else
                    newWidth = size.Width
                    newHeight = size.Height
                End If

                ' The new bitmap is returned and not disposed here; the caller owns it.
                Dim newImage As System.Drawing.Image = New System.Drawing.Bitmap(newWidth, newHeight)

                Using graphicsHandle As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(newImage)
                    graphicsHandle.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                    graphicsHandle.DrawImage(image, 0, 0, newWidth, newHeight)
                End Using

                Return newImage
            Catch
                Return image
            End Try
        End Function

        ''' <summary>
        ''' Builds a text list of the shop's active carriers, one line each, with id, name and, when
        ''' present, the first language entry of the delivery delay. Missing URL or account shows a
        ''' warning and returns an empty string. An error returns Nothing.
        ''' </summary>
        Public Shared Function getAllTransporteur(ByVal uow As DevExpress.Xpo.UnitOfWork) As String
            Dim oDossier As ORDER.DOSSIER
            Dim BaseUrl As String = ""
            Dim Account As String = ""
            Dim Password As String = ""

            Dim msgErr As String = ""
            Dim FactoryTransporteur As CarrierFactory = Nothing
            Dim lstTrans As New List(Of Entities.carrier)
            Dim oTransporteur As Entities.carrier = Nothing
            Dim listLanguage As List(Of language)
            Dim dictoCrit As New Dictionary(Of String, String)
            Dim chaineTransporteur = ""

            Try
                oDossier = uow.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
                If Not IsNothing(oDossier) Then
                    If Not String.IsNullOrEmpty(oDossier.soc_URLPrestashop) Then
                        BaseUrl = oDossier.soc_URLPrestashop

                        If Not String.IsNullOrEmpty(oDossier.soc_comptePrestashop) Then
                            Account = oDossier.soc_comptePrestashop
                            Password = oDossier.soc_motDePassePrestashop

                            'connexion au factory carrier (pour récupérer les transporteurs)
                            '********************************************
                            FactoryTransporteur = New CarrierFactory(BaseUrl, Account, Password)

                            lstTrans = FactoryTransporteur.GetAll

                            If lstTrans.Count > 0 Then
                                For Each oTransporteur In lstTrans
                                    ' Carriers with active other than 1 are left out.
                                    If oTransporteur.active = 1 Then
                                        chaineTransporteur = chaineTransporteur & "Id : " & oTransporteur.id.ToString & " lib. transporteur : " & oTransporteur.name.ToString
                                        'récupérer le délai
                                        listLanguage = oTransporteur.delay
                                        ' A carrier without a delay entry still ends its line, so
                                        ' the next carrier starts on a new line.
                                        If listLanguage.Count > 0 Then
                                            If Not IsNothing(listLanguage.Item(0)) Then
                                                chaineTransporteur = chaineTransporteur & " - " & listLanguage.Item(0).Value & vbNewLine
                                            Else
                                                chaineTransporteur = chaineTransporteur & vbNewLine
                                            End If
                                        Else
                                            chaineTransporteur = chaineTransporteur & vbNewLine
                                        End If
                                    End If
                                Next
                            End If
                        Else
                            XtraMessageBox.Show("Le compte/Clé de prestashop est vide.", "Transporteur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    Else
                        XtraMessageBox.Show("L'URL de prestashop est vide.", "Transporteur", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
                ' Empty when the shop has no active carrier or when no DOSSIER record was found.
                Return chaineTransporteur

            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return Nothing
            End Try
        End Function

    End Class


End Class
