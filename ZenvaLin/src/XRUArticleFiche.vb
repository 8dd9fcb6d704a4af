' Declares the designer-held part of a ribbon form: numeric, text and lookup editors, layout items
' that place them, an XPO collection, and a rich text editor with its page-layout ribbon commands,
' plus private fields that hold the form's working state. Every control field is Friend
' WithEvents, so any member of this class declared with Handles on one of them is reconnected
' whenever that field is assigned. The rich text commands reach their editor through
' RichEditBarController1 rather than through handlers. The private fields keep their type defaults
' (False, zero or Nothing) until other members set them, except m_listAllerg, which is created
' here.
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Utils

Imports DevExpress.XtraReports.UI
Imports System.Net.Mail


Imports DevExpress.XtraEditors

Imports DevExpress.XtraRichEdit
Imports Bukimedia.PrestaSharp.Factories
Imports DevExpress.XtraPrinting
Imports ZenvaLin.CO.OldMailService
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Drawing
Imports DalvemexCore
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Filtering.Templates
Imports System.Runtime.CompilerServices
Imports DevExpress.Utils.Extensions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XRUArticleFiche
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A SpinEdit exposes its number through a Decimal Value property, so code that stores it in
    ''' another numeric type must convert it.
    ''' </summary>
    Friend WithEvents art_equivalentPoidsUnitaireSpinEdit As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' Each ItemFor LayoutControlItem wraps one editor and supplies its caption and position, so
    ''' hiding the item hides both the editor and its label.
    ''' </summary>
    Friend WithEvents ItemForart_equivalentPoidsUnitaire As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' An EmptySpaceItem takes up layout room without holding a control, which keeps neighbouring
    ''' items aligned.
    ''' </summary>
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents art_baliseTitreTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents art_metaDescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForart_baliseTitre As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForart_metaDescription As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A LookUpEdit shows its display member but keeps the value member in EditValue, so code
    ''' reading it gets the key, not the visible text.
    ''' </summary>
    Friend WithEvents LkUpTransporteur As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' An XPCollection fetches persistent objects through its session when it is first accessed,
    ''' not when it is constructed.
    ''' </summary>
    Friend WithEvents XpCollTransporteur As DevExpress.Xpo.XPCollection
    Friend WithEvents art_libPeriodeTransporteurTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForart_libPeriodeTransporteur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OngletTexte As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The ribbon command items declared below act on a rich edit control through the bar
    ''' controller, not through direct references to this field.
    ''' </summary>
    Friend WithEvents RichEditControl2 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents LayoutCtlRecette As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The margin, orientation, paper, column, break, line numbering and hyphenation items are
    ''' built-in command items: each one runs its command on the controller's rich edit control and
    ''' enables itself from that control's state.
    ''' </summary>
    Friend WithEvents ChangeSectionPageMarginsItem1 As DevExpress.XtraRichEdit.UI.ChangeSectionPageMarginsItem
    Friend WithEvents SetNormalSectionPageMarginsItem1 As DevExpress.XtraRichEdit.UI.SetNormalSectionPageMarginsItem
    Friend WithEvents SetNarrowSectionPageMarginsItem1 As DevExpress.XtraRichEdit.UI.SetNarrowSectionPageMarginsItem
    Friend WithEvents SetModerateSectionPageMarginsItem1 As DevExpress.XtraRichEdit.UI.SetModerateSectionPageMarginsItem
    Friend WithEvents SetWideSectionPageMarginsItem1 As DevExpress.XtraRichEdit.UI.SetWideSectionPageMarginsItem
    Friend WithEvents ShowPageMarginsSetupFormItem1 As DevExpress.XtraRichEdit.UI.ShowPageMarginsSetupFormItem
    Friend WithEvents ChangeSectionPageOrientationItem1 As DevExpress.XtraRichEdit.UI.ChangeSectionPageOrientationItem
    Friend WithEvents SetPortraitPageOrientationItem1 As DevExpress.XtraRichEdit.UI.SetPortraitPageOrientationItem
    Friend WithEvents SetLandscapePageOrientationItem1 As DevExpress.XtraRichEdit.UI.SetLandscapePageOrientationItem
    Friend WithEvents ChangeSectionPaperKindItem1 As DevExpress.XtraRichEdit.UI.ChangeSectionPaperKindItem
    Friend WithEvents ChangeSectionColumnsItem1 As DevExpress.XtraRichEdit.UI.ChangeSectionColumnsItem
    Friend WithEvents SetSectionOneColumnItem1 As DevExpress.XtraRichEdit.UI.SetSectionOneColumnItem
    Friend WithEvents SetSectionTwoColumnsItem1 As DevExpress.XtraRichEdit.UI.SetSectionTwoColumnsItem
    Friend WithEvents SetSectionThreeColumnsItem1 As DevExpress.XtraRichEdit.UI.SetSectionThreeColumnsItem
    Friend WithEvents ShowColumnsSetupFormItem1 As DevExpress.XtraRichEdit.UI.ShowColumnsSetupFormItem
    Friend WithEvents InsertBreakItem1 As DevExpress.XtraRichEdit.UI.InsertBreakItem
    Friend WithEvents InsertPageBreakItem1 As DevExpress.XtraRichEdit.UI.InsertPageBreakItem
    Friend WithEvents InsertColumnBreakItem1 As DevExpress.XtraRichEdit.UI.InsertColumnBreakItem
    Friend WithEvents InsertSectionBreakNextPageItem1 As DevExpress.XtraRichEdit.UI.InsertSectionBreakNextPageItem
    Friend WithEvents InsertSectionBreakContinuousItem1 As DevExpress.XtraRichEdit.UI.InsertSectionBreakContinuousItem
    Friend WithEvents InsertSectionBreakEvenPageItem1 As DevExpress.XtraRichEdit.UI.InsertSectionBreakEvenPageItem
    Friend WithEvents InsertSectionBreakOddPageItem1 As DevExpress.XtraRichEdit.UI.InsertSectionBreakOddPageItem
    Friend WithEvents ChangeSectionLineNumberingItem1 As DevExpress.XtraRichEdit.UI.ChangeSectionLineNumberingItem
    Friend WithEvents SetSectionLineNumberingNoneItem1 As DevExpress.XtraRichEdit.UI.SetSectionLineNumberingNoneItem
    Friend WithEvents SetSectionLineNumberingContinuousItem1 As DevExpress.XtraRichEdit.UI.SetSectionLineNumberingContinuousItem
    Friend WithEvents SetSectionLineNumberingRestartNewPageItem1 As DevExpress.XtraRichEdit.UI.SetSectionLineNumberingRestartNewPageItem
    Friend WithEvents SetSectionLineNumberingRestartNewSectionItem1 As DevExpress.XtraRichEdit.UI.SetSectionLineNumberingRestartNewSectionItem
    Friend WithEvents ToggleParagraphSuppressLineNumbersItem1 As DevExpress.XtraRichEdit.UI.ToggleParagraphSuppressLineNumbersItem
    Friend WithEvents ShowLineNumberingFormItem1 As DevExpress.XtraRichEdit.UI.ShowLineNumberingFormItem
    Friend WithEvents ChangeHyphenationOptionsItem1 As DevExpress.XtraRichEdit.UI.ChangeHyphenationOptionsItem
    Friend WithEvents SetHyphenateDocumentNoneItem1 As DevExpress.XtraRichEdit.UI.SetHyphenateDocumentNoneItem
    Friend WithEvents SetHyphenateDocumentAutomaticItem1 As DevExpress.XtraRichEdit.UI.SetHyphenateDocumentAutomaticItem
    Friend WithEvents ShowHyphenationOptionsFormItem1 As DevExpress.XtraRichEdit.UI.ShowHyphenationOptionsFormItem
    Friend WithEvents ChangePageColorItem1 As DevExpress.XtraRichEdit.UI.ChangePageColorItem
    ''' <summary>
    ''' The page-layout ribbon page and its groups only arrange the command items; they carry no
    ''' behaviour of their own.
    ''' </summary>
    Friend WithEvents PageLayoutRibbonPage1 As DevExpress.XtraRichEdit.UI.PageLayoutRibbonPage
    Friend WithEvents PageSetupRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.PageSetupRibbonPageGroup
    Friend WithEvents PageBackgroundRibbonPageGroup1 As DevExpress.XtraRichEdit.UI.PageBackgroundRibbonPageGroup
    ''' <summary>
    ''' The bar controller links each registered bar item to its rich edit control, so an item left
    ''' out of the controller does nothing when clicked.
    ''' </summary>
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents art_NbPortionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForart_NbPortion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpacePxAch As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ItemForart_modeCalcul As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' A class-level Dim is Private, so m_new starts False and m_codearticle starts Nothing until
    ''' they are set.
    ''' </summary>
    Dim m_new As Boolean
    Dim m_codearticle As String
    ''' <summary>
    ''' ArrayList is untyped, so items come back as Object and need a cast.
    ''' </summary>
    Dim m_listAllerg As New ArrayList
    ''' <summary>
    ''' objParameteurEdition stays Nothing until it is assigned, so any use of it has to come after
    ''' that assignment.
    ''' </summary>
    Dim objParameteurEdition As ParametreurReport

    Private m_typedoc As Integer

    ''' <summary>
    ''' A CriteriaOperator that is Nothing applies no filter, and this field stays Nothing until it
    ''' is assigned.
    ''' </summary>
    Private filtreArticle As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' Both flags start False and change only when this class sets them.
    ''' </summary>
    Private isCalculTheoEncours As Boolean
    Private btnValidClick As Boolean

    ''' <summary>
    ''' A Decimal keeps base-ten totals exact, with no binary rounding, and this one starts at 0.
    ''' </summary>
    Private TotalCount As Decimal

    ''' <summary>
    ''' m_addCompo starts False, like the other Boolean fields.
    ''' </summary>
    Private m_addCompo As Boolean

End Class
