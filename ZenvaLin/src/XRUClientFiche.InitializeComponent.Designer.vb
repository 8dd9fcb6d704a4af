Partial Class XRUClientFiche
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XRUClientFiche))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.SplSuppJour = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAddJour = New DevExpress.XtraEditors.SimpleButton()
        Me.GrdJourLiv = New DevExpress.XtraGrid.GridControl()
        Me.XpCollJourLiv = New DevExpress.Xpo.XPCollection(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.GrvJourLiv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkpSemaine = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollSemaine = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colclj_numSemaine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclj_numJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptImgeCmbJour = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.colclj_jour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclj_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.ImageListBoxCommunes = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.SplSupp = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GrdCtlReglement = New DevExpress.XtraGrid.GridControl()
        Me.XpCollClientCondition = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvReglement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colcmd_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpModeleRegl = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollModeleRegl = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colccr_pardefaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colccr_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpMode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollMode = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptLkUpCondiType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XpCollCondiType = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colccr_nbJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccr_leJour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccr_solde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RptChck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colccr_repartition = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccr_user = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccr_dateCreation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colccr_dateModif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnHisto = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.SplAjoutAdresseFac = New DevExpress.XtraEditors.SimpleButton()
        Me.SplSupprimer = New DevExpress.XtraEditors.SimpleButton()
        Me.SplAjoutLiv = New DevExpress.XtraEditors.SimpleButton()
        Me.GdCtlLivraison = New DevExpress.XtraGrid.GridControl()
        Me.XpCollLivraison = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GrvLivraison = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colclv_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_raisonSociale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_adresse1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_adresse2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_adresse3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_codepostal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_ville = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_telephone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_portable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_principal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_email = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_interlocuteur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_fax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colclv_commentaire = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cli_facintituleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.XpCollClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.cli_facadresse1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_facadresse2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_facadresse3TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_faccodepostalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_facvilleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_codeEDITextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_livintituleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_livadresse1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_livadresse2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_livadresse3TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_livcodepostalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_livvilleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_interlocuteurTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_faxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_representantSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.cli_libreglementTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_telephoneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_emailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_portableTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cli_refusSMSCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.cli_commentaireMemoExEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.cli_dateNaissanceDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.cli_typeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LkpTypeClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollTypeClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.cli_codeButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollCateg = New DevExpress.Xpo.XPCollection(Me.components)
        Me.compteComptableTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EDI_CommandeParTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EDI_LivreParTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EDI_GLNFournisseurTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EDI_GLNClientTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EDI_factureATextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EDI_codeCadencierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemForcli_facadresse3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_codeEDI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_livintitule = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_livadresse1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_livadresse2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_livadresse3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_livcodepostal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_livville = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_representant = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_libreglement = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_fax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GroupInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForcli_facadresse1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_facadresse2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_faccodepostal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_facintitule = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemTypeClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_code = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_facville = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCtrlCategCompta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcompteComptable = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupContact = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForcli_email = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_telephone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_refusSMS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForcli_dateNaissance = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_interlocuteur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_portable = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupCommentaire = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForcli_commentaire = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcli_type = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.OngletEdi = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GroupJourLiv = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutCtrlGrilleJour = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupInfoEdi = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForEDI_codeCadencier = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEDI_CommandePar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEDI_LivrePar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEDI_factureA = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEDI_GLNFournisseur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEDI_GLNClient = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupSuggestion = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupLiv = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.BtnLivAjouter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BtnLivSupp = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GrilleLivraison = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BtnLivAjouterFac = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OngletReglement = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.GrdJourLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollJourLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvJourLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkpSemaine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollSemaine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptImgeCmbJour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageListBoxCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCtlReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClientCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpModeleRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollModeleRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptLkUpCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCondiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptChck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdCtlLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrvLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_facintituleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_facadresse1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_facadresse2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_facadresse3TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_faccodepostalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_facvilleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_codeEDITextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_livintituleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_livadresse1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_livadresse2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_livadresse3TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_livcodepostalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_livvilleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_interlocuteurTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_representantSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_libreglementTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_telephoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_portableTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_refusSMSCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_commentaireMemoExEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_dateNaissanceDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_dateNaissanceDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_typeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LkpTypeClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollTypeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cli_codeButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollCateg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.compteComptableTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDI_CommandeParTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDI_LivreParTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDI_GLNFournisseurTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDI_GLNClientTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDI_factureATextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDI_codeCadencierTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_facadresse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_codeEDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_livintitule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_livadresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_livadresse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_livadresse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_livcodepostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_livville, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_representant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_libreglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_facadresse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_facadresse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_faccodepostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_facintitule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_facville, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlCategCompta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcompteComptable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_telephone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_refusSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_dateNaissance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_interlocuteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_portable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_commentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcli_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OngletEdi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupJourLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCtrlGrilleJour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupInfoEdi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEDI_codeCadencier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEDI_CommandePar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEDI_LivrePar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEDI_factureA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEDI_GLNFournisseur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEDI_GLNClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupSuggestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupLiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnLivAjouter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnLivSupp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrilleLivraison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnLivAjouterFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OngletReglement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.DataLayoutControl1.Controls.Add(Me.SplSuppJour)
        Me.DataLayoutControl1.Controls.Add(Me.SplAddJour)
        Me.DataLayoutControl1.Controls.Add(Me.GrdJourLiv)
        Me.DataLayoutControl1.Controls.Add(Me.ImageListBoxCommunes)
        Me.DataLayoutControl1.Controls.Add(Me.SplSupp)
        Me.DataLayoutControl1.Controls.Add(Me.SplAdd)
        Me.DataLayoutControl1.Controls.Add(Me.GrdCtlReglement)
        Me.DataLayoutControl1.Controls.Add(Me.SplAjoutAdresseFac)
        Me.DataLayoutControl1.Controls.Add(Me.SplSupprimer)
        Me.DataLayoutControl1.Controls.Add(Me.SplAjoutLiv)
        Me.DataLayoutControl1.Controls.Add(Me.GdCtlLivraison)
        Me.DataLayoutControl1.Controls.Add(Me.cli_facintituleTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_facadresse1TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_facadresse2TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_facadresse3TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_faccodepostalTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_facvilleTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_codeEDITextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_livintituleTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_livadresse1TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_livadresse2TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_livadresse3TextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_livcodepostalTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_livvilleTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_interlocuteurTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_faxTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_representantSpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_libreglementTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_telephoneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_emailTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_portableTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_refusSMSCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_commentaireMemoExEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_dateNaissanceDateEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cli_typeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LkpTypeClient)
        Me.DataLayoutControl1.Controls.Add(Me.cli_codeButtonEdit)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit2)
        Me.DataLayoutControl1.Controls.Add(Me.compteComptableTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EDI_CommandeParTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EDI_LivreParTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EDI_GLNFournisseurTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EDI_GLNClientTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EDI_factureATextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EDI_codeCadencierTextEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollClient
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForcli_facadresse3, Me.ItemForcli_codeEDI, Me.ItemForcli_livintitule, Me.ItemForcli_livadresse1, Me.ItemForcli_livadresse2, Me.ItemForcli_livadresse3, Me.ItemForcli_livcodepostal, Me.ItemForcli_livville, Me.ItemForcli_representant, Me.ItemForcli_libreglement, Me.ItemForcli_fax})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 95)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(684, 349, 830, 558)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(1096, 492)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'SplSuppJour
        '
        Me.SplSuppJour.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled1
        Me.SplSuppJour.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplSuppJour.Location = New System.Drawing.Point(535, 298)
        Me.SplSuppJour.Name = "SplSuppJour"
        Me.SplSuppJour.Size = New System.Drawing.Size(164, 22)
        Me.SplSuppJour.StyleController = Me.DataLayoutControl1
        Me.SplSuppJour.TabIndex = 55
        Me.SplSuppJour.Text = "Supprimer"
        '
        'SplAddJour
        '
        Me.SplAddJour.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled1
        Me.SplAddJour.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAddJour.Location = New System.Drawing.Point(369, 298)
        Me.SplAddJour.Name = "SplAddJour"
        Me.SplAddJour.Size = New System.Drawing.Size(162, 22)
        Me.SplAddJour.StyleController = Me.DataLayoutControl1
        Me.SplAddJour.TabIndex = 54
        Me.SplAddJour.Text = "Ajouter"
        '
        'GrdJourLiv
        '
        Me.GrdJourLiv.DataSource = Me.XpCollJourLiv
        Me.GrdJourLiv.Location = New System.Drawing.Point(369, 324)
        Me.GrdJourLiv.MainView = Me.GrvJourLiv
        Me.GrdJourLiv.Name = "GrdJourLiv"
        Me.GrdJourLiv.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptImgeCmbJour, Me.RptLkpSemaine, Me.RptTime})
        Me.GrdJourLiv.Size = New System.Drawing.Size(691, 132)
        Me.GrdJourLiv.TabIndex = 32
        Me.GrdJourLiv.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvJourLiv})
        '
        'XpCollJourLiv
        '
        Me.XpCollJourLiv.CriteriaString = "[clj_code] = -1"
        Me.XpCollJourLiv.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_JOUR_LIVRAISON)
        Me.XpCollJourLiv.Session = Me.UnitOfWork1
        '
        'UnitOfWork1
        '
        '
        'GrvJourLiv
        '
        Me.GrvJourLiv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.colclj_numSemaine, Me.colclj_numJour, Me.colclj_jour, Me.colclj_code, Me.GridColumn1})
        Me.GrvJourLiv.GridControl = Me.GrdJourLiv
        Me.GrvJourLiv.Name = "GrvJourLiv"
        '
        'GridColumn3
        '
        Me.GridColumn3.ColumnEdit = Me.RptLkpSemaine
        Me.GridColumn3.FieldName = "ts_code!Key"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 435
        '
        'RptLkpSemaine
        '
        Me.RptLkpSemaine.AutoHeight = False
        Me.RptLkpSemaine.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkpSemaine.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ts_libelle", "Semaine")})
        Me.RptLkpSemaine.DataSource = Me.XpCollSemaine
        Me.RptLkpSemaine.DisplayMember = "ts_libelle"
        Me.RptLkpSemaine.Name = "RptLkpSemaine"
        Me.RptLkpSemaine.NullText = "-"
        Me.RptLkpSemaine.ValueMember = "ts_code"
        '
        'XpCollSemaine
        '
        Me.XpCollSemaine.ObjectType = GetType(ZenvaLin.ORDER.SEMAINE_TYPE)
        Me.XpCollSemaine.Session = Me.UnitOfWork1
        Me.XpCollSemaine.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[ts_codeScavo]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'colclj_numSemaine
        '
        Me.colclj_numSemaine.FieldName = "clj_numSemaine"
        Me.colclj_numSemaine.Name = "colclj_numSemaine"
        Me.colclj_numSemaine.Visible = True
        Me.colclj_numSemaine.VisibleIndex = 1
        Me.colclj_numSemaine.Width = 183
        '
        'colclj_numJour
        '
        Me.colclj_numJour.ColumnEdit = Me.RptImgeCmbJour
        Me.colclj_numJour.FieldName = "clj_numJour"
        Me.colclj_numJour.Name = "colclj_numJour"
        Me.colclj_numJour.Visible = True
        Me.colclj_numJour.VisibleIndex = 2
        Me.colclj_numJour.Width = 962
        '
        'RptImgeCmbJour
        '
        Me.RptImgeCmbJour.AutoHeight = False
        Me.RptImgeCmbJour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptImgeCmbJour.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Lundi", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mardi", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mercredi", 3, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Jeudi", 4, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Vendredi", 5, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Samedi", 6, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Dimanche", 7, -1)})
        Me.RptImgeCmbJour.Name = "RptImgeCmbJour"
        '
        'colclj_jour
        '
        Me.colclj_jour.FieldName = "clj_jour"
        Me.colclj_jour.Name = "colclj_jour"
        Me.colclj_jour.Width = 332
        '
        'colclj_code
        '
        Me.colclj_code.FieldName = "clj_code"
        Me.colclj_code.Name = "colclj_code"
        Me.colclj_code.OptionsColumn.AllowEdit = False
        Me.colclj_code.OptionsColumn.ReadOnly = True
        Me.colclj_code.Width = 278
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "cli_code!Key"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'RptTime
        '
        Me.RptTime.AutoHeight = False
        Me.RptTime.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptTime.Name = "RptTime"
        '
        'ImageListBoxCommunes
        '
        Me.ImageListBoxCommunes.Appearance.FontSizeDelta = 3
        Me.ImageListBoxCommunes.Appearance.Options.UseFont = True
        Me.ImageListBoxCommunes.ItemHeight = 30
        Me.ImageListBoxCommunes.Location = New System.Drawing.Point(24, 265)
        Me.ImageListBoxCommunes.Name = "ImageListBoxCommunes"
        Me.ImageListBoxCommunes.Size = New System.Drawing.Size(1048, 203)
        Me.ImageListBoxCommunes.StyleController = Me.DataLayoutControl1
        Me.ImageListBoxCommunes.TabIndex = 47
        '
        'SplSupp
        '
        Me.SplSupp.ImageOptions.SvgImage = My.Resources.Resources.actions_deletecircled
        Me.SplSupp.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplSupp.Location = New System.Drawing.Point(188, 265)
        Me.SplSupp.Name = "SplSupp"
        Me.SplSupp.Size = New System.Drawing.Size(156, 22)
        Me.SplSupp.StyleController = Me.DataLayoutControl1
        Me.SplSupp.TabIndex = 42
        Me.SplSupp.Text = "Supprimer"
        '
        'SplAdd
        '
        Me.SplAdd.ImageOptions.SvgImage = My.Resources.Resources.actions_addcircled
        Me.SplAdd.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAdd.Location = New System.Drawing.Point(24, 265)
        Me.SplAdd.Name = "SplAdd"
        Me.SplAdd.Size = New System.Drawing.Size(160, 22)
        Me.SplAdd.StyleController = Me.DataLayoutControl1
        Me.SplAdd.TabIndex = 41
        Me.SplAdd.Text = "Ajouter"
        '
        'GrdCtlReglement
        '
        Me.GrdCtlReglement.DataSource = Me.XpCollClientCondition
        Me.GrdCtlReglement.Location = New System.Drawing.Point(24, 291)
        Me.GrdCtlReglement.MainView = Me.GrvReglement
        Me.GrdCtlReglement.MenuManager = Me.RibbonControl1
        Me.GrdCtlReglement.Name = "GrdCtlReglement"
        Me.GrdCtlReglement.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RptLkUpMode, Me.RptLkUpCondiType, Me.RptChck, Me.RptLkUpModeleRegl, Me.RptCheck})
        Me.GrdCtlReglement.Size = New System.Drawing.Size(548, 177)
        Me.GrdCtlReglement.TabIndex = 40
        Me.GrdCtlReglement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvReglement})
        '
        'XpCollClientCondition
        '
        Me.XpCollClientCondition.CriteriaString = "[ccr_code] = -1"
        Me.XpCollClientCondition.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_MODELE_REGLEMENT)
        Me.XpCollClientCondition.Session = Me.UnitOfWork1
        '
        'GrvReglement
        '
        Me.GrvReglement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colcmd_code, Me.colccr_pardefaut, Me.colccr_code, Me.GridColumn2, Me.GridColumn5, Me.GridColumn7, Me.colccr_nbJour, Me.colccr_leJour, Me.colccr_solde, Me.colccr_repartition, Me.colccr_user, Me.colccr_dateCreation, Me.colccr_dateModif})
        Me.GrvReglement.GridControl = Me.GrdCtlReglement
        Me.GrvReglement.Name = "GrvReglement"
        '
        'colcmd_code
        '
        Me.colcmd_code.ColumnEdit = Me.RptLkUpModeleRegl
        Me.colcmd_code.FieldName = "cmd_code"
        Me.colcmd_code.Name = "colcmd_code"
        Me.colcmd_code.Visible = True
        Me.colcmd_code.VisibleIndex = 0
        Me.colcmd_code.Width = 1199
        '
        'RptLkUpModeleRegl
        '
        Me.RptLkUpModeleRegl.AutoHeight = False
        Me.RptLkUpModeleRegl.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpModeleRegl.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cmd_libelle", "Modèle", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpModeleRegl.DataSource = Me.XpCollModeleRegl
        Me.RptLkUpModeleRegl.DisplayMember = "cmd_libelle"
        Me.RptLkUpModeleRegl.Name = "RptLkUpModeleRegl"
        Me.RptLkUpModeleRegl.NullText = "-"
        Me.RptLkUpModeleRegl.ValueMember = "cmd_code"
        '
        'XpCollModeleRegl
        '
        Me.XpCollModeleRegl.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_MODELE)
        Me.XpCollModeleRegl.Session = Me.UnitOfWork1
        '
        'colccr_pardefaut
        '
        Me.colccr_pardefaut.ColumnEdit = Me.RptCheck
        Me.colccr_pardefaut.FieldName = "ccr_pardefaut"
        Me.colccr_pardefaut.Name = "colccr_pardefaut"
        Me.colccr_pardefaut.Visible = True
        Me.colccr_pardefaut.VisibleIndex = 1
        Me.colccr_pardefaut.Width = 176
        '
        'RptCheck
        '
        Me.RptCheck.AutoHeight = False
        Me.RptCheck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox
        Me.RptCheck.DisplayValueChecked = "True"
        Me.RptCheck.DisplayValueUnchecked = "False"
        Me.RptCheck.Name = "RptCheck"
        '
        'colccr_code
        '
        Me.colccr_code.FieldName = "ccr_code"
        Me.colccr_code.Name = "colccr_code"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "cli_code!Key"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn5
        '
        Me.GridColumn5.ColumnEdit = Me.RptLkUpMode
        Me.GridColumn5.FieldName = "mre_code!Key"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'RptLkUpMode
        '
        Me.RptLkUpMode.AutoHeight = False
        Me.RptLkUpMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpMode.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("mre_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpMode.DataSource = Me.XpCollMode
        Me.RptLkUpMode.DisplayMember = "mre_libelle"
        Me.RptLkUpMode.Name = "RptLkUpMode"
        Me.RptLkUpMode.NullText = "-"
        Me.RptLkUpMode.ValueMember = "mre_code"
        '
        'XpCollMode
        '
        Me.XpCollMode.ObjectType = GetType(ZenvaLin.ORDER.MODE_REGLEMENT)
        Me.XpCollMode.Session = Me.UnitOfWork1
        '
        'GridColumn7
        '
        Me.GridColumn7.ColumnEdit = Me.RptLkUpCondiType
        Me.GridColumn7.FieldName = "cte_code!Key"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'RptLkUpCondiType
        '
        Me.RptLkUpCondiType.AutoHeight = False
        Me.RptLkUpCondiType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RptLkUpCondiType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cte_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.RptLkUpCondiType.DataSource = Me.XpCollCondiType
        Me.RptLkUpCondiType.DisplayMember = "cte_libelle"
        Me.RptLkUpCondiType.Name = "RptLkUpCondiType"
        Me.RptLkUpCondiType.NullText = "-"
        Me.RptLkUpCondiType.ValueMember = "cte_code"
        '
        'XpCollCondiType
        '
        Me.XpCollCondiType.ObjectType = GetType(ZenvaLin.ORDER.CONDITION_TYPE)
        Me.XpCollCondiType.Session = Me.UnitOfWork1
        '
        'colccr_nbJour
        '
        Me.colccr_nbJour.FieldName = "ccr_nbJour"
        Me.colccr_nbJour.Name = "colccr_nbJour"
        '
        'colccr_leJour
        '
        Me.colccr_leJour.FieldName = "ccr_leJour"
        Me.colccr_leJour.Name = "colccr_leJour"
        '
        'colccr_solde
        '
        Me.colccr_solde.ColumnEdit = Me.RptChck
        Me.colccr_solde.FieldName = "ccr_solde"
        Me.colccr_solde.Name = "colccr_solde"
        '
        'RptChck
        '
        Me.RptChck.AutoHeight = False
        Me.RptChck.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox
        Me.RptChck.DisplayValueChecked = "True"
        Me.RptChck.DisplayValueUnchecked = "False"
        Me.RptChck.Name = "RptChck"
        '
        'colccr_repartition
        '
        Me.colccr_repartition.FieldName = "ccr_repartition"
        Me.colccr_repartition.Name = "colccr_repartition"
        '
        'colccr_user
        '
        Me.colccr_user.FieldName = "ccr_user"
        Me.colccr_user.Name = "colccr_user"
        '
        'colccr_dateCreation
        '
        Me.colccr_dateCreation.FieldName = "ccr_dateCreation"
        Me.colccr_dateCreation.Name = "colccr_dateCreation"
        '
        'colccr_dateModif
        '
        Me.colccr_dateModif.FieldName = "ccr_dateModif"
        Me.colccr_dateModif.Name = "colccr_dateModif"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarBtnValider, Me.BarBtnFermer, Me.BarBtnHisto})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1096, 96)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarBtnValider
        '
        Me.BarBtnValider.Caption = "Valider"
        Me.BarBtnValider.Id = 1
        Me.BarBtnValider.ImageOptions.SvgImage = CType(resources.GetObject("BarBtnValider.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarBtnValider.Name = "BarBtnValider"
        '
        'BarBtnFermer
        '
        Me.BarBtnFermer.Caption = "Fermer"
        Me.BarBtnFermer.Id = 2
        Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
        Me.BarBtnFermer.Name = "BarBtnFermer"
        '
        'BarBtnHisto
        '
        Me.BarBtnHisto.Caption = "Historique des ventes"
        Me.BarBtnHisto.Id = 3
        Me.BarBtnHisto.ImageOptions.SvgImage = My.Resources.Resources.salesanalysis
        Me.BarBtnHisto.Name = "BarBtnHisto"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Menu"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Actions"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarBtnHisto)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Historique"
        '
        'SplAjoutAdresseFac
        '
        Me.SplAjoutAdresseFac.ImageOptions.SvgImage = CType(resources.GetObject("SplAjoutAdresseFac.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplAjoutAdresseFac.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAjoutAdresseFac.Location = New System.Drawing.Point(130, 265)
        Me.SplAjoutAdresseFac.Name = "SplAjoutAdresseFac"
        Me.SplAjoutAdresseFac.Size = New System.Drawing.Size(188, 22)
        Me.SplAjoutAdresseFac.StyleController = Me.DataLayoutControl1
        Me.SplAjoutAdresseFac.TabIndex = 34
        Me.SplAjoutAdresseFac.Text = "Ajouter Adresse de Facturation"
        '
        'SplSupprimer
        '
        Me.SplSupprimer.ImageOptions.SvgImage = CType(resources.GetObject("SplSupprimer.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplSupprimer.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplSupprimer.Location = New System.Drawing.Point(322, 265)
        Me.SplSupprimer.Name = "SplSupprimer"
        Me.SplSupprimer.Size = New System.Drawing.Size(100, 22)
        Me.SplSupprimer.StyleController = Me.DataLayoutControl1
        Me.SplSupprimer.TabIndex = 33
        Me.SplSupprimer.Text = "Supprimer"
        '
        'SplAjoutLiv
        '
        Me.SplAjoutLiv.ImageOptions.SvgImage = CType(resources.GetObject("SplAjoutLiv.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SplAjoutLiv.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SplAjoutLiv.Location = New System.Drawing.Point(24, 265)
        Me.SplAjoutLiv.Name = "SplAjoutLiv"
        Me.SplAjoutLiv.Size = New System.Drawing.Size(102, 22)
        Me.SplAjoutLiv.StyleController = Me.DataLayoutControl1
        Me.SplAjoutLiv.TabIndex = 32
        Me.SplAjoutLiv.Text = "Ajouter"
        '
        'GdCtlLivraison
        '
        Me.GdCtlLivraison.DataSource = Me.XpCollLivraison
        Me.GdCtlLivraison.Location = New System.Drawing.Point(24, 291)
        Me.GdCtlLivraison.MainView = Me.GrvLivraison
        Me.GdCtlLivraison.Name = "GdCtlLivraison"
        Me.GdCtlLivraison.Size = New System.Drawing.Size(1048, 177)
        Me.GdCtlLivraison.TabIndex = 31
        Me.GdCtlLivraison.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrvLivraison})
        '
        'XpCollLivraison
        '
        Me.XpCollLivraison.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_LIVRAISON)
        Me.XpCollLivraison.Session = Me.UnitOfWork1
        '
        'GrvLivraison
        '
        Me.GrvLivraison.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colclv_code, Me.GridColumn4, Me.colclv_raisonSociale, Me.colclv_adresse1, Me.colclv_adresse2, Me.colclv_adresse3, Me.colclv_codepostal, Me.colclv_ville, Me.colclv_telephone, Me.colclv_portable, Me.colclv_principal, Me.colclv_email, Me.colclv_interlocuteur, Me.colclv_fax, Me.colclv_commentaire})
        Me.GrvLivraison.GridControl = Me.GdCtlLivraison
        Me.GrvLivraison.Name = "GrvLivraison"
        '
        'colclv_code
        '
        Me.colclv_code.FieldName = "clv_code"
        Me.colclv_code.Name = "colclv_code"
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "cli_code!Key"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'colclv_raisonSociale
        '
        Me.colclv_raisonSociale.FieldName = "clv_raisonSociale"
        Me.colclv_raisonSociale.Name = "colclv_raisonSociale"
        Me.colclv_raisonSociale.Visible = True
        Me.colclv_raisonSociale.VisibleIndex = 0
        '
        'colclv_adresse1
        '
        Me.colclv_adresse1.FieldName = "clv_adresse1"
        Me.colclv_adresse1.Name = "colclv_adresse1"
        Me.colclv_adresse1.Visible = True
        Me.colclv_adresse1.VisibleIndex = 1
        '
        'colclv_adresse2
        '
        Me.colclv_adresse2.FieldName = "clv_adresse2"
        Me.colclv_adresse2.Name = "colclv_adresse2"
        '
        'colclv_adresse3
        '
        Me.colclv_adresse3.FieldName = "clv_adresse3"
        Me.colclv_adresse3.Name = "colclv_adresse3"
        '
        'colclv_codepostal
        '
        Me.colclv_codepostal.FieldName = "clv_codepostal"
        Me.colclv_codepostal.Name = "colclv_codepostal"
        Me.colclv_codepostal.Visible = True
        Me.colclv_codepostal.VisibleIndex = 2
        '
        'colclv_ville
        '
        Me.colclv_ville.FieldName = "clv_ville"
        Me.colclv_ville.Name = "colclv_ville"
        Me.colclv_ville.Visible = True
        Me.colclv_ville.VisibleIndex = 3
        '
        'colclv_telephone
        '
        Me.colclv_telephone.FieldName = "clv_telephone"
        Me.colclv_telephone.Name = "colclv_telephone"
        Me.colclv_telephone.Visible = True
        Me.colclv_telephone.VisibleIndex = 4
        '
        'colclv_portable
        '
        Me.colclv_portable.FieldName = "clv_portable"
        Me.colclv_portable.Name = "colclv_portable"
        Me.colclv_portable.Visible = True
        Me.colclv_portable.VisibleIndex = 5
        '
        'colclv_principal
        '
        Me.colclv_principal.FieldName = "clv_principal"
        Me.colclv_principal.Name = "colclv_principal"
        Me.colclv_principal.Visible = True
        Me.colclv_principal.VisibleIndex = 6
        '
        'colclv_email
        '
        Me.colclv_email.FieldName = "clv_email"
        Me.colclv_email.Name = "colclv_email"
        '
        'colclv_interlocuteur
        '
        Me.colclv_interlocuteur.FieldName = "clv_interlocuteur"
        Me.colclv_interlocuteur.Name = "colclv_interlocuteur"
        '
        'colclv_fax
        '
        Me.colclv_fax.FieldName = "clv_fax"
        Me.colclv_fax.Name = "colclv_fax"
        '
        'colclv_commentaire
        '
        Me.colclv_commentaire.FieldName = "clv_commentaire"
        Me.colclv_commentaire.Name = "colclv_commentaire"
        '
        'cli_facintituleTextEdit
        '
        Me.cli_facintituleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_facintitule", True))
        Me.cli_facintituleTextEdit.Location = New System.Drawing.Point(128, 97)
        Me.cli_facintituleTextEdit.Name = "cli_facintituleTextEdit"
        Me.cli_facintituleTextEdit.Size = New System.Drawing.Size(357, 20)
        Me.cli_facintituleTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_facintituleTextEdit.TabIndex = 5
        '
        'XpCollClient
        '
        Me.XpCollClient.CriteriaString = "[cli_code] = '@'"
        Me.XpCollClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT)
        Me.XpCollClient.Session = Me.UnitOfWork1
        '
        'cli_facadresse1TextEdit
        '
        Me.cli_facadresse1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_facadresse1", True))
        Me.cli_facadresse1TextEdit.Location = New System.Drawing.Point(128, 121)
        Me.cli_facadresse1TextEdit.Name = "cli_facadresse1TextEdit"
        Me.cli_facadresse1TextEdit.Size = New System.Drawing.Size(357, 20)
        Me.cli_facadresse1TextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_facadresse1TextEdit.TabIndex = 6
        '
        'cli_facadresse2TextEdit
        '
        Me.cli_facadresse2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_facadresse2", True))
        Me.cli_facadresse2TextEdit.Location = New System.Drawing.Point(128, 145)
        Me.cli_facadresse2TextEdit.Name = "cli_facadresse2TextEdit"
        Me.cli_facadresse2TextEdit.Size = New System.Drawing.Size(357, 20)
        Me.cli_facadresse2TextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_facadresse2TextEdit.TabIndex = 7
        '
        'cli_facadresse3TextEdit
        '
        Me.cli_facadresse3TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_facadresse3", True))
        Me.cli_facadresse3TextEdit.Location = New System.Drawing.Point(98, 132)
        Me.cli_facadresse3TextEdit.Name = "cli_facadresse3TextEdit"
        Me.cli_facadresse3TextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_facadresse3TextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_facadresse3TextEdit.TabIndex = 8
        '
        'cli_faccodepostalTextEdit
        '
        Me.cli_faccodepostalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_faccodepostal", True))
        Me.cli_faccodepostalTextEdit.Location = New System.Drawing.Point(128, 169)
        Me.cli_faccodepostalTextEdit.Name = "cli_faccodepostalTextEdit"
        Me.cli_faccodepostalTextEdit.Size = New System.Drawing.Size(94, 20)
        Me.cli_faccodepostalTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_faccodepostalTextEdit.TabIndex = 9
        '
        'cli_facvilleTextEdit
        '
        Me.cli_facvilleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_facville", True))
        Me.cli_facvilleTextEdit.Location = New System.Drawing.Point(128, 193)
        Me.cli_facvilleTextEdit.Name = "cli_facvilleTextEdit"
        Me.cli_facvilleTextEdit.Size = New System.Drawing.Size(357, 20)
        Me.cli_facvilleTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_facvilleTextEdit.TabIndex = 10
        '
        'cli_codeEDITextEdit
        '
        Me.cli_codeEDITextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_codeEDI", True))
        Me.cli_codeEDITextEdit.Location = New System.Drawing.Point(98, 172)
        Me.cli_codeEDITextEdit.Name = "cli_codeEDITextEdit"
        Me.cli_codeEDITextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_codeEDITextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_codeEDITextEdit.TabIndex = 11
        '
        'cli_livintituleTextEdit
        '
        Me.cli_livintituleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_livintitule", True))
        Me.cli_livintituleTextEdit.Location = New System.Drawing.Point(98, 172)
        Me.cli_livintituleTextEdit.Name = "cli_livintituleTextEdit"
        Me.cli_livintituleTextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_livintituleTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_livintituleTextEdit.TabIndex = 12
        '
        'cli_livadresse1TextEdit
        '
        Me.cli_livadresse1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_livadresse1", True))
        Me.cli_livadresse1TextEdit.Location = New System.Drawing.Point(98, 172)
        Me.cli_livadresse1TextEdit.Name = "cli_livadresse1TextEdit"
        Me.cli_livadresse1TextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_livadresse1TextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_livadresse1TextEdit.TabIndex = 13
        '
        'cli_livadresse2TextEdit
        '
        Me.cli_livadresse2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_livadresse2", True))
        Me.cli_livadresse2TextEdit.Location = New System.Drawing.Point(98, 172)
        Me.cli_livadresse2TextEdit.Name = "cli_livadresse2TextEdit"
        Me.cli_livadresse2TextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_livadresse2TextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_livadresse2TextEdit.TabIndex = 14
        '
        'cli_livadresse3TextEdit
        '
        Me.cli_livadresse3TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_livadresse3", True))
        Me.cli_livadresse3TextEdit.Location = New System.Drawing.Point(98, 172)
        Me.cli_livadresse3TextEdit.Name = "cli_livadresse3TextEdit"
        Me.cli_livadresse3TextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_livadresse3TextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_livadresse3TextEdit.TabIndex = 15
        '
        'cli_livcodepostalTextEdit
        '
        Me.cli_livcodepostalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_livcodepostal", True))
        Me.cli_livcodepostalTextEdit.Location = New System.Drawing.Point(98, 172)
        Me.cli_livcodepostalTextEdit.Name = "cli_livcodepostalTextEdit"
        Me.cli_livcodepostalTextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_livcodepostalTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_livcodepostalTextEdit.TabIndex = 16
        '
        'cli_livvilleTextEdit
        '
        Me.cli_livvilleTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_livville", True))
        Me.cli_livvilleTextEdit.Location = New System.Drawing.Point(98, 172)
        Me.cli_livvilleTextEdit.Name = "cli_livvilleTextEdit"
        Me.cli_livvilleTextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_livvilleTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_livvilleTextEdit.TabIndex = 17
        '
        'cli_interlocuteurTextEdit
        '
        Me.cli_interlocuteurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_interlocuteur", True))
        Me.cli_interlocuteurTextEdit.Location = New System.Drawing.Point(617, 45)
        Me.cli_interlocuteurTextEdit.Name = "cli_interlocuteurTextEdit"
        Me.cli_interlocuteurTextEdit.Size = New System.Drawing.Size(181, 20)
        Me.cli_interlocuteurTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_interlocuteurTextEdit.TabIndex = 18
        '
        'cli_faxTextEdit
        '
        Me.cli_faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_fax", True))
        Me.cli_faxTextEdit.Location = New System.Drawing.Point(455, 108)
        Me.cli_faxTextEdit.Name = "cli_faxTextEdit"
        Me.cli_faxTextEdit.Size = New System.Drawing.Size(270, 20)
        Me.cli_faxTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_faxTextEdit.TabIndex = 20
        '
        'cli_representantSpinEdit
        '
        Me.cli_representantSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_representant", True))
        Me.cli_representantSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.cli_representantSpinEdit.Location = New System.Drawing.Point(98, 119)
        Me.cli_representantSpinEdit.Name = "cli_representantSpinEdit"
        Me.cli_representantSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cli_representantSpinEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_representantSpinEdit.StyleController = Me.DataLayoutControl1
        Me.cli_representantSpinEdit.TabIndex = 21
        '
        'cli_libreglementTextEdit
        '
        Me.cli_libreglementTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_libreglement", True))
        Me.cli_libreglementTextEdit.Location = New System.Drawing.Point(98, 119)
        Me.cli_libreglementTextEdit.Name = "cli_libreglementTextEdit"
        Me.cli_libreglementTextEdit.Size = New System.Drawing.Size(611, 20)
        Me.cli_libreglementTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_libreglementTextEdit.TabIndex = 22
        '
        'cli_telephoneTextEdit
        '
        Me.cli_telephoneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_telephone", True))
        Me.cli_telephoneTextEdit.Location = New System.Drawing.Point(617, 69)
        Me.cli_telephoneTextEdit.Name = "cli_telephoneTextEdit"
        Me.cli_telephoneTextEdit.Size = New System.Drawing.Size(93, 20)
        Me.cli_telephoneTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_telephoneTextEdit.TabIndex = 19
        '
        'cli_emailTextEdit
        '
        Me.cli_emailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_email", True))
        Me.cli_emailTextEdit.Location = New System.Drawing.Point(617, 117)
        Me.cli_emailTextEdit.Name = "cli_emailTextEdit"
        Me.cli_emailTextEdit.Size = New System.Drawing.Size(181, 20)
        Me.cli_emailTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_emailTextEdit.TabIndex = 23
        '
        'cli_portableTextEdit
        '
        Me.cli_portableTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_portable", True))
        Me.cli_portableTextEdit.Location = New System.Drawing.Point(617, 93)
        Me.cli_portableTextEdit.Name = "cli_portableTextEdit"
        Me.cli_portableTextEdit.Size = New System.Drawing.Size(93, 20)
        Me.cli_portableTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_portableTextEdit.TabIndex = 24
        '
        'cli_refusSMSCheckEdit
        '
        Me.cli_refusSMSCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_refusSMS", True))
        Me.cli_refusSMSCheckEdit.Location = New System.Drawing.Point(617, 165)
        Me.cli_refusSMSCheckEdit.Name = "cli_refusSMSCheckEdit"
        Me.cli_refusSMSCheckEdit.Properties.Caption = ""
        Me.cli_refusSMSCheckEdit.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.CheckBox
        Me.cli_refusSMSCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.cli_refusSMSCheckEdit.Size = New System.Drawing.Size(35, 22)
        Me.cli_refusSMSCheckEdit.StyleController = Me.DataLayoutControl1
        Me.cli_refusSMSCheckEdit.TabIndex = 28
        '
        'cli_commentaireMemoExEdit
        '
        Me.cli_commentaireMemoExEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_commentaire", True))
        Me.cli_commentaireMemoExEdit.Location = New System.Drawing.Point(826, 69)
        Me.cli_commentaireMemoExEdit.Name = "cli_commentaireMemoExEdit"
        Me.cli_commentaireMemoExEdit.Size = New System.Drawing.Size(246, 144)
        Me.cli_commentaireMemoExEdit.StyleController = Me.DataLayoutControl1
        Me.cli_commentaireMemoExEdit.TabIndex = 29
        '
        'cli_dateNaissanceDateEdit
        '
        Me.cli_dateNaissanceDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_dateNaissance", True))
        Me.cli_dateNaissanceDateEdit.EditValue = Nothing
        Me.cli_dateNaissanceDateEdit.Location = New System.Drawing.Point(617, 141)
        Me.cli_dateNaissanceDateEdit.Name = "cli_dateNaissanceDateEdit"
        Me.cli_dateNaissanceDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cli_dateNaissanceDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cli_dateNaissanceDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.cli_dateNaissanceDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.cli_dateNaissanceDateEdit.Size = New System.Drawing.Size(93, 20)
        Me.cli_dateNaissanceDateEdit.StyleController = Me.DataLayoutControl1
        Me.cli_dateNaissanceDateEdit.TabIndex = 30
        '
        'cli_typeTextEdit
        '
        Me.cli_typeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_type", True))
        Me.cli_typeTextEdit.Location = New System.Drawing.Point(930, 45)
        Me.cli_typeTextEdit.MenuManager = Me.RibbonControl1
        Me.cli_typeTextEdit.Name = "cli_typeTextEdit"
        Me.cli_typeTextEdit.Size = New System.Drawing.Size(142, 20)
        Me.cli_typeTextEdit.StyleController = Me.DataLayoutControl1
        Me.cli_typeTextEdit.TabIndex = 36
        '
        'LkpTypeClient
        '
        Me.LkpTypeClient.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "clit_code!Key", True))
        Me.LkpTypeClient.Location = New System.Drawing.Point(415, 45)
        Me.LkpTypeClient.MenuManager = Me.RibbonControl1
        Me.LkpTypeClient.Name = "LkpTypeClient"
        Me.LkpTypeClient.Properties.Appearance.Options.UseTextOptions = True
        Me.LkpTypeClient.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LkpTypeClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LkpTypeClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("clit_libelle", "Libelle", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LkpTypeClient.Properties.DataSource = Me.XpCollTypeClient
        Me.LkpTypeClient.Properties.DisplayMember = "clit_libelle"
        Me.LkpTypeClient.Properties.NullText = ""
        Me.LkpTypeClient.Properties.ShowFooter = False
        Me.LkpTypeClient.Properties.ShowHeader = False
        Me.LkpTypeClient.Properties.ValueMember = "clit_code"
        Me.LkpTypeClient.Size = New System.Drawing.Size(70, 20)
        Me.LkpTypeClient.StyleController = Me.DataLayoutControl1
        Me.LkpTypeClient.TabIndex = 37
        '
        'XpCollTypeClient
        '
        Me.XpCollTypeClient.ObjectType = GetType(ZenvaLin.ORDER.CLIENT_TYPE)
        Me.XpCollTypeClient.Session = Me.UnitOfWork1
        '
        'cli_codeButtonEdit
        '
        Me.cli_codeButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cli_code", True))
        Me.cli_codeButtonEdit.Location = New System.Drawing.Point(128, 45)
        Me.cli_codeButtonEdit.MenuManager = Me.RibbonControl1
        Me.cli_codeButtonEdit.Name = "cli_codeButtonEdit"
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cli_codeButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cli_codeButtonEdit.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cli_codeButtonEdit.Size = New System.Drawing.Size(179, 24)
        Me.cli_codeButtonEdit.StyleController = Me.DataLayoutControl1
        Me.cli_codeButtonEdit.TabIndex = 38
        Me.cli_codeButtonEdit.TabStop = False
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "cco_code!Key", True))
        Me.LookUpEdit2.Location = New System.Drawing.Point(128, 73)
        Me.LookUpEdit2.MenuManager = Me.RibbonControl1
        Me.LookUpEdit2.Name = "LookUpEdit2"
        Me.LookUpEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.LookUpEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("cco_libelle", "Libellé", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.LookUpEdit2.Properties.DataSource = Me.XpCollCateg
        Me.LookUpEdit2.Properties.DisplayMember = "cco_libelle"
        Me.LookUpEdit2.Properties.NullText = ""
        Me.LookUpEdit2.Properties.ValueMember = "cco_code"
        Me.LookUpEdit2.Size = New System.Drawing.Size(105, 20)
        Me.LookUpEdit2.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit2.TabIndex = 39
        '
        'XpCollCateg
        '
        Me.XpCollCateg.ObjectType = GetType(ZenvaLin.ORDER.CATEGORIE_COMPTABLE)
        Me.XpCollCateg.Session = Me.UnitOfWork1
        Me.XpCollCateg.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("[cco_ordre]", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'compteComptableTextEdit
        '
        Me.compteComptableTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "compteComptable", True))
        Me.compteComptableTextEdit.Location = New System.Drawing.Point(341, 73)
        Me.compteComptableTextEdit.MenuManager = Me.RibbonControl1
        Me.compteComptableTextEdit.Name = "compteComptableTextEdit"
        Me.compteComptableTextEdit.Size = New System.Drawing.Size(144, 20)
        Me.compteComptableTextEdit.StyleController = Me.DataLayoutControl1
        Me.compteComptableTextEdit.TabIndex = 43
        '
        'EDI_CommandeParTextEdit
        '
        Me.EDI_CommandeParTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "EDI_CommandePar", True))
        Me.EDI_CommandeParTextEdit.Location = New System.Drawing.Point(140, 322)
        Me.EDI_CommandeParTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EDI_CommandeParTextEdit.MenuManager = Me.RibbonControl1
        Me.EDI_CommandeParTextEdit.Name = "EDI_CommandeParTextEdit"
        Me.EDI_CommandeParTextEdit.Size = New System.Drawing.Size(201, 20)
        Me.EDI_CommandeParTextEdit.StyleController = Me.DataLayoutControl1
        Me.EDI_CommandeParTextEdit.TabIndex = 48
        '
        'EDI_LivreParTextEdit
        '
        Me.EDI_LivreParTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "EDI_LivrePar", True))
        Me.EDI_LivreParTextEdit.Location = New System.Drawing.Point(140, 346)
        Me.EDI_LivreParTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EDI_LivreParTextEdit.MenuManager = Me.RibbonControl1
        Me.EDI_LivreParTextEdit.Name = "EDI_LivreParTextEdit"
        Me.EDI_LivreParTextEdit.Size = New System.Drawing.Size(201, 20)
        Me.EDI_LivreParTextEdit.StyleController = Me.DataLayoutControl1
        Me.EDI_LivreParTextEdit.TabIndex = 49
        '
        'EDI_GLNFournisseurTextEdit
        '
        Me.EDI_GLNFournisseurTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "EDI_GLNFournisseur", True))
        Me.EDI_GLNFournisseurTextEdit.Location = New System.Drawing.Point(140, 394)
        Me.EDI_GLNFournisseurTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EDI_GLNFournisseurTextEdit.MenuManager = Me.RibbonControl1
        Me.EDI_GLNFournisseurTextEdit.Name = "EDI_GLNFournisseurTextEdit"
        Me.EDI_GLNFournisseurTextEdit.Size = New System.Drawing.Size(201, 20)
        Me.EDI_GLNFournisseurTextEdit.StyleController = Me.DataLayoutControl1
        Me.EDI_GLNFournisseurTextEdit.TabIndex = 50
        '
        'EDI_GLNClientTextEdit
        '
        Me.EDI_GLNClientTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "EDI_GLNClient", True))
        Me.EDI_GLNClientTextEdit.Location = New System.Drawing.Point(140, 418)
        Me.EDI_GLNClientTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EDI_GLNClientTextEdit.MenuManager = Me.RibbonControl1
        Me.EDI_GLNClientTextEdit.Name = "EDI_GLNClientTextEdit"
        Me.EDI_GLNClientTextEdit.Size = New System.Drawing.Size(201, 20)
        Me.EDI_GLNClientTextEdit.StyleController = Me.DataLayoutControl1
        Me.EDI_GLNClientTextEdit.TabIndex = 51
        '
        'EDI_factureATextEdit
        '
        Me.EDI_factureATextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "EDI_factureA", True))
        Me.EDI_factureATextEdit.Location = New System.Drawing.Point(140, 370)
        Me.EDI_factureATextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EDI_factureATextEdit.MenuManager = Me.RibbonControl1
        Me.EDI_factureATextEdit.Name = "EDI_factureATextEdit"
        Me.EDI_factureATextEdit.Size = New System.Drawing.Size(201, 20)
        Me.EDI_factureATextEdit.StyleController = Me.DataLayoutControl1
        Me.EDI_factureATextEdit.TabIndex = 52
        '
        'EDI_codeCadencierTextEdit
        '
        Me.EDI_codeCadencierTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "EDI_codeCadencier", True))
        Me.EDI_codeCadencierTextEdit.Location = New System.Drawing.Point(140, 298)
        Me.EDI_codeCadencierTextEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EDI_codeCadencierTextEdit.MenuManager = Me.RibbonControl1
        Me.EDI_codeCadencierTextEdit.Name = "EDI_codeCadencierTextEdit"
        Me.EDI_codeCadencierTextEdit.Size = New System.Drawing.Size(201, 20)
        Me.EDI_codeCadencierTextEdit.StyleController = Me.DataLayoutControl1
        Me.EDI_codeCadencierTextEdit.TabIndex = 53
        '
        'ItemForcli_facadresse3
        '
        Me.ItemForcli_facadresse3.Control = Me.cli_facadresse3TextEdit
        Me.ItemForcli_facadresse3.CustomizationFormText = "cli_facadresse3"
        Me.ItemForcli_facadresse3.Location = New System.Drawing.Point(0, 120)
        Me.ItemForcli_facadresse3.Name = "ItemForcli_facadresse3"
        Me.ItemForcli_facadresse3.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_facadresse3.Text = "cli_facadresse3"
        Me.ItemForcli_facadresse3.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_codeEDI
        '
        Me.ItemForcli_codeEDI.Control = Me.cli_codeEDITextEdit
        Me.ItemForcli_codeEDI.CustomizationFormText = "cli_code EDI"
        Me.ItemForcli_codeEDI.Location = New System.Drawing.Point(0, 160)
        Me.ItemForcli_codeEDI.Name = "ItemForcli_codeEDI"
        Me.ItemForcli_codeEDI.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_codeEDI.Text = "cli_code EDI"
        Me.ItemForcli_codeEDI.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_livintitule
        '
        Me.ItemForcli_livintitule.Control = Me.cli_livintituleTextEdit
        Me.ItemForcli_livintitule.CustomizationFormText = "cli_livintitule"
        Me.ItemForcli_livintitule.Location = New System.Drawing.Point(0, 160)
        Me.ItemForcli_livintitule.Name = "ItemForcli_livintitule"
        Me.ItemForcli_livintitule.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_livintitule.Text = "cli_livintitule"
        Me.ItemForcli_livintitule.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_livadresse1
        '
        Me.ItemForcli_livadresse1.Control = Me.cli_livadresse1TextEdit
        Me.ItemForcli_livadresse1.CustomizationFormText = "cli_livadresse1"
        Me.ItemForcli_livadresse1.Location = New System.Drawing.Point(0, 160)
        Me.ItemForcli_livadresse1.Name = "ItemForcli_livadresse1"
        Me.ItemForcli_livadresse1.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_livadresse1.Text = "cli_livadresse1"
        Me.ItemForcli_livadresse1.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_livadresse2
        '
        Me.ItemForcli_livadresse2.Control = Me.cli_livadresse2TextEdit
        Me.ItemForcli_livadresse2.CustomizationFormText = "cli_livadresse2"
        Me.ItemForcli_livadresse2.Location = New System.Drawing.Point(0, 160)
        Me.ItemForcli_livadresse2.Name = "ItemForcli_livadresse2"
        Me.ItemForcli_livadresse2.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_livadresse2.Text = "cli_livadresse2"
        Me.ItemForcli_livadresse2.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_livadresse3
        '
        Me.ItemForcli_livadresse3.Control = Me.cli_livadresse3TextEdit
        Me.ItemForcli_livadresse3.CustomizationFormText = "cli_livadresse3"
        Me.ItemForcli_livadresse3.Location = New System.Drawing.Point(0, 160)
        Me.ItemForcli_livadresse3.Name = "ItemForcli_livadresse3"
        Me.ItemForcli_livadresse3.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_livadresse3.Text = "cli_livadresse3"
        Me.ItemForcli_livadresse3.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_livcodepostal
        '
        Me.ItemForcli_livcodepostal.Control = Me.cli_livcodepostalTextEdit
        Me.ItemForcli_livcodepostal.CustomizationFormText = "cli_livcodepostal"
        Me.ItemForcli_livcodepostal.Location = New System.Drawing.Point(0, 160)
        Me.ItemForcli_livcodepostal.Name = "ItemForcli_livcodepostal"
        Me.ItemForcli_livcodepostal.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_livcodepostal.Text = "cli_livcodepostal"
        Me.ItemForcli_livcodepostal.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_livville
        '
        Me.ItemForcli_livville.Control = Me.cli_livvilleTextEdit
        Me.ItemForcli_livville.CustomizationFormText = "cli_livville"
        Me.ItemForcli_livville.Location = New System.Drawing.Point(0, 160)
        Me.ItemForcli_livville.Name = "ItemForcli_livville"
        Me.ItemForcli_livville.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_livville.Text = "cli_livville"
        Me.ItemForcli_livville.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_representant
        '
        Me.ItemForcli_representant.Control = Me.cli_representantSpinEdit
        Me.ItemForcli_representant.CustomizationFormText = "cli_representant"
        Me.ItemForcli_representant.Location = New System.Drawing.Point(0, 0)
        Me.ItemForcli_representant.Name = "ItemForcli_representant"
        Me.ItemForcli_representant.Size = New System.Drawing.Size(701, 44)
        Me.ItemForcli_representant.Text = "cli_representant"
        Me.ItemForcli_representant.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_libreglement
        '
        Me.ItemForcli_libreglement.Control = Me.cli_libreglementTextEdit
        Me.ItemForcli_libreglement.CustomizationFormText = "cli_libreglement"
        Me.ItemForcli_libreglement.Location = New System.Drawing.Point(0, 0)
        Me.ItemForcli_libreglement.Name = "ItemForcli_libreglement"
        Me.ItemForcli_libreglement.Size = New System.Drawing.Size(701, 40)
        Me.ItemForcli_libreglement.Text = "cli_libreglement"
        Me.ItemForcli_libreglement.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForcli_fax
        '
        Me.ItemForcli_fax.Control = Me.cli_faxTextEdit
        Me.ItemForcli_fax.CustomizationFormText = "cli_fax"
        Me.ItemForcli_fax.Location = New System.Drawing.Point(358, 96)
        Me.ItemForcli_fax.Name = "ItemForcli_fax"
        Me.ItemForcli_fax.Size = New System.Drawing.Size(359, 24)
        Me.ItemForcli_fax.Text = "cli_fax"
        Me.ItemForcli_fax.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1096, 492)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupInfo, Me.GroupContact, Me.GroupCommentaire})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1076, 217)
        '
        'GroupInfo
        '
        Me.GroupInfo.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupInfo.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupInfo.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupInfo.CustomizationFormText = "Adresse"
        Me.GroupInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForcli_facadresse1, Me.ItemForcli_facadresse2, Me.ItemForcli_faccodepostal, Me.ItemForcli_facintitule, Me.LayoutControlItemTypeClient, Me.ItemForcli_code, Me.ItemForcli_facville, Me.EmptySpaceItem2, Me.LayoutCtrlCategCompta, Me.ItemForcompteComptable})
        Me.GroupInfo.Location = New System.Drawing.Point(0, 0)
        Me.GroupInfo.Name = "GroupInfo"
        Me.GroupInfo.Size = New System.Drawing.Size(489, 217)
        Me.GroupInfo.Text = "Informations"
        '
        'ItemForcli_facadresse1
        '
        Me.ItemForcli_facadresse1.Control = Me.cli_facadresse1TextEdit
        Me.ItemForcli_facadresse1.CustomizationFormText = "cli_facadresse1"
        Me.ItemForcli_facadresse1.Location = New System.Drawing.Point(0, 76)
        Me.ItemForcli_facadresse1.Name = "ItemForcli_facadresse1"
        Me.ItemForcli_facadresse1.Size = New System.Drawing.Size(465, 24)
        Me.ItemForcli_facadresse1.Text = "cli_facadresse1"
        Me.ItemForcli_facadresse1.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_facadresse2
        '
        Me.ItemForcli_facadresse2.Control = Me.cli_facadresse2TextEdit
        Me.ItemForcli_facadresse2.CustomizationFormText = "cli_facadresse2"
        Me.ItemForcli_facadresse2.Location = New System.Drawing.Point(0, 100)
        Me.ItemForcli_facadresse2.Name = "ItemForcli_facadresse2"
        Me.ItemForcli_facadresse2.Size = New System.Drawing.Size(465, 24)
        Me.ItemForcli_facadresse2.Text = "cli_facadresse2"
        Me.ItemForcli_facadresse2.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_faccodepostal
        '
        Me.ItemForcli_faccodepostal.Control = Me.cli_faccodepostalTextEdit
        Me.ItemForcli_faccodepostal.CustomizationFormText = "cli_faccodepostal"
        Me.ItemForcli_faccodepostal.Location = New System.Drawing.Point(0, 124)
        Me.ItemForcli_faccodepostal.Name = "ItemForcli_faccodepostal"
        Me.ItemForcli_faccodepostal.Size = New System.Drawing.Size(202, 24)
        Me.ItemForcli_faccodepostal.Text = "cli_faccodepostal"
        Me.ItemForcli_faccodepostal.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_facintitule
        '
        Me.ItemForcli_facintitule.Control = Me.cli_facintituleTextEdit
        Me.ItemForcli_facintitule.CustomizationFormText = "cli_facintitule"
        Me.ItemForcli_facintitule.Location = New System.Drawing.Point(0, 52)
        Me.ItemForcli_facintitule.Name = "ItemForcli_facintitule"
        Me.ItemForcli_facintitule.Size = New System.Drawing.Size(465, 24)
        Me.ItemForcli_facintitule.Text = "cli_facintitule"
        Me.ItemForcli_facintitule.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemTypeClient
        '
        Me.LayoutControlItemTypeClient.Control = Me.LkpTypeClient
        Me.LayoutControlItemTypeClient.Location = New System.Drawing.Point(287, 0)
        Me.LayoutControlItemTypeClient.Name = "LayoutControlItemTypeClient"
        Me.LayoutControlItemTypeClient.Size = New System.Drawing.Size(178, 28)
        Me.LayoutControlItemTypeClient.Text = "clit_code"
        Me.LayoutControlItemTypeClient.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_code
        '
        Me.ItemForcli_code.Control = Me.cli_codeButtonEdit
        Me.ItemForcli_code.Location = New System.Drawing.Point(0, 0)
        Me.ItemForcli_code.Name = "ItemForcli_code"
        Me.ItemForcli_code.Size = New System.Drawing.Size(287, 28)
        Me.ItemForcli_code.Text = "cli_code"
        Me.ItemForcli_code.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_facville
        '
        Me.ItemForcli_facville.Control = Me.cli_facvilleTextEdit
        Me.ItemForcli_facville.CustomizationFormText = "cli_facville"
        Me.ItemForcli_facville.Location = New System.Drawing.Point(0, 148)
        Me.ItemForcli_facville.Name = "ItemForcli_facville"
        Me.ItemForcli_facville.Size = New System.Drawing.Size(465, 24)
        Me.ItemForcli_facville.Text = "cli_facville"
        Me.ItemForcli_facville.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(202, 124)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(263, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCtrlCategCompta
        '
        Me.LayoutCtrlCategCompta.Control = Me.LookUpEdit2
        Me.LayoutCtrlCategCompta.Location = New System.Drawing.Point(0, 28)
        Me.LayoutCtrlCategCompta.Name = "LayoutCtrlCategCompta"
        Me.LayoutCtrlCategCompta.Size = New System.Drawing.Size(213, 24)
        Me.LayoutCtrlCategCompta.Text = "cco_code"
        Me.LayoutCtrlCategCompta.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcompteComptable
        '
        Me.ItemForcompteComptable.Control = Me.compteComptableTextEdit
        Me.ItemForcompteComptable.Location = New System.Drawing.Point(213, 28)
        Me.ItemForcompteComptable.Name = "ItemForcompteComptable"
        Me.ItemForcompteComptable.Size = New System.Drawing.Size(252, 24)
        Me.ItemForcompteComptable.Text = "compte Comptable"
        Me.ItemForcompteComptable.TextSize = New System.Drawing.Size(101, 13)
        '
        'GroupContact
        '
        Me.GroupContact.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupContact.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupContact.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupContact.CustomizationFormText = "Contact"
        Me.GroupContact.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForcli_email, Me.ItemForcli_telephone, Me.ItemForcli_refusSMS, Me.EmptySpaceItem4, Me.ItemForcli_dateNaissance, Me.ItemForcli_interlocuteur, Me.ItemForcli_portable, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.EmptySpaceItem6})
        Me.GroupContact.Location = New System.Drawing.Point(489, 0)
        Me.GroupContact.Name = "GroupContact"
        Me.GroupContact.Size = New System.Drawing.Size(313, 217)
        Me.GroupContact.Text = "Contact"
        '
        'ItemForcli_email
        '
        Me.ItemForcli_email.Control = Me.cli_emailTextEdit
        Me.ItemForcli_email.CustomizationFormText = "cli_email"
        Me.ItemForcli_email.Location = New System.Drawing.Point(0, 72)
        Me.ItemForcli_email.Name = "ItemForcli_email"
        Me.ItemForcli_email.Size = New System.Drawing.Size(289, 24)
        Me.ItemForcli_email.Text = "cli_email"
        Me.ItemForcli_email.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_telephone
        '
        Me.ItemForcli_telephone.Control = Me.cli_telephoneTextEdit
        Me.ItemForcli_telephone.CustomizationFormText = "cli_telephone"
        Me.ItemForcli_telephone.Location = New System.Drawing.Point(0, 24)
        Me.ItemForcli_telephone.Name = "ItemForcli_telephone"
        Me.ItemForcli_telephone.Size = New System.Drawing.Size(201, 24)
        Me.ItemForcli_telephone.Text = "cli_telephone"
        Me.ItemForcli_telephone.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_refusSMS
        '
        Me.ItemForcli_refusSMS.Control = Me.cli_refusSMSCheckEdit
        Me.ItemForcli_refusSMS.Location = New System.Drawing.Point(0, 120)
        Me.ItemForcli_refusSMS.Name = "ItemForcli_refusSMS"
        Me.ItemForcli_refusSMS.Size = New System.Drawing.Size(143, 52)
        Me.ItemForcli_refusSMS.Text = "cli_refus SMS"
        Me.ItemForcli_refusSMS.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(143, 120)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(146, 52)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForcli_dateNaissance
        '
        Me.ItemForcli_dateNaissance.Control = Me.cli_dateNaissanceDateEdit
        Me.ItemForcli_dateNaissance.Location = New System.Drawing.Point(0, 96)
        Me.ItemForcli_dateNaissance.Name = "ItemForcli_dateNaissance"
        Me.ItemForcli_dateNaissance.Size = New System.Drawing.Size(201, 24)
        Me.ItemForcli_dateNaissance.Text = "cli_date Naissance"
        Me.ItemForcli_dateNaissance.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_interlocuteur
        '
        Me.ItemForcli_interlocuteur.Control = Me.cli_interlocuteurTextEdit
        Me.ItemForcli_interlocuteur.CustomizationFormText = "cli_interlocuteur"
        Me.ItemForcli_interlocuteur.Location = New System.Drawing.Point(0, 0)
        Me.ItemForcli_interlocuteur.Name = "ItemForcli_interlocuteur"
        Me.ItemForcli_interlocuteur.Size = New System.Drawing.Size(289, 24)
        Me.ItemForcli_interlocuteur.Text = "cli_interlocuteur"
        Me.ItemForcli_interlocuteur.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForcli_portable
        '
        Me.ItemForcli_portable.Control = Me.cli_portableTextEdit
        Me.ItemForcli_portable.CustomizationFormText = "cli_portable"
        Me.ItemForcli_portable.Location = New System.Drawing.Point(0, 48)
        Me.ItemForcli_portable.Name = "ItemForcli_portable"
        Me.ItemForcli_portable.Size = New System.Drawing.Size(201, 24)
        Me.ItemForcli_portable.Text = "cli_portable"
        Me.ItemForcli_portable.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(201, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(88, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(201, 48)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(88, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(201, 96)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(88, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupCommentaire
        '
        Me.GroupCommentaire.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupCommentaire.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupCommentaire.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupCommentaire.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForcli_commentaire, Me.ItemForcli_type})
        Me.GroupCommentaire.Location = New System.Drawing.Point(802, 0)
        Me.GroupCommentaire.Name = "GroupCommentaire"
        Me.GroupCommentaire.Size = New System.Drawing.Size(274, 217)
        Me.GroupCommentaire.Text = "Commentaire"
        '
        'ItemForcli_commentaire
        '
        Me.ItemForcli_commentaire.Control = Me.cli_commentaireMemoExEdit
        Me.ItemForcli_commentaire.Location = New System.Drawing.Point(0, 24)
        Me.ItemForcli_commentaire.Name = "ItemForcli_commentaire"
        Me.ItemForcli_commentaire.Size = New System.Drawing.Size(250, 148)
        Me.ItemForcli_commentaire.Text = "cli_commentaire"
        Me.ItemForcli_commentaire.TextSize = New System.Drawing.Size(0, 0)
        Me.ItemForcli_commentaire.TextVisible = False
        '
        'ItemForcli_type
        '
        Me.ItemForcli_type.Control = Me.cli_typeTextEdit
        Me.ItemForcli_type.Location = New System.Drawing.Point(0, 0)
        Me.ItemForcli_type.Name = "ItemForcli_type"
        Me.ItemForcli_type.Size = New System.Drawing.Size(250, 24)
        Me.ItemForcli_type.Text = "cli_type"
        Me.ItemForcli_type.TextSize = New System.Drawing.Size(101, 13)
        Me.ItemForcli_type.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AllowDrawBackground = False
        Me.LayoutControlGroup3.CustomizationFormText = "autoGeneratedGroup1"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlGroup3.Name = "autoGeneratedGroup1"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1076, 255)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.OngletEdi
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1076, 255)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupSuggestion, Me.GroupLiv, Me.OngletReglement, Me.OngletEdi})
        Me.TabbedControlGroup1.Text = "Group client"
        '
        'OngletEdi
        '
        Me.OngletEdi.CaptionImageOptions.SvgImage = CType(resources.GetObject("OngletEdi.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.OngletEdi.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.OngletEdi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupJourLiv, Me.GroupInfoEdi})
        Me.OngletEdi.Location = New System.Drawing.Point(0, 0)
        Me.OngletEdi.Name = "OngletEdi"
        Me.OngletEdi.Size = New System.Drawing.Size(1052, 207)
        Me.OngletEdi.Text = "Informations EDI"
        Me.OngletEdi.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'GroupJourLiv
        '
        Me.GroupJourLiv.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutCtrlGrilleJour, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.EmptySpaceItem10})
        Me.GroupJourLiv.Location = New System.Drawing.Point(333, 0)
        Me.GroupJourLiv.Name = "GroupJourLiv"
        Me.GroupJourLiv.Size = New System.Drawing.Size(719, 207)
        Me.GroupJourLiv.Text = "Jours de livraison"
        '
        'LayoutCtrlGrilleJour
        '
        Me.LayoutCtrlGrilleJour.Control = Me.GrdJourLiv
        Me.LayoutCtrlGrilleJour.Location = New System.Drawing.Point(0, 26)
        Me.LayoutCtrlGrilleJour.Name = "LayoutCtrlGrilleJour"
        Me.LayoutCtrlGrilleJour.Size = New System.Drawing.Size(695, 136)
        Me.LayoutCtrlGrilleJour.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCtrlGrilleJour.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SplAddJour
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(166, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SplSuppJour
        Me.LayoutControlItem7.Location = New System.Drawing.Point(166, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(334, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(361, 26)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'GroupInfoEdi
        '
        Me.GroupInfoEdi.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForEDI_codeCadencier, Me.ItemForEDI_CommandePar, Me.ItemForEDI_LivrePar, Me.ItemForEDI_factureA, Me.ItemForEDI_GLNFournisseur, Me.ItemForEDI_GLNClient})
        Me.GroupInfoEdi.Location = New System.Drawing.Point(0, 0)
        Me.GroupInfoEdi.Name = "GroupInfoEdi"
        Me.GroupInfoEdi.Size = New System.Drawing.Size(333, 207)
        Me.GroupInfoEdi.Text = "Informations"
        '
        'ItemForEDI_codeCadencier
        '
        Me.ItemForEDI_codeCadencier.Control = Me.EDI_codeCadencierTextEdit
        Me.ItemForEDI_codeCadencier.Location = New System.Drawing.Point(0, 0)
        Me.ItemForEDI_codeCadencier.Name = "ItemForEDI_codeCadencier"
        Me.ItemForEDI_codeCadencier.Size = New System.Drawing.Size(309, 24)
        Me.ItemForEDI_codeCadencier.Text = "EDI_code Cadencier"
        Me.ItemForEDI_codeCadencier.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForEDI_CommandePar
        '
        Me.ItemForEDI_CommandePar.Control = Me.EDI_CommandeParTextEdit
        Me.ItemForEDI_CommandePar.Location = New System.Drawing.Point(0, 24)
        Me.ItemForEDI_CommandePar.Name = "ItemForEDI_CommandePar"
        Me.ItemForEDI_CommandePar.Size = New System.Drawing.Size(309, 24)
        Me.ItemForEDI_CommandePar.Text = "EDI_Commande Par"
        Me.ItemForEDI_CommandePar.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForEDI_LivrePar
        '
        Me.ItemForEDI_LivrePar.Control = Me.EDI_LivreParTextEdit
        Me.ItemForEDI_LivrePar.Location = New System.Drawing.Point(0, 48)
        Me.ItemForEDI_LivrePar.Name = "ItemForEDI_LivrePar"
        Me.ItemForEDI_LivrePar.Size = New System.Drawing.Size(309, 24)
        Me.ItemForEDI_LivrePar.Text = "EDI_Livre Par"
        Me.ItemForEDI_LivrePar.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForEDI_factureA
        '
        Me.ItemForEDI_factureA.Control = Me.EDI_factureATextEdit
        Me.ItemForEDI_factureA.Location = New System.Drawing.Point(0, 72)
        Me.ItemForEDI_factureA.Name = "ItemForEDI_factureA"
        Me.ItemForEDI_factureA.Size = New System.Drawing.Size(309, 24)
        Me.ItemForEDI_factureA.Text = "EDI_facture A"
        Me.ItemForEDI_factureA.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForEDI_GLNFournisseur
        '
        Me.ItemForEDI_GLNFournisseur.Control = Me.EDI_GLNFournisseurTextEdit
        Me.ItemForEDI_GLNFournisseur.Location = New System.Drawing.Point(0, 96)
        Me.ItemForEDI_GLNFournisseur.Name = "ItemForEDI_GLNFournisseur"
        Me.ItemForEDI_GLNFournisseur.Size = New System.Drawing.Size(309, 24)
        Me.ItemForEDI_GLNFournisseur.Text = "EDI_GLN Fournisseur"
        Me.ItemForEDI_GLNFournisseur.TextSize = New System.Drawing.Size(101, 13)
        '
        'ItemForEDI_GLNClient
        '
        Me.ItemForEDI_GLNClient.Control = Me.EDI_GLNClientTextEdit
        Me.ItemForEDI_GLNClient.Location = New System.Drawing.Point(0, 120)
        Me.ItemForEDI_GLNClient.Name = "ItemForEDI_GLNClient"
        Me.ItemForEDI_GLNClient.Size = New System.Drawing.Size(309, 42)
        Me.ItemForEDI_GLNClient.Text = "EDI_GLN Client"
        Me.ItemForEDI_GLNClient.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlGroupSuggestion
        '
        Me.LayoutControlGroupSuggestion.CaptionImageOptions.SvgImage = My.Resources.Resources.actions_zoom
        Me.LayoutControlGroupSuggestion.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LayoutControlGroupSuggestion.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroupSuggestion.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupSuggestion.Name = "LayoutControlGroupSuggestion"
        Me.LayoutControlGroupSuggestion.Size = New System.Drawing.Size(1052, 207)
        Me.LayoutControlGroupSuggestion.StartNewLine = True
        Me.LayoutControlGroupSuggestion.Text = "Suggestion Ville"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ImageListBoxCommunes
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1052, 207)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'GroupLiv
        '
        Me.GroupLiv.CaptionImageOptions.SvgImage = CType(resources.GetObject("GroupLiv.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupLiv.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.GroupLiv.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BtnLivAjouter, Me.BtnLivSupp, Me.GrilleLivraison, Me.BtnLivAjouterFac, Me.EmptySpaceItem1})
        Me.GroupLiv.Location = New System.Drawing.Point(0, 0)
        Me.GroupLiv.Name = "GroupLiv"
        Me.GroupLiv.Size = New System.Drawing.Size(1052, 207)
        Me.GroupLiv.Text = "Livraisons"
        '
        'BtnLivAjouter
        '
        Me.BtnLivAjouter.Control = Me.SplAjoutLiv
        Me.BtnLivAjouter.CustomizationFormText = "BtnLivAjouter"
        Me.BtnLivAjouter.Location = New System.Drawing.Point(0, 0)
        Me.BtnLivAjouter.MaxSize = New System.Drawing.Size(106, 26)
        Me.BtnLivAjouter.MinSize = New System.Drawing.Size(106, 26)
        Me.BtnLivAjouter.Name = "BtnLivAjouter"
        Me.BtnLivAjouter.Size = New System.Drawing.Size(106, 26)
        Me.BtnLivAjouter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BtnLivAjouter.TextSize = New System.Drawing.Size(0, 0)
        Me.BtnLivAjouter.TextVisible = False
        '
        'BtnLivSupp
        '
        Me.BtnLivSupp.Control = Me.SplSupprimer
        Me.BtnLivSupp.CustomizationFormText = "BtnLivSupp"
        Me.BtnLivSupp.Location = New System.Drawing.Point(298, 0)
        Me.BtnLivSupp.MaxSize = New System.Drawing.Size(104, 26)
        Me.BtnLivSupp.MinSize = New System.Drawing.Size(104, 26)
        Me.BtnLivSupp.Name = "BtnLivSupp"
        Me.BtnLivSupp.Size = New System.Drawing.Size(104, 26)
        Me.BtnLivSupp.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BtnLivSupp.TextSize = New System.Drawing.Size(0, 0)
        Me.BtnLivSupp.TextVisible = False
        '
        'GrilleLivraison
        '
        Me.GrilleLivraison.Control = Me.GdCtlLivraison
        Me.GrilleLivraison.Location = New System.Drawing.Point(0, 26)
        Me.GrilleLivraison.Name = "GrilleLivraison"
        Me.GrilleLivraison.Size = New System.Drawing.Size(1052, 181)
        Me.GrilleLivraison.TextSize = New System.Drawing.Size(0, 0)
        Me.GrilleLivraison.TextVisible = False
        '
        'BtnLivAjouterFac
        '
        Me.BtnLivAjouterFac.Control = Me.SplAjoutAdresseFac
        Me.BtnLivAjouterFac.CustomizationFormText = "BtnLivAjouterFac"
        Me.BtnLivAjouterFac.Location = New System.Drawing.Point(106, 0)
        Me.BtnLivAjouterFac.MaxSize = New System.Drawing.Size(192, 26)
        Me.BtnLivAjouterFac.MinSize = New System.Drawing.Size(192, 26)
        Me.BtnLivAjouterFac.Name = "BtnLivAjouterFac"
        Me.BtnLivAjouterFac.Size = New System.Drawing.Size(192, 26)
        Me.BtnLivAjouterFac.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BtnLivAjouterFac.TextSize = New System.Drawing.Size(0, 0)
        Me.BtnLivAjouterFac.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(402, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(550, 26)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(550, 26)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(650, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'OngletReglement
        '
        Me.OngletReglement.CaptionImageOptions.SvgImage = CType(resources.GetObject("OngletReglement.CaptionImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.OngletReglement.CaptionImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.OngletReglement.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem7, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem8})
        Me.OngletReglement.Location = New System.Drawing.Point(0, 0)
        Me.OngletReglement.Name = "OngletReglement"
        Me.OngletReglement.Size = New System.Drawing.Size(1052, 207)
        Me.OngletReglement.Text = "Condition de réglement"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GrdCtlReglement
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(552, 181)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(552, 26)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(500, 181)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SplAdd
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(164, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.SplSupp
        Me.LayoutControlItem3.Location = New System.Drawing.Point(164, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(324, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(728, 26)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollClient, "clit_code!Key", True))
        Me.LookUpEdit1.Location = New System.Drawing.Point(303, 165)
        Me.LookUpEdit1.MenuManager = Me.RibbonControl1
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Size = New System.Drawing.Size(152, 20)
        Me.LookUpEdit1.TabIndex = 36
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LookUpEdit1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(188, 122)
        Me.LayoutControlItem5.Name = "ItemForclit_code!Key"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(247, 24)
        Me.LayoutControlItem5.Text = "clit_code"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(88, 13)
        '
        'XRUClientFiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1096, 656)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.MaximizeBox = False
        Me.Name = "XRUClientFiche"
        Me.Text = "XRUClientFiche"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.GrdJourLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollJourLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvJourLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkpSemaine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollSemaine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptImgeCmbJour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageListBoxCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCtlReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClientCondition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpModeleRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollModeleRegl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptLkUpCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCondiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptChck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdCtlLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrvLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_facintituleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_facadresse1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_facadresse2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_facadresse3TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_faccodepostalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_facvilleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_codeEDITextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_livintituleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_livadresse1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_livadresse2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_livadresse3TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_livcodepostalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_livvilleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_interlocuteurTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_representantSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_libreglementTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_telephoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_portableTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_refusSMSCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_commentaireMemoExEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_dateNaissanceDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_dateNaissanceDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_typeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LkpTypeClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollTypeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cli_codeButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollCateg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.compteComptableTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EDI_CommandeParTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EDI_LivreParTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EDI_GLNFournisseurTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EDI_GLNClientTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EDI_factureATextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EDI_codeCadencierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_facadresse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_codeEDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_livintitule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_livadresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_livadresse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_livadresse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_livcodepostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_livville, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_representant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_libreglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_facadresse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_facadresse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_faccodepostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_facintitule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypeClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_facville, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlCategCompta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcompteComptable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_telephone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_refusSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_dateNaissance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_interlocuteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_portable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_commentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcli_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletEdi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupJourLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCtrlGrilleJour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupInfoEdi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEDI_codeCadencier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEDI_CommandePar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEDI_LivrePar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEDI_factureA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEDI_GLNFournisseur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEDI_GLNClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupSuggestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupLiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnLivAjouter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnLivSupp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleLivraison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnLivAjouterFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OngletReglement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
