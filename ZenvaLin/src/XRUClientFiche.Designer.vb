Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Behaviors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XRUClientFiche
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents cli_facintituleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_facadresse1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_facadresse2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_facadresse3TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_faccodepostalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_facvilleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_codeEDITextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_livintituleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_livadresse1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_livadresse2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_livadresse3TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_livcodepostalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_livvilleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_interlocuteurTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_telephoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_faxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_representantSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cli_libreglementTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cli_emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForcli_facintitule As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_facadresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_facadresse2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_facadresse3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_faccodepostal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_facville As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_codeEDI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_livintitule As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_livadresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_livadresse2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_livadresse3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_livcodepostal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_livville As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_interlocuteur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForcli_fax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_representant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_libreglement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cli_portableTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GroupContact As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForcli_email As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_telephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_portable As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cli_refusSMSCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemForcli_refusSMS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_commentaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cli_commentaireMemoExEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cli_dateNaissanceDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ItemForcli_dateNaissance As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GdCtlLivraison As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvLivraison As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XpCollLivraison As DevExpress.Xpo.XPCollection
    Friend WithEvents colclv_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_raisonSociale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_adresse1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_adresse2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_adresse3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_codepostal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_ville As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_interlocuteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_telephone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_portable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_fax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclv_principal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAjoutLiv As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAjoutAdresseFac As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBtnValider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnFermer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cli_typeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LkpTypeClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItemTypeClient As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcli_type As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollTypeClient As DevExpress.Xpo.XPCollection
    Friend WithEvents BarBtnHisto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cli_codeButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ItemForcli_code As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupCommentaire As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents XpCollCateg As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutCtrlCategCompta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GrdCtlReglement As DevExpress.XtraGrid.GridControl
    Friend WithEvents XpCollClientCondition As DevExpress.Xpo.XPCollection
    Friend WithEvents GrvReglement As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colccr_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccr_nbJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccr_leJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccr_solde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccr_repartition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccr_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccr_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colccr_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents OngletReglement As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupLiv As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BtnLivAjouter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BtnLivSupp As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GrilleLivraison As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BtnLivAjouterFac As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents XpCollMode As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollCondiType As DevExpress.Xpo.XPCollection
    Friend WithEvents RptLkUpMode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptLkUpCondiType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RptChck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colcmd_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpCollModeleRegl As DevExpress.Xpo.XPCollection
    Friend WithEvents RptLkUpModeleRegl As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colccr_pardefaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplSupp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents compteComptableTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForcompteComptable As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BehaviorManager1 As BehaviorManager
    Friend WithEvents ImageListBoxCommunes As ImageListBoxControl
    Friend WithEvents LayoutControlGroupSuggestion As LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As LayoutControlItem
    Friend WithEvents OngletEdi As LayoutControlGroup
    Friend WithEvents EDI_CommandeParTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EDI_LivreParTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EDI_GLNFournisseurTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EDI_GLNClientTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EDI_factureATextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForEDI_CommandePar As LayoutControlItem
    Friend WithEvents ItemForEDI_LivrePar As LayoutControlItem
    Friend WithEvents ItemForEDI_GLNFournisseur As LayoutControlItem
    Friend WithEvents ItemForEDI_GLNClient As LayoutControlItem
    Friend WithEvents ItemForEDI_factureA As LayoutControlItem
    Friend WithEvents EDI_codeCadencierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForEDI_codeCadencier As LayoutControlItem
    Friend WithEvents XpCollJourLiv As XPCollection
    Friend WithEvents GrdJourLiv As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvJourLiv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colclj_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colclj_jour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupJourLiv As LayoutControlGroup
    Friend WithEvents LayoutCtrlGrilleJour As LayoutControlItem
    Friend WithEvents GroupInfoEdi As LayoutControlGroup
    Friend WithEvents RptImgeCmbJour As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colclj_numJour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplSuppJour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SplAddJour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As LayoutControlItem
    Friend WithEvents LayoutControlItem7 As LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkpSemaine As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollSemaine As XPCollection
    Friend WithEvents RptTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents colclj_numSemaine As DevExpress.XtraGrid.Columns.GridColumn

    Dim m_new As Boolean
    Dim m_codeclient As String
    Dim m_type As String
    Dim m_lkp As DevExpress.XtraEditors.LookUpEdit
    Dim modeSaisie As String
    Dim m_arrayCommune As System.Collections.ArrayList
    Dim m_RechercheVille As Boolean
End Class
