' Declares the grid columns, toolbar buttons, in-cell editors, an XPO collection and private
' working fields that the rest of this partial form class uses, and releases the designer's
' component container when the form is disposed. Because the controls are declared WithEvents, any
' handlers in the class that use Handles clauses on them are attached and detached automatically
' whenever these fields are assigned.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports LumisCore

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class XRUCommande
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly, not only from this
    ''' form, so outside code can change them directly.
    ''' </summary>
    Friend WithEvents coldoe_estTransfertComptable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnTransfertCompta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RptChkValid As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents coldoe_refCdeWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarEditItemCmdWeb As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEditWeb As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarBtnPreparer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptLkUpStatut As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' An XPO collection that loads persistent objects through a session; it holds no data until it
    ''' is given a session and is loaded.
    ''' </summary>
    Friend WithEvents XpCollStatut As DevExpress.Xpo.XPCollection
    Friend WithEvents coldoe_commentaire As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_commentaireInterne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_montantTVA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_montantReelHT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnDeverouiller As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSupFactureRecap As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents coldoe_regle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptChkRegle As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents coldoe_WebPaiement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_WebTransporteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_commentairePrepa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_numPrepa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_actionSMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_credit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDateHeure As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents coldoe_dateCreation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldoe_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDateHeureLiv As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit

    ''' <summary>
    ''' Class-level Dim fields are Private, but every partial declaration of this class shares them,
    ''' so they hold state across the form's handlers.
    ''' </summary>
    Dim m_typedoc As Integer

    Dim oDossier As ZenvaLin.ORDER.DOSSIER
    Dim filtreSite As CriteriaOperator

    Dim objParameteurEdition As ParametreurReport
    Dim objParameteurEtiquette As ParametreurReport

    Dim oParametreur As parametreurGrille

    ''' <summary>
    ''' Holds a reference to a DevExpress editor control that other methods of the form can set and
    ''' read.
    ''' </summary>
    Private editor As DevExpress.XtraEditors.BaseEdit

    ''' <summary>
    ''' The debugger steps over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which is the explicit
        ' Dispose call rather than finalization. The Nothing check covers a form that never
        ' created the container.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' Must run on both paths so that the base form can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
