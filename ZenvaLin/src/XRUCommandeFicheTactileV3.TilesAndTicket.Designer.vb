Partial Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    Friend WithEvents XpCollCommande As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents doe_codeSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dot_codeSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents doe_codeEDITextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents doe_statutenvoiSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents doe_infopiedTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordot_code As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFordoe_codeEDI As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFordoe_statutenvoi As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFordoe_commentaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFordoe_infopied As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollLigne As DevExpress.Xpo.XPCollection
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollClient As DevExpress.Xpo.XPCollection
    Friend WithEvents doe_clotureCheckEdit As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents XpCollArticle As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCaracteristiques As DevExpress.Xpo.XPCollection
    Friend WithEvents TimeHeureLivraison As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents GroupArticle As DevExpress.XtraLayout.LayoutControlGroup

    Friend WithEvents XpCollFamille As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollSousFam As DevExpress.Xpo.XPCollection

    Friend WithEvents XpCollArt2 As DevExpress.Xpo.XPCollection
    Friend WithEvents TxtPortable As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Spl_AjoutClient As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XpCollArtCompo As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollArtCompo1 As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollLigne1 As DevExpress.Xpo.XPCollection
    Friend WithEvents GrdCtlArticle As DevExpress.XtraGrid.GridControl
    Friend WithEvents Tuile As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TileVFamArticle As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colfam_libelle As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileVssfam As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colfam_code As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents Spl_Famille As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Fam As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_SsFamille As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_SsFam As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spl_Article As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spl_Articles As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpVArticle As DevExpress.Xpo.XPView
    Friend WithEvents Spl_SupprimerLigne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextQte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutTextEditQte As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextCodeArt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutTextEditCodeArt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutSpl_ligneSup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextArticle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutTextEditArticle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextTotalMontant As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextTotalArt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutTextEditTotalArt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutTextEditTotalMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GroupTicket As DevExpress.XtraLayout.LayoutControlGroup
End Class
