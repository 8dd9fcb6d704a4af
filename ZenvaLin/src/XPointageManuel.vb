' Holds the designer-generated controls and data components of a DevExpress form, along with four
' private state fields. The controls are text and memo editors, a label, two buttons, and a
' production grid with its view and columns, all placed by layout items, empty spacers and a
' history group. The data side is an XPO unit of work and two XPCollections. Because the class is
' Partial, these fields are shared with every other part of it. The WithEvents declarations let
' any part attach handlers with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XPointageManuel
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means reassigning this field moves any Handles-based event subscriptions to the
    ''' new instance.
    ''' </summary>
    Friend WithEvents TxtCodeOperation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlCodeOperation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoInformations As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlInformations As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Lblinfopied As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' As an XPO UnitOfWork, it buffers changes to persistent objects in memory and writes them
    ''' only when CommitChanges runs; rolling back discards them.
    ''' </summary>
    Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    ''' <summary>
    ''' As an XPCollection, it loads its persistent objects lazily from its session the first time
    ''' it is enumerated or bound.
    ''' </summary>
    Friend WithEvents XpCollOperation As DevExpress.Xpo.XPCollection
    Friend WithEvents colope_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colope_libelle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplDepointage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents XpCollProduction As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' A GridControl shows its data through a view; GrvProd below is a GridView whose columns are
    ''' declared next.
    ''' </summary>
    Friend WithEvents GridProd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrvProd As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each GridColumn shows data only once its FieldName matches a property of the bound object.
    ''' </summary>
    Friend WithEvents colpro_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_annee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_semaine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_datedeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_datefin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_temps As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpsc_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_userCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_dateModification As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_userModification As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_tauxHoraire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpro_montant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGrillePoste As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroupHisto As DevExpress.XtraLayout.LayoutControlGroup

    ''' <summary>
    ''' Nothing until assigned, so any code reading it must check for that first.
    ''' </summary>
    Private m_pointage As ORDER.PRODUCTION
    Private m_employe As ORDER.EMPLOYE
    ''' <summary>
    ''' A String field, so it stays Nothing, not an empty string, until it is assigned.
    ''' </summary>
    Private m_mode As String
    ''' <summary>
    ''' Date is a value type, so this holds Date.MinValue rather than Nothing until it is set.
    ''' </summary>
    Private m_dateprochainpointage As Date
End Class
