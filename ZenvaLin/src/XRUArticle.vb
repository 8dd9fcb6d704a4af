' Declares the designer-managed members of a DevExpress ribbon form: grid columns, repository
' editors, bar items, an XPO collection and an SVG image collection, along with private fields
' holding mode, grid and filter state. The Dispose override releases the components container
' before handing off to the base form, so anything the designer placed in that container is freed
' with the form.
Imports System.Math
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports LumisCore
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class XRUArticle
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets Handles clauses bind to their events; assigning a new
    ''' instance to one of them moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents colart_publicationWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptChckWeb As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colart_dateModif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_user As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colart_datePhoto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents BarCompose As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colart_prixVentePoidsTTC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdColAttributGroupe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_CMReelPourc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_CMTheoPourc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnMajAttribut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XpCollLabo As DevExpress.Xpo.XPCollection
    Friend WithEvents grdColLab As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_idPhotoWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_idWeb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_photo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_pcb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_ean13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarBtnTarifArticle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colart_modeCalcul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_NbPortion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colart_tauxTVA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RptCmbMode As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents colart_tauxMarge As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Class-level fields start at their defaults, with references at Nothing and integers at zero,
    ''' until code assigns them.
    ''' </summary>
    Private m_mode As String
    Public m_grv As DevExpress.XtraGrid.Views.Grid.GridView
    Private oParametreur As parametreurGrille
    Private objParameteurEdition As ParametreurReport
    Private oDossier As ZenvaLin.ORDER.DOSSIER
    ''' <summary>
    ''' Dim at class level declares a Private field, the same access as the Private fields above.
    ''' </summary>
    Dim m_typedoc As Integer
    Dim filtreArticle As CriteriaOperator
    Dim topRowIndex As Integer
    Dim focusedRowHandle As Integer

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components is only touched on an explicit Dispose call
        ' (disposing True) and only when it was created; on the finalizer path, managed objects
        ' are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
