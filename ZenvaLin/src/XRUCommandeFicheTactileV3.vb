' Declares part of a DevExpress XtraForm subclass: three layout and editor controls exposed
' through WithEvents, plus private per-instance state fields of string, numeric, flag, filter and
' object types that start at their .NET defaults.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XRUCommandeFicheTactileV3
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of the class attach handlers to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CmbVendeur As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These values are kept as String, so any arithmetic on them needs an explicit conversion
    ''' first.
    ''' </summary>
    Private m_tablerecherche As String
    Private m_qteSaisie As String
    Private m_poidSaisie As String
    Private m_commentaireSaisie As String
    Private m_divLibelleSaisie As String
    Private m_divPrixVente As String
    Private m_atdcode As String
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False until assigned.
    ''' </summary>
    Private m_ligneCode As Integer
    Private m_mode As String
    Private m_new As Boolean
    Private m_code As Integer
    Private m_typedoc As Integer
    Private m_numAuto As String
    Private m_codeArt As String
    Private m_ModifComp As Boolean
    ''' <summary>
    ''' Object references such as this one stay Nothing until assigned, so use before assignment
    ''' throws a NullReferenceException.
    ''' </summary>
    Private oDossier As ORDER.DOSSIER
    Private m_gestionPoid As Boolean
    Private m_AffichageQteDispoComp As Boolean
    Private m_listeCompo As ArrayList
    Private separatorTrait As String
    Private separatorTraitPointille As String
    Private separatorEspace As String
    Private ocom As ORDER.DOCENTETE
    Private objParameteurEdition As ParametreurReport
    Private objParameteurTicket As ParametreurReport
    Private m_gestionPoidsCalculMontant As Boolean
    ''' <summary>
    ''' A CriteriaOperator left as Nothing applies no filter condition.
    ''' </summary>
    Private filtreSite As DevExpress.Data.Filtering.CriteriaOperator
    Private m_initSite As ORDER.SITE
    Private m_enteteEstValide As Boolean
    Private filtrePrepa As DevExpress.Data.Filtering.CriteriaOperator
    Private m_voirPoidsSurStandard As Boolean

End Class
