Partial Class XParamSignatureMail
  Inherits DevExpress.XtraEditors.XtraForm

  'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
  'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
  'Ne la modifiez pas à l'aide de l'éditeur de code.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
    Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
    Dim ReduceOperation1 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
    Dim ReduceOperation2 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
    Dim ReduceOperation3 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
    Dim ReduceOperation4 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
    Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
    Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
    Me.PasteItem1 = New DevExpress.XtraRichEdit.UI.PasteItem()
    Me.CutItem1 = New DevExpress.XtraRichEdit.UI.CutItem()
    Me.CopyItem1 = New DevExpress.XtraRichEdit.UI.CopyItem()
    Me.PasteSpecialItem1 = New DevExpress.XtraRichEdit.UI.PasteSpecialItem()
    Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
    Me.ChangeFontNameItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontNameItem()
    Me.RepositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
    Me.ChangeFontSizeItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontSizeItem()
    Me.RepositoryItemRichEditFontSizeEdit1 = New DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit()
    Me.ToggleFontItalicItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontItalicItem()
    Me.ToggleFontUnderlineItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem()
    Me.ChangeFontColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontColorItem()
    Me.ChangeFontHighlightColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFontHighlightColorItem()
    Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup3 = New DevExpress.XtraBars.BarButtonGroup()
    Me.MakeTextUpperCaseItem1 = New DevExpress.XtraRichEdit.UI.MakeTextUpperCaseItem()
    Me.MakeTextLowerCaseItem1 = New DevExpress.XtraRichEdit.UI.MakeTextLowerCaseItem()
    Me.CapitalizeEachWordCaseItem1 = New DevExpress.XtraRichEdit.UI.CapitalizeEachWordCaseItem()
    Me.ToggleTextCaseItem1 = New DevExpress.XtraRichEdit.UI.ToggleTextCaseItem()
    Me.BarButtonGroup4 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup5 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup6 = New DevExpress.XtraBars.BarButtonGroup()
    Me.ToggleParagraphAlignmentLeftItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentLeftItem()
    Me.ToggleParagraphAlignmentCenterItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentCenterItem()
    Me.ToggleParagraphAlignmentRightItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentRightItem()
    Me.ToggleParagraphAlignmentJustifyItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyItem()
    Me.ToggleParagraphAlignmentArabicJustifyGroupItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentArabicJustifyGroupItem()
    Me.ToggleParagraphAlignmentArabicJustifyItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentArabicJustifyItem()
    Me.ToggleParagraphAlignmentJustifyLowItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyLowItem()
    Me.ToggleParagraphAlignmentJustifyMediumItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyMediumItem()
    Me.ToggleParagraphAlignmentJustifyHighItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyHighItem()
    Me.BarButtonGroup7 = New DevExpress.XtraBars.BarButtonGroup()
    Me.SetSingleParagraphSpacingItem1 = New DevExpress.XtraRichEdit.UI.SetSingleParagraphSpacingItem()
    Me.SetSesquialteralParagraphSpacingItem1 = New DevExpress.XtraRichEdit.UI.SetSesquialteralParagraphSpacingItem()
    Me.SetDoubleParagraphSpacingItem1 = New DevExpress.XtraRichEdit.UI.SetDoubleParagraphSpacingItem()
    Me.ShowLineSpacingFormItem1 = New DevExpress.XtraRichEdit.UI.ShowLineSpacingFormItem()
    Me.AddSpacingBeforeParagraphItem1 = New DevExpress.XtraRichEdit.UI.AddSpacingBeforeParagraphItem()
    Me.RemoveSpacingBeforeParagraphItem1 = New DevExpress.XtraRichEdit.UI.RemoveSpacingBeforeParagraphItem()
    Me.AddSpacingAfterParagraphItem1 = New DevExpress.XtraRichEdit.UI.AddSpacingAfterParagraphItem()
    Me.RemoveSpacingAfterParagraphItem1 = New DevExpress.XtraRichEdit.UI.RemoveSpacingAfterParagraphItem()
    Me.GalleryChangeStyleItem1 = New DevExpress.XtraRichEdit.UI.GalleryChangeStyleItem()
    Me.FindItem1 = New DevExpress.XtraRichEdit.UI.FindItem()
    Me.ReplaceItem1 = New DevExpress.XtraRichEdit.UI.ReplaceItem()
    Me.BarButtonGroup8 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup9 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup10 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup11 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup12 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup13 = New DevExpress.XtraBars.BarButtonGroup()
    Me.ToggleFontBoldItem2 = New DevExpress.XtraRichEdit.UI.ToggleFontBoldItem()
    Me.BarButtonGroup14 = New DevExpress.XtraBars.BarButtonGroup()
    Me.InsertFloatingPictureItem1 = New DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem()
    Me.InsertHyperlinkItem1 = New DevExpress.XtraRichEdit.UI.InsertHyperlinkItem()
    Me.BarButtonGroup17 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarButtonGroup18 = New DevExpress.XtraBars.BarButtonGroup()
    Me.BarBtnValider = New DevExpress.XtraBars.BarButtonItem()
    Me.InsertMergeFieldItem1 = New DevExpress.XtraRichEdit.UI.InsertMergeFieldItem()
    Me.ShowAllFieldCodesItem1 = New DevExpress.XtraRichEdit.UI.ShowAllFieldCodesItem()
    Me.ShowAllFieldResultsItem1 = New DevExpress.XtraRichEdit.UI.ShowAllFieldResultsItem()
    Me.ToggleViewMergedDataItem1 = New DevExpress.XtraRichEdit.UI.ToggleViewMergedDataItem()
    Me.UndoItem1 = New DevExpress.XtraRichEdit.UI.UndoItem()
    Me.RedoItem1 = New DevExpress.XtraRichEdit.UI.RedoItem()
    Me.FileNewItem1 = New DevExpress.XtraRichEdit.UI.FileNewItem()
    Me.FileOpenItem1 = New DevExpress.XtraRichEdit.UI.FileOpenItem()
    Me.FileSaveAsItem1 = New DevExpress.XtraRichEdit.UI.FileSaveAsItem()
    Me.QuickPrintItem1 = New DevExpress.XtraRichEdit.UI.QuickPrintItem()
    Me.PrintItem1 = New DevExpress.XtraRichEdit.UI.PrintItem()
    Me.PrintPreviewItem1 = New DevExpress.XtraRichEdit.UI.PrintPreviewItem()
    Me.EncryptDocumentItem1 = New DevExpress.XtraRichEdit.UI.EncryptDocumentItem()
    Me.ShowDocumentPropertiesFormItem1 = New DevExpress.XtraRichEdit.UI.ShowDocumentPropertiesFormItem()
    Me.InsertPageBreakItem21 = New DevExpress.XtraRichEdit.UI.InsertPageBreakItem2()
    Me.InsertTableItem1 = New DevExpress.XtraRichEdit.UI.InsertTableItem()
    Me.InsertBookmarkItem1 = New DevExpress.XtraRichEdit.UI.InsertBookmarkItem()
    Me.EditPageHeaderItem1 = New DevExpress.XtraRichEdit.UI.EditPageHeaderItem()
    Me.EditPageFooterItem1 = New DevExpress.XtraRichEdit.UI.EditPageFooterItem()
    Me.InsertPageNumberItem1 = New DevExpress.XtraRichEdit.UI.InsertPageNumberItem()
    Me.InsertPageCountItem1 = New DevExpress.XtraRichEdit.UI.InsertPageCountItem()
    Me.InsertTextBoxItem1 = New DevExpress.XtraRichEdit.UI.InsertTextBoxItem()
    Me.InsertSymbolItem1 = New DevExpress.XtraRichEdit.UI.InsertSymbolItem()
    Me.ChangeSectionPageMarginsItem1 = New DevExpress.XtraRichEdit.UI.ChangeSectionPageMarginsItem()
    Me.SetNormalSectionPageMarginsItem1 = New DevExpress.XtraRichEdit.UI.SetNormalSectionPageMarginsItem()
    Me.SetNarrowSectionPageMarginsItem1 = New DevExpress.XtraRichEdit.UI.SetNarrowSectionPageMarginsItem()
    Me.SetModerateSectionPageMarginsItem1 = New DevExpress.XtraRichEdit.UI.SetModerateSectionPageMarginsItem()
    Me.SetWideSectionPageMarginsItem1 = New DevExpress.XtraRichEdit.UI.SetWideSectionPageMarginsItem()
    Me.ShowPageMarginsSetupFormItem1 = New DevExpress.XtraRichEdit.UI.ShowPageMarginsSetupFormItem()
    Me.ChangeSectionPageOrientationItem1 = New DevExpress.XtraRichEdit.UI.ChangeSectionPageOrientationItem()
    Me.SetPortraitPageOrientationItem1 = New DevExpress.XtraRichEdit.UI.SetPortraitPageOrientationItem()
    Me.SetLandscapePageOrientationItem1 = New DevExpress.XtraRichEdit.UI.SetLandscapePageOrientationItem()
    Me.ChangeSectionPaperKindItem1 = New DevExpress.XtraRichEdit.UI.ChangeSectionPaperKindItem()
    Me.ChangeSectionColumnsItem1 = New DevExpress.XtraRichEdit.UI.ChangeSectionColumnsItem()
    Me.SetSectionOneColumnItem1 = New DevExpress.XtraRichEdit.UI.SetSectionOneColumnItem()
    Me.SetSectionTwoColumnsItem1 = New DevExpress.XtraRichEdit.UI.SetSectionTwoColumnsItem()
    Me.SetSectionThreeColumnsItem1 = New DevExpress.XtraRichEdit.UI.SetSectionThreeColumnsItem()
    Me.ShowColumnsSetupFormItem1 = New DevExpress.XtraRichEdit.UI.ShowColumnsSetupFormItem()
    Me.InsertBreakItem1 = New DevExpress.XtraRichEdit.UI.InsertBreakItem()
    Me.InsertPageBreakItem1 = New DevExpress.XtraRichEdit.UI.InsertPageBreakItem()
    Me.InsertColumnBreakItem1 = New DevExpress.XtraRichEdit.UI.InsertColumnBreakItem()
    Me.InsertSectionBreakNextPageItem1 = New DevExpress.XtraRichEdit.UI.InsertSectionBreakNextPageItem()
    Me.InsertSectionBreakContinuousItem1 = New DevExpress.XtraRichEdit.UI.InsertSectionBreakContinuousItem()
    Me.InsertSectionBreakEvenPageItem1 = New DevExpress.XtraRichEdit.UI.InsertSectionBreakEvenPageItem()
    Me.InsertSectionBreakOddPageItem1 = New DevExpress.XtraRichEdit.UI.InsertSectionBreakOddPageItem()
    Me.ChangeSectionLineNumberingItem1 = New DevExpress.XtraRichEdit.UI.ChangeSectionLineNumberingItem()
    Me.SetSectionLineNumberingNoneItem1 = New DevExpress.XtraRichEdit.UI.SetSectionLineNumberingNoneItem()
    Me.SetSectionLineNumberingContinuousItem1 = New DevExpress.XtraRichEdit.UI.SetSectionLineNumberingContinuousItem()
    Me.SetSectionLineNumberingRestartNewPageItem1 = New DevExpress.XtraRichEdit.UI.SetSectionLineNumberingRestartNewPageItem()
    Me.SetSectionLineNumberingRestartNewSectionItem1 = New DevExpress.XtraRichEdit.UI.SetSectionLineNumberingRestartNewSectionItem()
    Me.ToggleParagraphSuppressLineNumbersItem1 = New DevExpress.XtraRichEdit.UI.ToggleParagraphSuppressLineNumbersItem()
    Me.ShowLineNumberingFormItem1 = New DevExpress.XtraRichEdit.UI.ShowLineNumberingFormItem()
    Me.ChangePageColorItem1 = New DevExpress.XtraRichEdit.UI.ChangePageColorItem()
    Me.InsertTableOfContentsItem1 = New DevExpress.XtraRichEdit.UI.InsertTableOfContentsItem()
    Me.UpdateTableOfContentsItem1 = New DevExpress.XtraRichEdit.UI.UpdateTableOfContentsItem()
    Me.AddParagraphsToTableOfContentItem1 = New DevExpress.XtraRichEdit.UI.AddParagraphsToTableOfContentItem()
    Me.SetParagraphHeadingLevelItem1 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem2 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem3 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem4 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem5 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem6 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem7 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem8 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem9 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.SetParagraphHeadingLevelItem10 = New DevExpress.XtraRichEdit.UI.SetParagraphHeadingLevelItem()
    Me.InsertCaptionPlaceholderItem1 = New DevExpress.XtraRichEdit.UI.InsertCaptionPlaceholderItem()
    Me.InsertFiguresCaptionItems1 = New DevExpress.XtraRichEdit.UI.InsertFiguresCaptionItems()
    Me.InsertTablesCaptionItems1 = New DevExpress.XtraRichEdit.UI.InsertTablesCaptionItems()
    Me.InsertEquationsCaptionItems1 = New DevExpress.XtraRichEdit.UI.InsertEquationsCaptionItems()
    Me.InsertTableOfFiguresPlaceholderItem1 = New DevExpress.XtraRichEdit.UI.InsertTableOfFiguresPlaceholderItem()
    Me.InsertTableOfFiguresItems1 = New DevExpress.XtraRichEdit.UI.InsertTableOfFiguresItems()
    Me.InsertTableOfTablesItems1 = New DevExpress.XtraRichEdit.UI.InsertTableOfTablesItems()
    Me.InsertTableOfEquationsItems1 = New DevExpress.XtraRichEdit.UI.InsertTableOfEquationsItems()
    Me.UpdateTableOfFiguresItem1 = New DevExpress.XtraRichEdit.UI.UpdateTableOfFiguresItem()
    Me.CheckSpellingItem1 = New DevExpress.XtraRichEdit.UI.CheckSpellingItem()
    Me.ChangeLanguageItem1 = New DevExpress.XtraRichEdit.UI.ChangeLanguageItem()
    Me.ProtectDocumentItem1 = New DevExpress.XtraRichEdit.UI.ProtectDocumentItem()
    Me.ChangeRangeEditingPermissionsItem1 = New DevExpress.XtraRichEdit.UI.ChangeRangeEditingPermissionsItem()
    Me.UnprotectDocumentItem1 = New DevExpress.XtraRichEdit.UI.UnprotectDocumentItem()
    Me.NewCommentItem1 = New DevExpress.XtraRichEdit.UI.NewCommentItem()
    Me.DeleteCommentsItem1 = New DevExpress.XtraRichEdit.UI.DeleteCommentsItem()
    Me.DeleteOneCommentItem1 = New DevExpress.XtraRichEdit.UI.DeleteOneCommentItem()
    Me.DeleteAllCommentsShownItem1 = New DevExpress.XtraRichEdit.UI.DeleteAllCommentsShownItem()
    Me.DeleteAllCommentsItem1 = New DevExpress.XtraRichEdit.UI.DeleteAllCommentsItem()
    Me.PreviousCommentItem1 = New DevExpress.XtraRichEdit.UI.PreviousCommentItem()
    Me.NextCommentItem1 = New DevExpress.XtraRichEdit.UI.NextCommentItem()
    Me.ChangeCommentItem1 = New DevExpress.XtraRichEdit.UI.ChangeCommentItem()
    Me.ReviewersItem1 = New DevExpress.XtraRichEdit.UI.ReviewersItem()
    Me.ReviewingPaneItem1 = New DevExpress.XtraRichEdit.UI.ReviewingPaneItem()
    Me.SwitchToSimpleViewItem1 = New DevExpress.XtraRichEdit.UI.SwitchToSimpleViewItem()
    Me.SwitchToDraftViewItem1 = New DevExpress.XtraRichEdit.UI.SwitchToDraftViewItem()
    Me.SwitchToPrintLayoutViewItem1 = New DevExpress.XtraRichEdit.UI.SwitchToPrintLayoutViewItem()
    Me.ToggleShowHorizontalRulerItem1 = New DevExpress.XtraRichEdit.UI.ToggleShowHorizontalRulerItem()
    Me.ToggleShowVerticalRulerItem1 = New DevExpress.XtraRichEdit.UI.ToggleShowVerticalRulerItem()
    Me.ZoomOutItem1 = New DevExpress.XtraRichEdit.UI.ZoomOutItem()
    Me.ZoomInItem1 = New DevExpress.XtraRichEdit.UI.ZoomInItem()
    Me.GoToPageHeaderItem1 = New DevExpress.XtraRichEdit.UI.GoToPageHeaderItem()
    Me.GoToPageFooterItem1 = New DevExpress.XtraRichEdit.UI.GoToPageFooterItem()
    Me.GoToNextHeaderFooterItem1 = New DevExpress.XtraRichEdit.UI.GoToNextHeaderFooterItem()
    Me.GoToPreviousHeaderFooterItem1 = New DevExpress.XtraRichEdit.UI.GoToPreviousHeaderFooterItem()
    Me.ToggleLinkToPreviousItem1 = New DevExpress.XtraRichEdit.UI.ToggleLinkToPreviousItem()
    Me.ToggleDifferentFirstPageItem1 = New DevExpress.XtraRichEdit.UI.ToggleDifferentFirstPageItem()
    Me.ToggleDifferentOddAndEvenPagesItem1 = New DevExpress.XtraRichEdit.UI.ToggleDifferentOddAndEvenPagesItem()
    Me.ClosePageHeaderFooterItem1 = New DevExpress.XtraRichEdit.UI.ClosePageHeaderFooterItem()
    Me.ToggleFirstRowItem1 = New DevExpress.XtraRichEdit.UI.ToggleFirstRowItem()
    Me.ToggleLastRowItem1 = New DevExpress.XtraRichEdit.UI.ToggleLastRowItem()
    Me.ToggleBandedRowsItem1 = New DevExpress.XtraRichEdit.UI.ToggleBandedRowsItem()
    Me.ToggleFirstColumnItem1 = New DevExpress.XtraRichEdit.UI.ToggleFirstColumnItem()
    Me.ToggleLastColumnItem1 = New DevExpress.XtraRichEdit.UI.ToggleLastColumnItem()
    Me.ToggleBandedColumnsItem1 = New DevExpress.XtraRichEdit.UI.ToggleBandedColumnsItem()
    Me.GalleryChangeTableStyleItem1 = New DevExpress.XtraRichEdit.UI.GalleryChangeTableStyleItem()
    Me.ChangeTableBorderLineStyleItem1 = New DevExpress.XtraRichEdit.UI.ChangeTableBorderLineStyleItem()
    Me.RepositoryItemBorderLineStyle1 = New DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineStyle()
    Me.ChangeTableBorderLineWeightItem1 = New DevExpress.XtraRichEdit.UI.ChangeTableBorderLineWeightItem()
    Me.RepositoryItemBorderLineWeight1 = New DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineWeight()
    Me.ChangeTableBorderColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeTableBorderColorItem()
    Me.ChangeTableBordersItem1 = New DevExpress.XtraRichEdit.UI.ChangeTableBordersItem()
    Me.ToggleTableCellsBottomBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomBorderItem()
    Me.ToggleTableCellsTopBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopBorderItem()
    Me.ToggleTableCellsLeftBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsLeftBorderItem()
    Me.ToggleTableCellsRightBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsRightBorderItem()
    Me.ResetTableCellsAllBordersItem1 = New DevExpress.XtraRichEdit.UI.ResetTableCellsAllBordersItem()
    Me.ToggleTableCellsAllBordersItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsAllBordersItem()
    Me.ToggleTableCellsOutsideBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsOutsideBorderItem()
    Me.ToggleTableCellsInsideBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideBorderItem()
    Me.ToggleTableCellsInsideHorizontalBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideHorizontalBorderItem()
    Me.ToggleTableCellsInsideVerticalBorderItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideVerticalBorderItem()
    Me.ToggleShowTableGridLinesItem1 = New DevExpress.XtraRichEdit.UI.ToggleShowTableGridLinesItem()
    Me.ChangeTableCellsShadingItem1 = New DevExpress.XtraRichEdit.UI.ChangeTableCellsShadingItem()
    Me.SelectTableElementsItem1 = New DevExpress.XtraRichEdit.UI.SelectTableElementsItem()
    Me.SelectTableCellItem1 = New DevExpress.XtraRichEdit.UI.SelectTableCellItem()
    Me.SelectTableColumnItem1 = New DevExpress.XtraRichEdit.UI.SelectTableColumnItem()
    Me.SelectTableRowItem1 = New DevExpress.XtraRichEdit.UI.SelectTableRowItem()
    Me.SelectTableItem1 = New DevExpress.XtraRichEdit.UI.SelectTableItem()
    Me.ShowTablePropertiesFormItem1 = New DevExpress.XtraRichEdit.UI.ShowTablePropertiesFormItem()
    Me.DeleteTableElementsItem1 = New DevExpress.XtraRichEdit.UI.DeleteTableElementsItem()
    Me.ShowDeleteTableCellsFormItem1 = New DevExpress.XtraRichEdit.UI.ShowDeleteTableCellsFormItem()
    Me.DeleteTableColumnsItem1 = New DevExpress.XtraRichEdit.UI.DeleteTableColumnsItem()
    Me.DeleteTableRowsItem1 = New DevExpress.XtraRichEdit.UI.DeleteTableRowsItem()
    Me.DeleteTableItem1 = New DevExpress.XtraRichEdit.UI.DeleteTableItem()
    Me.InsertTableRowAboveItem1 = New DevExpress.XtraRichEdit.UI.InsertTableRowAboveItem()
    Me.InsertTableRowBelowItem1 = New DevExpress.XtraRichEdit.UI.InsertTableRowBelowItem()
    Me.InsertTableColumnToLeftItem1 = New DevExpress.XtraRichEdit.UI.InsertTableColumnToLeftItem()
    Me.InsertTableColumnToRightItem1 = New DevExpress.XtraRichEdit.UI.InsertTableColumnToRightItem()
    Me.MergeTableCellsItem1 = New DevExpress.XtraRichEdit.UI.MergeTableCellsItem()
    Me.ShowSplitTableCellsForm1 = New DevExpress.XtraRichEdit.UI.ShowSplitTableCellsForm()
    Me.SplitTableItem1 = New DevExpress.XtraRichEdit.UI.SplitTableItem()
    Me.ToggleTableAutoFitItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableAutoFitItem()
    Me.ToggleTableAutoFitContentsItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableAutoFitContentsItem()
    Me.ToggleTableAutoFitWindowItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableAutoFitWindowItem()
    Me.ToggleTableFixedColumnWidthItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableFixedColumnWidthItem()
    Me.ToggleTableCellsTopLeftAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopLeftAlignmentItem()
    Me.ToggleTableCellsMiddleLeftAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleLeftAlignmentItem()
    Me.ToggleTableCellsBottomLeftAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomLeftAlignmentItem()
    Me.ToggleTableCellsTopCenterAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopCenterAlignmentItem()
    Me.ToggleTableCellsMiddleCenterAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleCenterAlignmentItem()
    Me.ToggleTableCellsBottomCenterAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomCenterAlignmentItem()
    Me.ToggleTableCellsTopRightAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopRightAlignmentItem()
    Me.ToggleTableCellsMiddleRightAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleRightAlignmentItem()
    Me.ToggleTableCellsBottomRightAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomRightAlignmentItem()
    Me.ShowTableOptionsFormItem1 = New DevExpress.XtraRichEdit.UI.ShowTableOptionsFormItem()
    Me.ChangeFloatingObjectFillColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFloatingObjectFillColorItem()
    Me.ChangeFloatingObjectOutlineColorItem1 = New DevExpress.XtraRichEdit.UI.ChangeFloatingObjectOutlineColorItem()
    Me.ChangeFloatingObjectOutlineWeightItem1 = New DevExpress.XtraRichEdit.UI.ChangeFloatingObjectOutlineWeightItem()
    Me.RepositoryItemFloatingObjectOutlineWeight1 = New DevExpress.XtraRichEdit.Forms.Design.RepositoryItemFloatingObjectOutlineWeight()
    Me.ChangeFloatingObjectTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.ChangeFloatingObjectTextWrapTypeItem()
    Me.SetFloatingObjectInlineTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectInlineTextWrapTypeItem()
    Me.SetFloatingObjectSquareTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectSquareTextWrapTypeItem()
    Me.SetFloatingObjectTightTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectTightTextWrapTypeItem()
    Me.SetFloatingObjectThroughTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectThroughTextWrapTypeItem()
    Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectTopAndBottomTextWrapTypeItem()
    Me.SetFloatingObjectBehindTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectBehindTextWrapTypeItem()
    Me.SetFloatingObjectInFrontOfTextWrapTypeItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectInFrontOfTextWrapTypeItem()
    Me.ChangeFloatingObjectAlignmentItem1 = New DevExpress.XtraRichEdit.UI.ChangeFloatingObjectAlignmentItem()
    Me.SetFloatingObjectTopLeftAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectTopLeftAlignmentItem()
    Me.SetFloatingObjectTopCenterAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectTopCenterAlignmentItem()
    Me.SetFloatingObjectTopRightAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectTopRightAlignmentItem()
    Me.SetFloatingObjectMiddleLeftAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectMiddleLeftAlignmentItem()
    Me.SetFloatingObjectMiddleCenterAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectMiddleCenterAlignmentItem()
    Me.SetFloatingObjectMiddleRightAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectMiddleRightAlignmentItem()
    Me.SetFloatingObjectBottomLeftAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectBottomLeftAlignmentItem()
    Me.SetFloatingObjectBottomCenterAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectBottomCenterAlignmentItem()
    Me.SetFloatingObjectBottomRightAlignmentItem1 = New DevExpress.XtraRichEdit.UI.SetFloatingObjectBottomRightAlignmentItem()
    Me.FloatingObjectBringForwardSubItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectBringForwardSubItem()
    Me.FloatingObjectBringForwardItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectBringForwardItem()
    Me.FloatingObjectBringToFrontItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectBringToFrontItem()
    Me.FloatingObjectBringInFrontOfTextItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectBringInFrontOfTextItem()
    Me.FloatingObjectSendBackwardSubItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectSendBackwardSubItem()
    Me.FloatingObjectSendBackwardItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectSendBackwardItem()
    Me.FloatingObjectSendToBackItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectSendToBackItem()
    Me.FloatingObjectSendBehindTextItem1 = New DevExpress.XtraRichEdit.UI.FloatingObjectSendBehindTextItem()
    Me.BarBtnFermer = New DevExpress.XtraBars.BarButtonItem()
    Me.HomeRibbonPage1 = New DevExpress.XtraRichEdit.UI.HomeRibbonPage()
    Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
    Me.FontRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.FontRibbonPageGroup()
    Me.ParagraphRibbonPageGroup1 = New DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup()
    Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
    Me.RichEditBarController1 = New DevExpress.XtraRichEdit.UI.RichEditBarController(Me.components)
    Me.ToggleFontBoldItem1 = New DevExpress.XtraRichEdit.UI.ToggleFontBoldItem()
    Me.ClearFormattingItem1 = New DevExpress.XtraRichEdit.UI.ClearFormattingItem()
    Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
    CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemBorderLineStyle1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemBorderLineWeight1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemFloatingObjectOutlineWeight1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RichEditBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'RichEditControl1
    '
    Me.RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
    Me.RichEditControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.RichEditControl1.LayoutUnit = DevExpress.XtraRichEdit.DocumentLayoutUnit.Pixel
    Me.RichEditControl1.Location = New System.Drawing.Point(0, 96)
    Me.RichEditControl1.MenuManager = Me.RibbonControl1
    Me.RichEditControl1.Name = "RichEditControl1"
    Me.RichEditControl1.Options.Bookmarks.Visibility = DevExpress.XtraRichEdit.RichEditBookmarkVisibility.Hidden
    Me.RichEditControl1.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
    Me.RichEditControl1.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
    Me.RichEditControl1.Size = New System.Drawing.Size(698, 264)
    Me.RichEditControl1.TabIndex = 75
    Me.RichEditControl1.Text = "RichEditControl1"
    Me.RichEditControl1.Unit = DevExpress.Office.DocumentUnit.Centimeter
    '
    'RibbonControl1
    '
    Me.RibbonControl1.ExpandCollapseItem.Id = 0
    Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.PasteItem1, Me.CutItem1, Me.CopyItem1, Me.PasteSpecialItem1, Me.BarButtonGroup1, Me.ChangeFontNameItem1, Me.ChangeFontSizeItem1, Me.BarButtonGroup2, Me.ToggleFontItalicItem1, Me.ToggleFontUnderlineItem1, Me.BarButtonGroup3, Me.ChangeFontColorItem1, Me.ChangeFontHighlightColorItem1, Me.MakeTextUpperCaseItem1, Me.MakeTextLowerCaseItem1, Me.CapitalizeEachWordCaseItem1, Me.ToggleTextCaseItem1, Me.BarButtonGroup4, Me.BarButtonGroup5, Me.BarButtonGroup6, Me.ToggleParagraphAlignmentLeftItem1, Me.ToggleParagraphAlignmentCenterItem1, Me.ToggleParagraphAlignmentRightItem1, Me.ToggleParagraphAlignmentJustifyItem1, Me.ToggleParagraphAlignmentArabicJustifyGroupItem1, Me.ToggleParagraphAlignmentArabicJustifyItem1, Me.ToggleParagraphAlignmentJustifyLowItem1, Me.ToggleParagraphAlignmentJustifyMediumItem1, Me.ToggleParagraphAlignmentJustifyHighItem1, Me.BarButtonGroup7, Me.SetSingleParagraphSpacingItem1, Me.SetSesquialteralParagraphSpacingItem1, Me.SetDoubleParagraphSpacingItem1, Me.ShowLineSpacingFormItem1, Me.AddSpacingBeforeParagraphItem1, Me.RemoveSpacingBeforeParagraphItem1, Me.AddSpacingAfterParagraphItem1, Me.RemoveSpacingAfterParagraphItem1, Me.GalleryChangeStyleItem1, Me.FindItem1, Me.ReplaceItem1, Me.BarButtonGroup8, Me.BarButtonGroup9, Me.BarButtonGroup10, Me.BarButtonGroup11, Me.BarButtonGroup12, Me.BarButtonGroup13, Me.ToggleFontBoldItem2, Me.BarButtonGroup14, Me.BarButtonGroup17, Me.BarButtonGroup18, Me.BarBtnValider, Me.InsertMergeFieldItem1, Me.ShowAllFieldCodesItem1, Me.ShowAllFieldResultsItem1, Me.ToggleViewMergedDataItem1, Me.UndoItem1, Me.RedoItem1, Me.FileNewItem1, Me.FileOpenItem1, Me.FileSaveAsItem1, Me.QuickPrintItem1, Me.PrintItem1, Me.PrintPreviewItem1, Me.EncryptDocumentItem1, Me.ShowDocumentPropertiesFormItem1, Me.InsertPageBreakItem21, Me.InsertTableItem1, Me.InsertFloatingPictureItem1, Me.InsertBookmarkItem1, Me.InsertHyperlinkItem1, Me.EditPageHeaderItem1, Me.EditPageFooterItem1, Me.InsertPageNumberItem1, Me.InsertPageCountItem1, Me.InsertTextBoxItem1, Me.InsertSymbolItem1, Me.ChangeSectionPageMarginsItem1, Me.SetNormalSectionPageMarginsItem1, Me.SetNarrowSectionPageMarginsItem1, Me.SetModerateSectionPageMarginsItem1, Me.SetWideSectionPageMarginsItem1, Me.ShowPageMarginsSetupFormItem1, Me.ChangeSectionPageOrientationItem1, Me.SetPortraitPageOrientationItem1, Me.SetLandscapePageOrientationItem1, Me.ChangeSectionPaperKindItem1, Me.ChangeSectionColumnsItem1, Me.SetSectionOneColumnItem1, Me.SetSectionTwoColumnsItem1, Me.SetSectionThreeColumnsItem1, Me.ShowColumnsSetupFormItem1, Me.InsertBreakItem1, Me.InsertPageBreakItem1, Me.InsertColumnBreakItem1, Me.InsertSectionBreakNextPageItem1, Me.InsertSectionBreakContinuousItem1, Me.InsertSectionBreakEvenPageItem1, Me.InsertSectionBreakOddPageItem1, Me.ChangeSectionLineNumberingItem1, Me.SetSectionLineNumberingNoneItem1, Me.SetSectionLineNumberingContinuousItem1, Me.SetSectionLineNumberingRestartNewPageItem1, Me.SetSectionLineNumberingRestartNewSectionItem1, Me.ToggleParagraphSuppressLineNumbersItem1, Me.ShowLineNumberingFormItem1, Me.ChangePageColorItem1, Me.InsertTableOfContentsItem1, Me.UpdateTableOfContentsItem1, Me.AddParagraphsToTableOfContentItem1, Me.SetParagraphHeadingLevelItem1, Me.SetParagraphHeadingLevelItem2, Me.SetParagraphHeadingLevelItem3, Me.SetParagraphHeadingLevelItem4, Me.SetParagraphHeadingLevelItem5, Me.SetParagraphHeadingLevelItem6, Me.SetParagraphHeadingLevelItem7, Me.SetParagraphHeadingLevelItem8, Me.SetParagraphHeadingLevelItem9, Me.SetParagraphHeadingLevelItem10, Me.InsertCaptionPlaceholderItem1, Me.InsertFiguresCaptionItems1, Me.InsertTablesCaptionItems1, Me.InsertEquationsCaptionItems1, Me.InsertTableOfFiguresPlaceholderItem1, Me.InsertTableOfFiguresItems1, Me.InsertTableOfTablesItems1, Me.InsertTableOfEquationsItems1, Me.UpdateTableOfFiguresItem1, Me.CheckSpellingItem1, Me.ChangeLanguageItem1, Me.ProtectDocumentItem1, Me.ChangeRangeEditingPermissionsItem1, Me.UnprotectDocumentItem1, Me.NewCommentItem1, Me.DeleteCommentsItem1, Me.DeleteOneCommentItem1, Me.DeleteAllCommentsShownItem1, Me.DeleteAllCommentsItem1, Me.PreviousCommentItem1, Me.NextCommentItem1, Me.ChangeCommentItem1, Me.ReviewersItem1, Me.ReviewingPaneItem1, Me.SwitchToSimpleViewItem1, Me.SwitchToDraftViewItem1, Me.SwitchToPrintLayoutViewItem1, Me.ToggleShowHorizontalRulerItem1, Me.ToggleShowVerticalRulerItem1, Me.ZoomOutItem1, Me.ZoomInItem1, Me.GoToPageHeaderItem1, Me.GoToPageFooterItem1, Me.GoToNextHeaderFooterItem1, Me.GoToPreviousHeaderFooterItem1, Me.ToggleLinkToPreviousItem1, Me.ToggleDifferentFirstPageItem1, Me.ToggleDifferentOddAndEvenPagesItem1, Me.ClosePageHeaderFooterItem1, Me.ToggleFirstRowItem1, Me.ToggleLastRowItem1, Me.ToggleBandedRowsItem1, Me.ToggleFirstColumnItem1, Me.ToggleLastColumnItem1, Me.ToggleBandedColumnsItem1, Me.GalleryChangeTableStyleItem1, Me.ChangeTableBorderLineStyleItem1, Me.ChangeTableBorderLineWeightItem1, Me.ChangeTableBorderColorItem1, Me.ChangeTableBordersItem1, Me.ToggleTableCellsBottomBorderItem1, Me.ToggleTableCellsTopBorderItem1, Me.ToggleTableCellsLeftBorderItem1, Me.ToggleTableCellsRightBorderItem1, Me.ResetTableCellsAllBordersItem1, Me.ToggleTableCellsAllBordersItem1, Me.ToggleTableCellsOutsideBorderItem1, Me.ToggleTableCellsInsideBorderItem1, Me.ToggleTableCellsInsideHorizontalBorderItem1, Me.ToggleTableCellsInsideVerticalBorderItem1, Me.ToggleShowTableGridLinesItem1, Me.ChangeTableCellsShadingItem1, Me.SelectTableElementsItem1, Me.SelectTableCellItem1, Me.SelectTableColumnItem1, Me.SelectTableRowItem1, Me.SelectTableItem1, Me.ShowTablePropertiesFormItem1, Me.DeleteTableElementsItem1, Me.ShowDeleteTableCellsFormItem1, Me.DeleteTableColumnsItem1, Me.DeleteTableRowsItem1, Me.DeleteTableItem1, Me.InsertTableRowAboveItem1, Me.InsertTableRowBelowItem1, Me.InsertTableColumnToLeftItem1, Me.InsertTableColumnToRightItem1, Me.MergeTableCellsItem1, Me.ShowSplitTableCellsForm1, Me.SplitTableItem1, Me.ToggleTableAutoFitItem1, Me.ToggleTableAutoFitContentsItem1, Me.ToggleTableAutoFitWindowItem1, Me.ToggleTableFixedColumnWidthItem1, Me.ToggleTableCellsTopLeftAlignmentItem1, Me.ToggleTableCellsMiddleLeftAlignmentItem1, Me.ToggleTableCellsBottomLeftAlignmentItem1, Me.ToggleTableCellsTopCenterAlignmentItem1, Me.ToggleTableCellsMiddleCenterAlignmentItem1, Me.ToggleTableCellsBottomCenterAlignmentItem1, Me.ToggleTableCellsTopRightAlignmentItem1, Me.ToggleTableCellsMiddleRightAlignmentItem1, Me.ToggleTableCellsBottomRightAlignmentItem1, Me.ShowTableOptionsFormItem1, Me.ChangeFloatingObjectFillColorItem1, Me.ChangeFloatingObjectOutlineColorItem1, Me.ChangeFloatingObjectOutlineWeightItem1, Me.ChangeFloatingObjectTextWrapTypeItem1, Me.SetFloatingObjectInlineTextWrapTypeItem1, Me.SetFloatingObjectSquareTextWrapTypeItem1, Me.SetFloatingObjectTightTextWrapTypeItem1, Me.SetFloatingObjectThroughTextWrapTypeItem1, Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1, Me.SetFloatingObjectBehindTextWrapTypeItem1, Me.SetFloatingObjectInFrontOfTextWrapTypeItem1, Me.ChangeFloatingObjectAlignmentItem1, Me.SetFloatingObjectTopLeftAlignmentItem1, Me.SetFloatingObjectTopCenterAlignmentItem1, Me.SetFloatingObjectTopRightAlignmentItem1, Me.SetFloatingObjectMiddleLeftAlignmentItem1, Me.SetFloatingObjectMiddleCenterAlignmentItem1, Me.SetFloatingObjectMiddleRightAlignmentItem1, Me.SetFloatingObjectBottomLeftAlignmentItem1, Me.SetFloatingObjectBottomCenterAlignmentItem1, Me.SetFloatingObjectBottomRightAlignmentItem1, Me.FloatingObjectBringForwardSubItem1, Me.FloatingObjectBringForwardItem1, Me.FloatingObjectBringToFrontItem1, Me.FloatingObjectBringInFrontOfTextItem1, Me.FloatingObjectSendBackwardSubItem1, Me.FloatingObjectSendBackwardItem1, Me.FloatingObjectSendToBackItem1, Me.FloatingObjectSendBehindTextItem1, Me.BarBtnFermer})
    Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
    Me.RibbonControl1.MaxItemId = 291
    Me.RibbonControl1.Name = "RibbonControl1"
    Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.HomeRibbonPage1})
    Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemFontEdit1, Me.RepositoryItemRichEditFontSizeEdit1, Me.RepositoryItemBorderLineStyle1, Me.RepositoryItemBorderLineWeight1, Me.RepositoryItemFloatingObjectOutlineWeight1})
    Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
    Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
    Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
    Me.RibbonControl1.ShowToolbarCustomizeItem = False
    Me.RibbonControl1.Size = New System.Drawing.Size(698, 96)
    Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
    Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
    '
    'PasteItem1
    '
    Me.PasteItem1.Id = 8
    Me.PasteItem1.Name = "PasteItem1"
    '
    'CutItem1
    '
    Me.CutItem1.Id = 9
    Me.CutItem1.Name = "CutItem1"
    '
    'CopyItem1
    '
    Me.CopyItem1.Id = 10
    Me.CopyItem1.Name = "CopyItem1"
    '
    'PasteSpecialItem1
    '
    Me.PasteSpecialItem1.Id = 11
    Me.PasteSpecialItem1.Name = "PasteSpecialItem1"
    '
    'BarButtonGroup1
    '
    Me.BarButtonGroup1.Id = 1
    Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontNameItem1, "FF")
    Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontSizeItem1)
    Me.BarButtonGroup1.ItemLinks.Add(Me.ToggleFontItalicItem1)
    Me.BarButtonGroup1.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
    Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontColorItem1, "FC")
    Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontHighlightColorItem1, "I")
    Me.BarButtonGroup1.Name = "BarButtonGroup1"
    Me.BarButtonGroup1.Tag = "{97BBE334-159B-44d9-A168-0411957565E8}"
    '
    'ChangeFontNameItem1
    '
    Me.ChangeFontNameItem1.Edit = Me.RepositoryItemFontEdit1
    Me.ChangeFontNameItem1.Id = 12
    Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
    '
    'RepositoryItemFontEdit1
    '
    Me.RepositoryItemFontEdit1.AutoHeight = False
    Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
    '
    'ChangeFontSizeItem1
    '
    Me.ChangeFontSizeItem1.Edit = Me.RepositoryItemRichEditFontSizeEdit1
    Me.ChangeFontSizeItem1.Id = 13
    Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
    '
    'RepositoryItemRichEditFontSizeEdit1
    '
    Me.RepositoryItemRichEditFontSizeEdit1.AutoHeight = False
    Me.RepositoryItemRichEditFontSizeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemRichEditFontSizeEdit1.Control = Me.RichEditControl1
    Me.RepositoryItemRichEditFontSizeEdit1.Name = "RepositoryItemRichEditFontSizeEdit1"
    '
    'ToggleFontItalicItem1
    '
    Me.ToggleFontItalicItem1.Id = 17
    Me.ToggleFontItalicItem1.Name = "ToggleFontItalicItem1"
    '
    'ToggleFontUnderlineItem1
    '
    Me.ToggleFontUnderlineItem1.Id = 18
    Me.ToggleFontUnderlineItem1.Name = "ToggleFontUnderlineItem1"
    '
    'ChangeFontColorItem1
    '
    Me.ChangeFontColorItem1.Id = 24
    Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
    '
    'ChangeFontHighlightColorItem1
    '
    Me.ChangeFontHighlightColorItem1.Id = 25
    Me.ChangeFontHighlightColorItem1.Name = "ChangeFontHighlightColorItem1"
    '
    'BarButtonGroup2
    '
    Me.BarButtonGroup2.Id = 2
    Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontItalicItem1)
    Me.BarButtonGroup2.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
    Me.BarButtonGroup2.Name = "BarButtonGroup2"
    Me.BarButtonGroup2.Tag = "{433DA7F0-03E2-4650-9DB5-66DD92D16E39}"
    '
    'BarButtonGroup3
    '
    Me.BarButtonGroup3.Id = 3
    Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontColorItem1, "FC")
    Me.BarButtonGroup3.ItemLinks.Add(Me.ChangeFontHighlightColorItem1, "I")
    Me.BarButtonGroup3.Name = "BarButtonGroup3"
    Me.BarButtonGroup3.Tag = "{DF8C5334-EDE3-47c9-A42C-FE9A9247E180}"
    '
    'MakeTextUpperCaseItem1
    '
    Me.MakeTextUpperCaseItem1.Id = 27
    Me.MakeTextUpperCaseItem1.Name = "MakeTextUpperCaseItem1"
    '
    'MakeTextLowerCaseItem1
    '
    Me.MakeTextLowerCaseItem1.Id = 28
    Me.MakeTextLowerCaseItem1.Name = "MakeTextLowerCaseItem1"
    '
    'CapitalizeEachWordCaseItem1
    '
    Me.CapitalizeEachWordCaseItem1.Id = 29
    Me.CapitalizeEachWordCaseItem1.Name = "CapitalizeEachWordCaseItem1"
    '
    'ToggleTextCaseItem1
    '
    Me.ToggleTextCaseItem1.Id = 30
    Me.ToggleTextCaseItem1.Name = "ToggleTextCaseItem1"
    '
    'BarButtonGroup4
    '
    Me.BarButtonGroup4.Id = 4
    Me.BarButtonGroup4.Name = "BarButtonGroup4"
    Me.BarButtonGroup4.Tag = "{0B3A7A43-3079-4ce0-83A8-3789F5F6DC9F}"
    '
    'BarButtonGroup5
    '
    Me.BarButtonGroup5.Id = 5
    Me.BarButtonGroup5.Name = "BarButtonGroup5"
    Me.BarButtonGroup5.Tag = "{4747D5AB-2BEB-4ea6-9A1D-8E4FB36F1B40}"
    '
    'BarButtonGroup6
    '
    Me.BarButtonGroup6.Id = 6
    Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem1, "AL")
    Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem1, "AC")
    Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem1, "AR")
    Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem1, "AJ")
    Me.BarButtonGroup6.ItemLinks.Add(Me.ToggleParagraphAlignmentArabicJustifyGroupItem1)
    Me.BarButtonGroup6.Name = "BarButtonGroup6"
    Me.BarButtonGroup6.Tag = "{8E89E775-996E-49a0-AADA-DE338E34732E}"
    '
    'ToggleParagraphAlignmentLeftItem1
    '
    Me.ToggleParagraphAlignmentLeftItem1.Id = 44
    Me.ToggleParagraphAlignmentLeftItem1.Name = "ToggleParagraphAlignmentLeftItem1"
    '
    'ToggleParagraphAlignmentCenterItem1
    '
    Me.ToggleParagraphAlignmentCenterItem1.Id = 45
    Me.ToggleParagraphAlignmentCenterItem1.Name = "ToggleParagraphAlignmentCenterItem1"
    '
    'ToggleParagraphAlignmentRightItem1
    '
    Me.ToggleParagraphAlignmentRightItem1.Id = 46
    Me.ToggleParagraphAlignmentRightItem1.Name = "ToggleParagraphAlignmentRightItem1"
    '
    'ToggleParagraphAlignmentJustifyItem1
    '
    Me.ToggleParagraphAlignmentJustifyItem1.Id = 47
    Me.ToggleParagraphAlignmentJustifyItem1.Name = "ToggleParagraphAlignmentJustifyItem1"
    '
    'ToggleParagraphAlignmentArabicJustifyGroupItem1
    '
    Me.ToggleParagraphAlignmentArabicJustifyGroupItem1.Id = 48
    Me.ToggleParagraphAlignmentArabicJustifyGroupItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ToggleParagraphAlignmentArabicJustifyItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "AJ", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphAlignmentJustifyLowItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphAlignmentJustifyMediumItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphAlignmentJustifyHighItem1)})
    Me.ToggleParagraphAlignmentArabicJustifyGroupItem1.Name = "ToggleParagraphAlignmentArabicJustifyGroupItem1"
    '
    'ToggleParagraphAlignmentArabicJustifyItem1
    '
    Me.ToggleParagraphAlignmentArabicJustifyItem1.Id = 49
    Me.ToggleParagraphAlignmentArabicJustifyItem1.Name = "ToggleParagraphAlignmentArabicJustifyItem1"
    '
    'ToggleParagraphAlignmentJustifyLowItem1
    '
    Me.ToggleParagraphAlignmentJustifyLowItem1.Id = 50
    Me.ToggleParagraphAlignmentJustifyLowItem1.Name = "ToggleParagraphAlignmentJustifyLowItem1"
    '
    'ToggleParagraphAlignmentJustifyMediumItem1
    '
    Me.ToggleParagraphAlignmentJustifyMediumItem1.Id = 51
    Me.ToggleParagraphAlignmentJustifyMediumItem1.Name = "ToggleParagraphAlignmentJustifyMediumItem1"
    '
    'ToggleParagraphAlignmentJustifyHighItem1
    '
    Me.ToggleParagraphAlignmentJustifyHighItem1.Id = 52
    Me.ToggleParagraphAlignmentJustifyHighItem1.Name = "ToggleParagraphAlignmentJustifyHighItem1"
    '
    'BarButtonGroup7
    '
    Me.BarButtonGroup7.Id = 7
    Me.BarButtonGroup7.Name = "BarButtonGroup7"
    Me.BarButtonGroup7.Tag = "{9A8DEAD8-3890-4857-A395-EC625FD02217}"
    '
    'SetSingleParagraphSpacingItem1
    '
    Me.SetSingleParagraphSpacingItem1.Id = 57
    Me.SetSingleParagraphSpacingItem1.Name = "SetSingleParagraphSpacingItem1"
    '
    'SetSesquialteralParagraphSpacingItem1
    '
    Me.SetSesquialteralParagraphSpacingItem1.Id = 58
    Me.SetSesquialteralParagraphSpacingItem1.Name = "SetSesquialteralParagraphSpacingItem1"
    '
    'SetDoubleParagraphSpacingItem1
    '
    Me.SetDoubleParagraphSpacingItem1.Id = 59
    Me.SetDoubleParagraphSpacingItem1.Name = "SetDoubleParagraphSpacingItem1"
    '
    'ShowLineSpacingFormItem1
    '
    Me.ShowLineSpacingFormItem1.Id = 60
    Me.ShowLineSpacingFormItem1.Name = "ShowLineSpacingFormItem1"
    '
    'AddSpacingBeforeParagraphItem1
    '
    Me.AddSpacingBeforeParagraphItem1.Id = 61
    Me.AddSpacingBeforeParagraphItem1.Name = "AddSpacingBeforeParagraphItem1"
    '
    'RemoveSpacingBeforeParagraphItem1
    '
    Me.RemoveSpacingBeforeParagraphItem1.Id = 62
    Me.RemoveSpacingBeforeParagraphItem1.Name = "RemoveSpacingBeforeParagraphItem1"
    '
    'AddSpacingAfterParagraphItem1
    '
    Me.AddSpacingAfterParagraphItem1.Id = 63
    Me.AddSpacingAfterParagraphItem1.Name = "AddSpacingAfterParagraphItem1"
    '
    'RemoveSpacingAfterParagraphItem1
    '
    Me.RemoveSpacingAfterParagraphItem1.Id = 64
    Me.RemoveSpacingAfterParagraphItem1.Name = "RemoveSpacingAfterParagraphItem1"
    '
    'GalleryChangeStyleItem1
    '
    Me.GalleryChangeStyleItem1.Gallery.ColumnCount = 10
    Me.GalleryChangeStyleItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
    Me.GalleryChangeStyleItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
    Me.GalleryChangeStyleItem1.Id = 66
    Me.GalleryChangeStyleItem1.Name = "GalleryChangeStyleItem1"
    '
    'FindItem1
    '
    Me.FindItem1.Id = 67
    Me.FindItem1.Name = "FindItem1"
    '
    'ReplaceItem1
    '
    Me.ReplaceItem1.Id = 68
    Me.ReplaceItem1.Name = "ReplaceItem1"
    '
    'BarButtonGroup8
    '
    Me.BarButtonGroup8.Id = 69
    Me.BarButtonGroup8.Name = "BarButtonGroup8"
    Me.BarButtonGroup8.Tag = "{0B3A7A43-3079-4ce0-83A8-3789F5F6DC9F}"
    '
    'BarButtonGroup9
    '
    Me.BarButtonGroup9.Id = 70
    Me.BarButtonGroup9.Name = "BarButtonGroup9"
    Me.BarButtonGroup9.Tag = "{4747D5AB-2BEB-4ea6-9A1D-8E4FB36F1B40}"
    '
    'BarButtonGroup10
    '
    Me.BarButtonGroup10.Id = 71
    Me.BarButtonGroup10.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem1, "AL")
    Me.BarButtonGroup10.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem1, "AC")
    Me.BarButtonGroup10.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem1, "AR")
    Me.BarButtonGroup10.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem1, "AJ")
    Me.BarButtonGroup10.ItemLinks.Add(Me.ToggleParagraphAlignmentArabicJustifyGroupItem1)
    Me.BarButtonGroup10.Name = "BarButtonGroup10"
    Me.BarButtonGroup10.Tag = "{8E89E775-996E-49a0-AADA-DE338E34732E}"
    '
    'BarButtonGroup11
    '
    Me.BarButtonGroup11.Id = 72
    Me.BarButtonGroup11.Name = "BarButtonGroup11"
    Me.BarButtonGroup11.Tag = "{9A8DEAD8-3890-4857-A395-EC625FD02217}"
    '
    'BarButtonGroup12
    '
    Me.BarButtonGroup12.Id = 82
    Me.BarButtonGroup12.ItemLinks.Add(Me.ChangeFontNameItem1, "FF")
    Me.BarButtonGroup12.ItemLinks.Add(Me.ChangeFontSizeItem1)
    Me.BarButtonGroup12.Name = "BarButtonGroup12"
    Me.BarButtonGroup12.Tag = "{97BBE334-159B-44d9-A168-0411957565E8}"
    '
    'BarButtonGroup13
    '
    Me.BarButtonGroup13.Id = 83
    Me.BarButtonGroup13.ItemLinks.Add(Me.ToggleFontBoldItem2)
    Me.BarButtonGroup13.ItemLinks.Add(Me.ToggleFontItalicItem1)
    Me.BarButtonGroup13.ItemLinks.Add(Me.ToggleFontUnderlineItem1)
    Me.BarButtonGroup13.Name = "BarButtonGroup13"
    Me.BarButtonGroup13.Tag = "{433DA7F0-03E2-4650-9DB5-66DD92D16E39}"
    '
    'ToggleFontBoldItem2
    '
    Me.ToggleFontBoldItem2.Id = 89
    Me.ToggleFontBoldItem2.Name = "ToggleFontBoldItem2"
    '
    'BarButtonGroup14
    '
    Me.BarButtonGroup14.Id = 84
    Me.BarButtonGroup14.ItemLinks.Add(Me.ChangeFontColorItem1, "FC")
    Me.BarButtonGroup14.ItemLinks.Add(Me.ChangeFontHighlightColorItem1, "I")
    Me.BarButtonGroup14.ItemLinks.Add(Me.InsertFloatingPictureItem1)
    Me.BarButtonGroup14.ItemLinks.Add(Me.InsertHyperlinkItem1, "I")
    Me.BarButtonGroup14.Name = "BarButtonGroup14"
    Me.BarButtonGroup14.Tag = "{DF8C5334-EDE3-47c9-A42C-FE9A9247E180}"
    '
    'InsertFloatingPictureItem1
    '
    Me.InsertFloatingPictureItem1.Id = 115
    Me.InsertFloatingPictureItem1.Name = "InsertFloatingPictureItem1"
    '
    'InsertHyperlinkItem1
    '
    Me.InsertHyperlinkItem1.Id = 117
    Me.InsertHyperlinkItem1.Name = "InsertHyperlinkItem1"
    '
    'BarButtonGroup17
    '
    Me.BarButtonGroup17.Id = 87
    Me.BarButtonGroup17.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem1, "AL")
    Me.BarButtonGroup17.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem1, "AC")
    Me.BarButtonGroup17.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem1, "AR")
    Me.BarButtonGroup17.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem1, "AJ")
    Me.BarButtonGroup17.ItemLinks.Add(Me.ToggleParagraphAlignmentArabicJustifyGroupItem1)
    Me.BarButtonGroup17.Name = "BarButtonGroup17"
    Me.BarButtonGroup17.Tag = "{8E89E775-996E-49a0-AADA-DE338E34732E}"
    '
    'BarButtonGroup18
    '
    Me.BarButtonGroup18.Id = 88
    Me.BarButtonGroup18.Name = "BarButtonGroup18"
    Me.BarButtonGroup18.Tag = "{9A8DEAD8-3890-4857-A395-EC625FD02217}"
    '
    'BarBtnValider
    '
    Me.BarBtnValider.Caption = "Valider"
    Me.BarBtnValider.Id = 97
    Me.BarBtnValider.ImageOptions.SvgImage = My.Resources.Resources.actions_checkcircled
    Me.BarBtnValider.Name = "BarBtnValider"
    '
    'InsertMergeFieldItem1
    '
    Me.InsertMergeFieldItem1.Id = 98
    Me.InsertMergeFieldItem1.Name = "InsertMergeFieldItem1"
    '
    'ShowAllFieldCodesItem1
    '
    Me.ShowAllFieldCodesItem1.Id = 99
    Me.ShowAllFieldCodesItem1.Name = "ShowAllFieldCodesItem1"
    '
    'ShowAllFieldResultsItem1
    '
    Me.ShowAllFieldResultsItem1.Id = 100
    Me.ShowAllFieldResultsItem1.Name = "ShowAllFieldResultsItem1"
    '
    'ToggleViewMergedDataItem1
    '
    Me.ToggleViewMergedDataItem1.Id = 101
    Me.ToggleViewMergedDataItem1.Name = "ToggleViewMergedDataItem1"
    '
    'UndoItem1
    '
    Me.UndoItem1.Id = 102
    Me.UndoItem1.Name = "UndoItem1"
    '
    'RedoItem1
    '
    Me.RedoItem1.Id = 103
    Me.RedoItem1.Name = "RedoItem1"
    '
    'FileNewItem1
    '
    Me.FileNewItem1.Id = 104
    Me.FileNewItem1.Name = "FileNewItem1"
    '
    'FileOpenItem1
    '
    Me.FileOpenItem1.Id = 105
    Me.FileOpenItem1.Name = "FileOpenItem1"
    '
    'FileSaveAsItem1
    '
    Me.FileSaveAsItem1.Id = 107
    Me.FileSaveAsItem1.Name = "FileSaveAsItem1"
    '
    'QuickPrintItem1
    '
    Me.QuickPrintItem1.Id = 108
    Me.QuickPrintItem1.Name = "QuickPrintItem1"
    '
    'PrintItem1
    '
    Me.PrintItem1.Id = 109
    Me.PrintItem1.Name = "PrintItem1"
    '
    'PrintPreviewItem1
    '
    Me.PrintPreviewItem1.Id = 110
    Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
    '
    'EncryptDocumentItem1
    '
    Me.EncryptDocumentItem1.Id = 111
    Me.EncryptDocumentItem1.Name = "EncryptDocumentItem1"
    '
    'ShowDocumentPropertiesFormItem1
    '
    Me.ShowDocumentPropertiesFormItem1.Id = 112
    Me.ShowDocumentPropertiesFormItem1.Name = "ShowDocumentPropertiesFormItem1"
    '
    'InsertPageBreakItem21
    '
    Me.InsertPageBreakItem21.Id = 113
    Me.InsertPageBreakItem21.Name = "InsertPageBreakItem21"
    '
    'InsertTableItem1
    '
    Me.InsertTableItem1.Id = 114
    Me.InsertTableItem1.Name = "InsertTableItem1"
    '
    'InsertBookmarkItem1
    '
    Me.InsertBookmarkItem1.Id = 116
    Me.InsertBookmarkItem1.Name = "InsertBookmarkItem1"
    '
    'EditPageHeaderItem1
    '
    Me.EditPageHeaderItem1.Id = 118
    Me.EditPageHeaderItem1.Name = "EditPageHeaderItem1"
    '
    'EditPageFooterItem1
    '
    Me.EditPageFooterItem1.Id = 119
    Me.EditPageFooterItem1.Name = "EditPageFooterItem1"
    '
    'InsertPageNumberItem1
    '
    Me.InsertPageNumberItem1.Id = 120
    Me.InsertPageNumberItem1.Name = "InsertPageNumberItem1"
    '
    'InsertPageCountItem1
    '
    Me.InsertPageCountItem1.Id = 121
    Me.InsertPageCountItem1.Name = "InsertPageCountItem1"
    '
    'InsertTextBoxItem1
    '
    Me.InsertTextBoxItem1.Id = 122
    Me.InsertTextBoxItem1.Name = "InsertTextBoxItem1"
    '
    'InsertSymbolItem1
    '
    Me.InsertSymbolItem1.Id = 123
    Me.InsertSymbolItem1.Name = "InsertSymbolItem1"
    '
    'ChangeSectionPageMarginsItem1
    '
    Me.ChangeSectionPageMarginsItem1.Id = 124
    Me.ChangeSectionPageMarginsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetNormalSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetNarrowSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetModerateSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetWideSectionPageMarginsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowPageMarginsSetupFormItem1, True)})
    Me.ChangeSectionPageMarginsItem1.Name = "ChangeSectionPageMarginsItem1"
    '
    'SetNormalSectionPageMarginsItem1
    '
    Me.SetNormalSectionPageMarginsItem1.Id = 125
    Me.SetNormalSectionPageMarginsItem1.Name = "SetNormalSectionPageMarginsItem1"
    '
    'SetNarrowSectionPageMarginsItem1
    '
    Me.SetNarrowSectionPageMarginsItem1.Id = 126
    Me.SetNarrowSectionPageMarginsItem1.Name = "SetNarrowSectionPageMarginsItem1"
    '
    'SetModerateSectionPageMarginsItem1
    '
    Me.SetModerateSectionPageMarginsItem1.Id = 127
    Me.SetModerateSectionPageMarginsItem1.Name = "SetModerateSectionPageMarginsItem1"
    '
    'SetWideSectionPageMarginsItem1
    '
    Me.SetWideSectionPageMarginsItem1.Id = 128
    Me.SetWideSectionPageMarginsItem1.Name = "SetWideSectionPageMarginsItem1"
    '
    'ShowPageMarginsSetupFormItem1
    '
    Me.ShowPageMarginsSetupFormItem1.Id = 129
    Me.ShowPageMarginsSetupFormItem1.Name = "ShowPageMarginsSetupFormItem1"
    '
    'ChangeSectionPageOrientationItem1
    '
    Me.ChangeSectionPageOrientationItem1.Id = 130
    Me.ChangeSectionPageOrientationItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetPortraitPageOrientationItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetLandscapePageOrientationItem1)})
    Me.ChangeSectionPageOrientationItem1.Name = "ChangeSectionPageOrientationItem1"
    '
    'SetPortraitPageOrientationItem1
    '
    Me.SetPortraitPageOrientationItem1.Id = 131
    Me.SetPortraitPageOrientationItem1.Name = "SetPortraitPageOrientationItem1"
    '
    'SetLandscapePageOrientationItem1
    '
    Me.SetLandscapePageOrientationItem1.Id = 132
    Me.SetLandscapePageOrientationItem1.Name = "SetLandscapePageOrientationItem1"
    '
    'ChangeSectionPaperKindItem1
    '
    Me.ChangeSectionPaperKindItem1.Id = 133
    Me.ChangeSectionPaperKindItem1.Name = "ChangeSectionPaperKindItem1"
    '
    'ChangeSectionColumnsItem1
    '
    Me.ChangeSectionColumnsItem1.Id = 134
    Me.ChangeSectionColumnsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionOneColumnItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionTwoColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionThreeColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowColumnsSetupFormItem1, True)})
    Me.ChangeSectionColumnsItem1.Name = "ChangeSectionColumnsItem1"
    '
    'SetSectionOneColumnItem1
    '
    Me.SetSectionOneColumnItem1.Id = 135
    Me.SetSectionOneColumnItem1.Name = "SetSectionOneColumnItem1"
    '
    'SetSectionTwoColumnsItem1
    '
    Me.SetSectionTwoColumnsItem1.Id = 136
    Me.SetSectionTwoColumnsItem1.Name = "SetSectionTwoColumnsItem1"
    '
    'SetSectionThreeColumnsItem1
    '
    Me.SetSectionThreeColumnsItem1.Id = 137
    Me.SetSectionThreeColumnsItem1.Name = "SetSectionThreeColumnsItem1"
    '
    'ShowColumnsSetupFormItem1
    '
    Me.ShowColumnsSetupFormItem1.Id = 138
    Me.ShowColumnsSetupFormItem1.Name = "ShowColumnsSetupFormItem1"
    '
    'InsertBreakItem1
    '
    Me.InsertBreakItem1.Id = 139
    Me.InsertBreakItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.InsertPageBreakItem1, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "B", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertColumnBreakItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakNextPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakContinuousItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakEvenPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertSectionBreakOddPageItem1)})
    Me.InsertBreakItem1.Name = "InsertBreakItem1"
    '
    'InsertPageBreakItem1
    '
    Me.InsertPageBreakItem1.Id = 140
    Me.InsertPageBreakItem1.Name = "InsertPageBreakItem1"
    '
    'InsertColumnBreakItem1
    '
    Me.InsertColumnBreakItem1.Id = 141
    Me.InsertColumnBreakItem1.Name = "InsertColumnBreakItem1"
    '
    'InsertSectionBreakNextPageItem1
    '
    Me.InsertSectionBreakNextPageItem1.Id = 142
    Me.InsertSectionBreakNextPageItem1.Name = "InsertSectionBreakNextPageItem1"
    '
    'InsertSectionBreakContinuousItem1
    '
    Me.InsertSectionBreakContinuousItem1.Id = 143
    Me.InsertSectionBreakContinuousItem1.Name = "InsertSectionBreakContinuousItem1"
    '
    'InsertSectionBreakEvenPageItem1
    '
    Me.InsertSectionBreakEvenPageItem1.Id = 144
    Me.InsertSectionBreakEvenPageItem1.Name = "InsertSectionBreakEvenPageItem1"
    '
    'InsertSectionBreakOddPageItem1
    '
    Me.InsertSectionBreakOddPageItem1.Id = 145
    Me.InsertSectionBreakOddPageItem1.Name = "InsertSectionBreakOddPageItem1"
    '
    'ChangeSectionLineNumberingItem1
    '
    Me.ChangeSectionLineNumberingItem1.Id = 146
    Me.ChangeSectionLineNumberingItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingNoneItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingContinuousItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingRestartNewPageItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSectionLineNumberingRestartNewSectionItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphSuppressLineNumbersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowLineNumberingFormItem1, True)})
    Me.ChangeSectionLineNumberingItem1.Name = "ChangeSectionLineNumberingItem1"
    '
    'SetSectionLineNumberingNoneItem1
    '
    Me.SetSectionLineNumberingNoneItem1.Id = 147
    Me.SetSectionLineNumberingNoneItem1.Name = "SetSectionLineNumberingNoneItem1"
    '
    'SetSectionLineNumberingContinuousItem1
    '
    Me.SetSectionLineNumberingContinuousItem1.Id = 148
    Me.SetSectionLineNumberingContinuousItem1.Name = "SetSectionLineNumberingContinuousItem1"
    '
    'SetSectionLineNumberingRestartNewPageItem1
    '
    Me.SetSectionLineNumberingRestartNewPageItem1.Id = 149
    Me.SetSectionLineNumberingRestartNewPageItem1.Name = "SetSectionLineNumberingRestartNewPageItem1"
    '
    'SetSectionLineNumberingRestartNewSectionItem1
    '
    Me.SetSectionLineNumberingRestartNewSectionItem1.Id = 150
    Me.SetSectionLineNumberingRestartNewSectionItem1.Name = "SetSectionLineNumberingRestartNewSectionItem1"
    '
    'ToggleParagraphSuppressLineNumbersItem1
    '
    Me.ToggleParagraphSuppressLineNumbersItem1.Id = 151
    Me.ToggleParagraphSuppressLineNumbersItem1.Name = "ToggleParagraphSuppressLineNumbersItem1"
    '
    'ShowLineNumberingFormItem1
    '
    Me.ShowLineNumberingFormItem1.Id = 152
    Me.ShowLineNumberingFormItem1.Name = "ShowLineNumberingFormItem1"
    '
    'ChangePageColorItem1
    '
    Me.ChangePageColorItem1.Id = 153
    Me.ChangePageColorItem1.Name = "ChangePageColorItem1"
    '
    'InsertTableOfContentsItem1
    '
    Me.InsertTableOfContentsItem1.Id = 154
    Me.InsertTableOfContentsItem1.Name = "InsertTableOfContentsItem1"
    '
    'UpdateTableOfContentsItem1
    '
    Me.UpdateTableOfContentsItem1.Id = 155
    Me.UpdateTableOfContentsItem1.Name = "UpdateTableOfContentsItem1"
    '
    'AddParagraphsToTableOfContentItem1
    '
    Me.AddParagraphsToTableOfContentItem1.Id = 156
    Me.AddParagraphsToTableOfContentItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.SetParagraphHeadingLevelItem10)})
    Me.AddParagraphsToTableOfContentItem1.Name = "AddParagraphsToTableOfContentItem1"
    '
    'SetParagraphHeadingLevelItem1
    '
    Me.SetParagraphHeadingLevelItem1.Id = 157
    Me.SetParagraphHeadingLevelItem1.Name = "SetParagraphHeadingLevelItem1"
    Me.SetParagraphHeadingLevelItem1.OutlineLevel = 0
    '
    'SetParagraphHeadingLevelItem2
    '
    Me.SetParagraphHeadingLevelItem2.Id = 158
    Me.SetParagraphHeadingLevelItem2.Name = "SetParagraphHeadingLevelItem2"
    Me.SetParagraphHeadingLevelItem2.OutlineLevel = 1
    '
    'SetParagraphHeadingLevelItem3
    '
    Me.SetParagraphHeadingLevelItem3.Id = 159
    Me.SetParagraphHeadingLevelItem3.Name = "SetParagraphHeadingLevelItem3"
    Me.SetParagraphHeadingLevelItem3.OutlineLevel = 2
    '
    'SetParagraphHeadingLevelItem4
    '
    Me.SetParagraphHeadingLevelItem4.Id = 160
    Me.SetParagraphHeadingLevelItem4.Name = "SetParagraphHeadingLevelItem4"
    Me.SetParagraphHeadingLevelItem4.OutlineLevel = 3
    '
    'SetParagraphHeadingLevelItem5
    '
    Me.SetParagraphHeadingLevelItem5.Id = 161
    Me.SetParagraphHeadingLevelItem5.Name = "SetParagraphHeadingLevelItem5"
    Me.SetParagraphHeadingLevelItem5.OutlineLevel = 4
    '
    'SetParagraphHeadingLevelItem6
    '
    Me.SetParagraphHeadingLevelItem6.Id = 162
    Me.SetParagraphHeadingLevelItem6.Name = "SetParagraphHeadingLevelItem6"
    Me.SetParagraphHeadingLevelItem6.OutlineLevel = 5
    '
    'SetParagraphHeadingLevelItem7
    '
    Me.SetParagraphHeadingLevelItem7.Id = 163
    Me.SetParagraphHeadingLevelItem7.Name = "SetParagraphHeadingLevelItem7"
    Me.SetParagraphHeadingLevelItem7.OutlineLevel = 6
    '
    'SetParagraphHeadingLevelItem8
    '
    Me.SetParagraphHeadingLevelItem8.Id = 164
    Me.SetParagraphHeadingLevelItem8.Name = "SetParagraphHeadingLevelItem8"
    Me.SetParagraphHeadingLevelItem8.OutlineLevel = 7
    '
    'SetParagraphHeadingLevelItem9
    '
    Me.SetParagraphHeadingLevelItem9.Id = 165
    Me.SetParagraphHeadingLevelItem9.Name = "SetParagraphHeadingLevelItem9"
    Me.SetParagraphHeadingLevelItem9.OutlineLevel = 8
    '
    'SetParagraphHeadingLevelItem10
    '
    Me.SetParagraphHeadingLevelItem10.Id = 166
    Me.SetParagraphHeadingLevelItem10.Name = "SetParagraphHeadingLevelItem10"
    Me.SetParagraphHeadingLevelItem10.OutlineLevel = 9
    '
    'InsertCaptionPlaceholderItem1
    '
    Me.InsertCaptionPlaceholderItem1.Id = 167
    Me.InsertCaptionPlaceholderItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertFiguresCaptionItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTablesCaptionItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertEquationsCaptionItems1)})
    Me.InsertCaptionPlaceholderItem1.Name = "InsertCaptionPlaceholderItem1"
    '
    'InsertFiguresCaptionItems1
    '
    Me.InsertFiguresCaptionItems1.Id = 168
    Me.InsertFiguresCaptionItems1.Name = "InsertFiguresCaptionItems1"
    '
    'InsertTablesCaptionItems1
    '
    Me.InsertTablesCaptionItems1.Id = 169
    Me.InsertTablesCaptionItems1.Name = "InsertTablesCaptionItems1"
    '
    'InsertEquationsCaptionItems1
    '
    Me.InsertEquationsCaptionItems1.Id = 170
    Me.InsertEquationsCaptionItems1.Name = "InsertEquationsCaptionItems1"
    '
    'InsertTableOfFiguresPlaceholderItem1
    '
    Me.InsertTableOfFiguresPlaceholderItem1.Id = 171
    Me.InsertTableOfFiguresPlaceholderItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTableOfFiguresItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTableOfTablesItems1), New DevExpress.XtraBars.LinkPersistInfo(Me.InsertTableOfEquationsItems1)})
    Me.InsertTableOfFiguresPlaceholderItem1.Name = "InsertTableOfFiguresPlaceholderItem1"
    '
    'InsertTableOfFiguresItems1
    '
    Me.InsertTableOfFiguresItems1.Id = 172
    Me.InsertTableOfFiguresItems1.Name = "InsertTableOfFiguresItems1"
    '
    'InsertTableOfTablesItems1
    '
    Me.InsertTableOfTablesItems1.Id = 173
    Me.InsertTableOfTablesItems1.Name = "InsertTableOfTablesItems1"
    '
    'InsertTableOfEquationsItems1
    '
    Me.InsertTableOfEquationsItems1.Id = 174
    Me.InsertTableOfEquationsItems1.Name = "InsertTableOfEquationsItems1"
    '
    'UpdateTableOfFiguresItem1
    '
    Me.UpdateTableOfFiguresItem1.Id = 175
    Me.UpdateTableOfFiguresItem1.Name = "UpdateTableOfFiguresItem1"
    '
    'CheckSpellingItem1
    '
    Me.CheckSpellingItem1.Id = 176
    Me.CheckSpellingItem1.Name = "CheckSpellingItem1"
    '
    'ChangeLanguageItem1
    '
    Me.ChangeLanguageItem1.Id = 177
    Me.ChangeLanguageItem1.Name = "ChangeLanguageItem1"
    '
    'ProtectDocumentItem1
    '
    Me.ProtectDocumentItem1.Id = 178
    Me.ProtectDocumentItem1.Name = "ProtectDocumentItem1"
    '
    'ChangeRangeEditingPermissionsItem1
    '
    Me.ChangeRangeEditingPermissionsItem1.Id = 179
    Me.ChangeRangeEditingPermissionsItem1.Name = "ChangeRangeEditingPermissionsItem1"
    '
    'UnprotectDocumentItem1
    '
    Me.UnprotectDocumentItem1.Id = 180
    Me.UnprotectDocumentItem1.Name = "UnprotectDocumentItem1"
    '
    'NewCommentItem1
    '
    Me.NewCommentItem1.Id = 181
    Me.NewCommentItem1.Name = "NewCommentItem1"
    '
    'DeleteCommentsItem1
    '
    Me.DeleteCommentsItem1.Id = 182
    Me.DeleteCommentsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteOneCommentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteAllCommentsShownItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteAllCommentsItem1)})
    Me.DeleteCommentsItem1.Name = "DeleteCommentsItem1"
    '
    'DeleteOneCommentItem1
    '
    Me.DeleteOneCommentItem1.Id = 183
    Me.DeleteOneCommentItem1.Name = "DeleteOneCommentItem1"
    '
    'DeleteAllCommentsShownItem1
    '
    Me.DeleteAllCommentsShownItem1.Id = 184
    Me.DeleteAllCommentsShownItem1.Name = "DeleteAllCommentsShownItem1"
    '
    'DeleteAllCommentsItem1
    '
    Me.DeleteAllCommentsItem1.Id = 185
    Me.DeleteAllCommentsItem1.Name = "DeleteAllCommentsItem1"
    '
    'PreviousCommentItem1
    '
    Me.PreviousCommentItem1.Id = 186
    Me.PreviousCommentItem1.Name = "PreviousCommentItem1"
    '
    'NextCommentItem1
    '
    Me.NextCommentItem1.Id = 187
    Me.NextCommentItem1.Name = "NextCommentItem1"
    '
    'ChangeCommentItem1
    '
    Me.ChangeCommentItem1.Id = 188
    Me.ChangeCommentItem1.Name = "ChangeCommentItem1"
    '
    'ReviewersItem1
    '
    Me.ReviewersItem1.Id = 189
    Me.ReviewersItem1.Name = "ReviewersItem1"
    '
    'ReviewingPaneItem1
    '
    Me.ReviewingPaneItem1.Id = 190
    Me.ReviewingPaneItem1.Name = "ReviewingPaneItem1"
    '
    'SwitchToSimpleViewItem1
    '
    Me.SwitchToSimpleViewItem1.Id = 191
    Me.SwitchToSimpleViewItem1.Name = "SwitchToSimpleViewItem1"
    '
    'SwitchToDraftViewItem1
    '
    Me.SwitchToDraftViewItem1.Id = 192
    Me.SwitchToDraftViewItem1.Name = "SwitchToDraftViewItem1"
    '
    'SwitchToPrintLayoutViewItem1
    '
    Me.SwitchToPrintLayoutViewItem1.Id = 193
    Me.SwitchToPrintLayoutViewItem1.Name = "SwitchToPrintLayoutViewItem1"
    '
    'ToggleShowHorizontalRulerItem1
    '
    Me.ToggleShowHorizontalRulerItem1.Id = 194
    Me.ToggleShowHorizontalRulerItem1.Name = "ToggleShowHorizontalRulerItem1"
    '
    'ToggleShowVerticalRulerItem1
    '
    Me.ToggleShowVerticalRulerItem1.Id = 195
    Me.ToggleShowVerticalRulerItem1.Name = "ToggleShowVerticalRulerItem1"
    '
    'ZoomOutItem1
    '
    Me.ZoomOutItem1.Id = 196
    Me.ZoomOutItem1.Name = "ZoomOutItem1"
    '
    'ZoomInItem1
    '
    Me.ZoomInItem1.Id = 197
    Me.ZoomInItem1.Name = "ZoomInItem1"
    '
    'GoToPageHeaderItem1
    '
    Me.GoToPageHeaderItem1.Id = 198
    Me.GoToPageHeaderItem1.Name = "GoToPageHeaderItem1"
    '
    'GoToPageFooterItem1
    '
    Me.GoToPageFooterItem1.Id = 199
    Me.GoToPageFooterItem1.Name = "GoToPageFooterItem1"
    '
    'GoToNextHeaderFooterItem1
    '
    Me.GoToNextHeaderFooterItem1.Id = 200
    Me.GoToNextHeaderFooterItem1.Name = "GoToNextHeaderFooterItem1"
    '
    'GoToPreviousHeaderFooterItem1
    '
    Me.GoToPreviousHeaderFooterItem1.Id = 201
    Me.GoToPreviousHeaderFooterItem1.Name = "GoToPreviousHeaderFooterItem1"
    '
    'ToggleLinkToPreviousItem1
    '
    Me.ToggleLinkToPreviousItem1.Id = 202
    Me.ToggleLinkToPreviousItem1.Name = "ToggleLinkToPreviousItem1"
    '
    'ToggleDifferentFirstPageItem1
    '
    Me.ToggleDifferentFirstPageItem1.Id = 203
    Me.ToggleDifferentFirstPageItem1.Name = "ToggleDifferentFirstPageItem1"
    '
    'ToggleDifferentOddAndEvenPagesItem1
    '
    Me.ToggleDifferentOddAndEvenPagesItem1.Id = 204
    Me.ToggleDifferentOddAndEvenPagesItem1.Name = "ToggleDifferentOddAndEvenPagesItem1"
    '
    'ClosePageHeaderFooterItem1
    '
    Me.ClosePageHeaderFooterItem1.Id = 205
    Me.ClosePageHeaderFooterItem1.Name = "ClosePageHeaderFooterItem1"
    '
    'ToggleFirstRowItem1
    '
    Me.ToggleFirstRowItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
    Me.ToggleFirstRowItem1.Id = 206
    Me.ToggleFirstRowItem1.Name = "ToggleFirstRowItem1"
    '
    'ToggleLastRowItem1
    '
    Me.ToggleLastRowItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
    Me.ToggleLastRowItem1.Id = 207
    Me.ToggleLastRowItem1.Name = "ToggleLastRowItem1"
    '
    'ToggleBandedRowsItem1
    '
    Me.ToggleBandedRowsItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
    Me.ToggleBandedRowsItem1.Id = 208
    Me.ToggleBandedRowsItem1.Name = "ToggleBandedRowsItem1"
    '
    'ToggleFirstColumnItem1
    '
    Me.ToggleFirstColumnItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
    Me.ToggleFirstColumnItem1.Id = 209
    Me.ToggleFirstColumnItem1.Name = "ToggleFirstColumnItem1"
    '
    'ToggleLastColumnItem1
    '
    Me.ToggleLastColumnItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
    Me.ToggleLastColumnItem1.Id = 210
    Me.ToggleLastColumnItem1.Name = "ToggleLastColumnItem1"
    '
    'ToggleBandedColumnsItem1
    '
    Me.ToggleBandedColumnsItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
    Me.ToggleBandedColumnsItem1.Id = 211
    Me.ToggleBandedColumnsItem1.Name = "ToggleBandedColumnsItem1"
    '
    'GalleryChangeTableStyleItem1
    '
    Me.GalleryChangeTableStyleItem1.CurrentItem = Nothing
    Me.GalleryChangeTableStyleItem1.DeleteItemLink = Nothing
    Me.GalleryChangeTableStyleItem1.Gallery.ColumnCount = 3
    Me.GalleryChangeTableStyleItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup2})
    Me.GalleryChangeTableStyleItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
    Me.GalleryChangeTableStyleItem1.Id = 212
    Me.GalleryChangeTableStyleItem1.ModifyItemLink = Nothing
    Me.GalleryChangeTableStyleItem1.Name = "GalleryChangeTableStyleItem1"
    Me.GalleryChangeTableStyleItem1.NewItemLink = Nothing
    Me.GalleryChangeTableStyleItem1.PopupGallery = Nothing
    '
    'ChangeTableBorderLineStyleItem1
    '
    Me.ChangeTableBorderLineStyleItem1.Edit = Me.RepositoryItemBorderLineStyle1
    Me.ChangeTableBorderLineStyleItem1.EditWidth = 130
    Me.ChangeTableBorderLineStyleItem1.Id = 213
    Me.ChangeTableBorderLineStyleItem1.Name = "ChangeTableBorderLineStyleItem1"
    '
    'RepositoryItemBorderLineStyle1
    '
    Me.RepositoryItemBorderLineStyle1.AutoHeight = False
    Me.RepositoryItemBorderLineStyle1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemBorderLineStyle1.Control = Me.RichEditControl1
    Me.RepositoryItemBorderLineStyle1.Name = "RepositoryItemBorderLineStyle1"
    '
    'ChangeTableBorderLineWeightItem1
    '
    Me.ChangeTableBorderLineWeightItem1.Edit = Me.RepositoryItemBorderLineWeight1
    Me.ChangeTableBorderLineWeightItem1.EditValue = 20
    Me.ChangeTableBorderLineWeightItem1.EditWidth = 130
    Me.ChangeTableBorderLineWeightItem1.Id = 214
    Me.ChangeTableBorderLineWeightItem1.Name = "ChangeTableBorderLineWeightItem1"
    '
    'RepositoryItemBorderLineWeight1
    '
    Me.RepositoryItemBorderLineWeight1.AutoHeight = False
    Me.RepositoryItemBorderLineWeight1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemBorderLineWeight1.Control = Me.RichEditControl1
    Me.RepositoryItemBorderLineWeight1.Name = "RepositoryItemBorderLineWeight1"
    '
    'ChangeTableBorderColorItem1
    '
    Me.ChangeTableBorderColorItem1.Id = 215
    Me.ChangeTableBorderColorItem1.Name = "ChangeTableBorderColorItem1"
    '
    'ChangeTableBordersItem1
    '
    Me.ChangeTableBordersItem1.Id = 216
    Me.ChangeTableBordersItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsBottomBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsTopBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsLeftBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsRightBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetTableCellsAllBordersItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsAllBordersItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsOutsideBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideHorizontalBorderItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideVerticalBorderItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ToggleShowTableGridLinesItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "TG", "")})
    Me.ChangeTableBordersItem1.Name = "ChangeTableBordersItem1"
    '
    'ToggleTableCellsBottomBorderItem1
    '
    Me.ToggleTableCellsBottomBorderItem1.Id = 217
    Me.ToggleTableCellsBottomBorderItem1.Name = "ToggleTableCellsBottomBorderItem1"
    '
    'ToggleTableCellsTopBorderItem1
    '
    Me.ToggleTableCellsTopBorderItem1.Id = 218
    Me.ToggleTableCellsTopBorderItem1.Name = "ToggleTableCellsTopBorderItem1"
    '
    'ToggleTableCellsLeftBorderItem1
    '
    Me.ToggleTableCellsLeftBorderItem1.Id = 219
    Me.ToggleTableCellsLeftBorderItem1.Name = "ToggleTableCellsLeftBorderItem1"
    '
    'ToggleTableCellsRightBorderItem1
    '
    Me.ToggleTableCellsRightBorderItem1.Id = 220
    Me.ToggleTableCellsRightBorderItem1.Name = "ToggleTableCellsRightBorderItem1"
    '
    'ResetTableCellsAllBordersItem1
    '
    Me.ResetTableCellsAllBordersItem1.Id = 221
    Me.ResetTableCellsAllBordersItem1.Name = "ResetTableCellsAllBordersItem1"
    '
    'ToggleTableCellsAllBordersItem1
    '
    Me.ToggleTableCellsAllBordersItem1.Id = 222
    Me.ToggleTableCellsAllBordersItem1.Name = "ToggleTableCellsAllBordersItem1"
    '
    'ToggleTableCellsOutsideBorderItem1
    '
    Me.ToggleTableCellsOutsideBorderItem1.Id = 223
    Me.ToggleTableCellsOutsideBorderItem1.Name = "ToggleTableCellsOutsideBorderItem1"
    '
    'ToggleTableCellsInsideBorderItem1
    '
    Me.ToggleTableCellsInsideBorderItem1.Id = 224
    Me.ToggleTableCellsInsideBorderItem1.Name = "ToggleTableCellsInsideBorderItem1"
    '
    'ToggleTableCellsInsideHorizontalBorderItem1
    '
    Me.ToggleTableCellsInsideHorizontalBorderItem1.Id = 225
    Me.ToggleTableCellsInsideHorizontalBorderItem1.Name = "ToggleTableCellsInsideHorizontalBorderItem1"
    '
    'ToggleTableCellsInsideVerticalBorderItem1
    '
    Me.ToggleTableCellsInsideVerticalBorderItem1.Id = 226
    Me.ToggleTableCellsInsideVerticalBorderItem1.Name = "ToggleTableCellsInsideVerticalBorderItem1"
    '
    'ToggleShowTableGridLinesItem1
    '
    Me.ToggleShowTableGridLinesItem1.Id = 227
    Me.ToggleShowTableGridLinesItem1.Name = "ToggleShowTableGridLinesItem1"
    '
    'ChangeTableCellsShadingItem1
    '
    Me.ChangeTableCellsShadingItem1.Id = 228
    Me.ChangeTableCellsShadingItem1.Name = "ChangeTableCellsShadingItem1"
    '
    'SelectTableElementsItem1
    '
    Me.SelectTableElementsItem1.Id = 229
    Me.SelectTableElementsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableCellItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableColumnItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableRowItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableItem1)})
    Me.SelectTableElementsItem1.Name = "SelectTableElementsItem1"
    '
    'SelectTableCellItem1
    '
    Me.SelectTableCellItem1.Id = 230
    Me.SelectTableCellItem1.Name = "SelectTableCellItem1"
    '
    'SelectTableColumnItem1
    '
    Me.SelectTableColumnItem1.Id = 231
    Me.SelectTableColumnItem1.Name = "SelectTableColumnItem1"
    '
    'SelectTableRowItem1
    '
    Me.SelectTableRowItem1.Id = 232
    Me.SelectTableRowItem1.Name = "SelectTableRowItem1"
    '
    'SelectTableItem1
    '
    Me.SelectTableItem1.Id = 233
    Me.SelectTableItem1.Name = "SelectTableItem1"
    '
    'ShowTablePropertiesFormItem1
    '
    Me.ShowTablePropertiesFormItem1.Id = 234
    Me.ShowTablePropertiesFormItem1.Name = "ShowTablePropertiesFormItem1"
    '
    'DeleteTableElementsItem1
    '
    Me.DeleteTableElementsItem1.Id = 235
    Me.DeleteTableElementsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ShowDeleteTableCellsFormItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableColumnsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableRowsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableItem1)})
    Me.DeleteTableElementsItem1.Name = "DeleteTableElementsItem1"
    '
    'ShowDeleteTableCellsFormItem1
    '
    Me.ShowDeleteTableCellsFormItem1.Id = 236
    Me.ShowDeleteTableCellsFormItem1.Name = "ShowDeleteTableCellsFormItem1"
    '
    'DeleteTableColumnsItem1
    '
    Me.DeleteTableColumnsItem1.Id = 237
    Me.DeleteTableColumnsItem1.Name = "DeleteTableColumnsItem1"
    '
    'DeleteTableRowsItem1
    '
    Me.DeleteTableRowsItem1.Id = 238
    Me.DeleteTableRowsItem1.Name = "DeleteTableRowsItem1"
    '
    'DeleteTableItem1
    '
    Me.DeleteTableItem1.Id = 239
    Me.DeleteTableItem1.Name = "DeleteTableItem1"
    '
    'InsertTableRowAboveItem1
    '
    Me.InsertTableRowAboveItem1.Id = 240
    Me.InsertTableRowAboveItem1.Name = "InsertTableRowAboveItem1"
    '
    'InsertTableRowBelowItem1
    '
    Me.InsertTableRowBelowItem1.Id = 241
    Me.InsertTableRowBelowItem1.Name = "InsertTableRowBelowItem1"
    '
    'InsertTableColumnToLeftItem1
    '
    Me.InsertTableColumnToLeftItem1.Id = 242
    Me.InsertTableColumnToLeftItem1.Name = "InsertTableColumnToLeftItem1"
    '
    'InsertTableColumnToRightItem1
    '
    Me.InsertTableColumnToRightItem1.Id = 243
    Me.InsertTableColumnToRightItem1.Name = "InsertTableColumnToRightItem1"
    '
    'MergeTableCellsItem1
    '
    Me.MergeTableCellsItem1.Id = 244
    Me.MergeTableCellsItem1.Name = "MergeTableCellsItem1"
    '
    'ShowSplitTableCellsForm1
    '
    Me.ShowSplitTableCellsForm1.Id = 245
    Me.ShowSplitTableCellsForm1.Name = "ShowSplitTableCellsForm1"
    '
    'SplitTableItem1
    '
    Me.SplitTableItem1.Id = 246
    Me.SplitTableItem1.Name = "SplitTableItem1"
    '
    'ToggleTableAutoFitItem1
    '
    Me.ToggleTableAutoFitItem1.Id = 247
    Me.ToggleTableAutoFitItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitContentsItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitWindowItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableFixedColumnWidthItem1)})
    Me.ToggleTableAutoFitItem1.Name = "ToggleTableAutoFitItem1"
    '
    'ToggleTableAutoFitContentsItem1
    '
    Me.ToggleTableAutoFitContentsItem1.Id = 248
    Me.ToggleTableAutoFitContentsItem1.Name = "ToggleTableAutoFitContentsItem1"
    '
    'ToggleTableAutoFitWindowItem1
    '
    Me.ToggleTableAutoFitWindowItem1.Id = 249
    Me.ToggleTableAutoFitWindowItem1.Name = "ToggleTableAutoFitWindowItem1"
    '
    'ToggleTableFixedColumnWidthItem1
    '
    Me.ToggleTableFixedColumnWidthItem1.Id = 250
    Me.ToggleTableFixedColumnWidthItem1.Name = "ToggleTableFixedColumnWidthItem1"
    '
    'ToggleTableCellsTopLeftAlignmentItem1
    '
    Me.ToggleTableCellsTopLeftAlignmentItem1.Id = 251
    Me.ToggleTableCellsTopLeftAlignmentItem1.Name = "ToggleTableCellsTopLeftAlignmentItem1"
    '
    'ToggleTableCellsMiddleLeftAlignmentItem1
    '
    Me.ToggleTableCellsMiddleLeftAlignmentItem1.Id = 252
    Me.ToggleTableCellsMiddleLeftAlignmentItem1.Name = "ToggleTableCellsMiddleLeftAlignmentItem1"
    '
    'ToggleTableCellsBottomLeftAlignmentItem1
    '
    Me.ToggleTableCellsBottomLeftAlignmentItem1.Id = 253
    Me.ToggleTableCellsBottomLeftAlignmentItem1.Name = "ToggleTableCellsBottomLeftAlignmentItem1"
    '
    'ToggleTableCellsTopCenterAlignmentItem1
    '
    Me.ToggleTableCellsTopCenterAlignmentItem1.Id = 254
    Me.ToggleTableCellsTopCenterAlignmentItem1.Name = "ToggleTableCellsTopCenterAlignmentItem1"
    '
    'ToggleTableCellsMiddleCenterAlignmentItem1
    '
    Me.ToggleTableCellsMiddleCenterAlignmentItem1.Id = 255
    Me.ToggleTableCellsMiddleCenterAlignmentItem1.Name = "ToggleTableCellsMiddleCenterAlignmentItem1"
    '
    'ToggleTableCellsBottomCenterAlignmentItem1
    '
    Me.ToggleTableCellsBottomCenterAlignmentItem1.Id = 256
    Me.ToggleTableCellsBottomCenterAlignmentItem1.Name = "ToggleTableCellsBottomCenterAlignmentItem1"
    '
    'ToggleTableCellsTopRightAlignmentItem1
    '
    Me.ToggleTableCellsTopRightAlignmentItem1.Id = 257
    Me.ToggleTableCellsTopRightAlignmentItem1.Name = "ToggleTableCellsTopRightAlignmentItem1"
    '
    'ToggleTableCellsMiddleRightAlignmentItem1
    '
    Me.ToggleTableCellsMiddleRightAlignmentItem1.Id = 258
    Me.ToggleTableCellsMiddleRightAlignmentItem1.Name = "ToggleTableCellsMiddleRightAlignmentItem1"
    '
    'ToggleTableCellsBottomRightAlignmentItem1
    '
    Me.ToggleTableCellsBottomRightAlignmentItem1.Id = 259
    Me.ToggleTableCellsBottomRightAlignmentItem1.Name = "ToggleTableCellsBottomRightAlignmentItem1"
    '
    'ShowTableOptionsFormItem1
    '
    Me.ShowTableOptionsFormItem1.Id = 260
    Me.ShowTableOptionsFormItem1.Name = "ShowTableOptionsFormItem1"
    '
    'ChangeFloatingObjectFillColorItem1
    '
    Me.ChangeFloatingObjectFillColorItem1.Id = 261
    Me.ChangeFloatingObjectFillColorItem1.Name = "ChangeFloatingObjectFillColorItem1"
    '
    'ChangeFloatingObjectOutlineColorItem1
    '
    Me.ChangeFloatingObjectOutlineColorItem1.Id = 262
    Me.ChangeFloatingObjectOutlineColorItem1.Name = "ChangeFloatingObjectOutlineColorItem1"
    '
    'ChangeFloatingObjectOutlineWeightItem1
    '
    Me.ChangeFloatingObjectOutlineWeightItem1.Edit = Me.RepositoryItemFloatingObjectOutlineWeight1
    Me.ChangeFloatingObjectOutlineWeightItem1.EditValue = 20
    Me.ChangeFloatingObjectOutlineWeightItem1.Id = 263
    Me.ChangeFloatingObjectOutlineWeightItem1.Name = "ChangeFloatingObjectOutlineWeightItem1"
    '
    'RepositoryItemFloatingObjectOutlineWeight1
    '
    Me.RepositoryItemFloatingObjectOutlineWeight1.AutoHeight = False
    Me.RepositoryItemFloatingObjectOutlineWeight1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemFloatingObjectOutlineWeight1.Control = Me.RichEditControl1
    Me.RepositoryItemFloatingObjectOutlineWeight1.Name = "RepositoryItemFloatingObjectOutlineWeight1"
    '
    'ChangeFloatingObjectTextWrapTypeItem1
    '
    Me.ChangeFloatingObjectTextWrapTypeItem1.Id = 264
    Me.ChangeFloatingObjectTextWrapTypeItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectInlineTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectSquareTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTightTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectThroughTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBehindTextWrapTypeItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectInFrontOfTextWrapTypeItem1)})
    Me.ChangeFloatingObjectTextWrapTypeItem1.Name = "ChangeFloatingObjectTextWrapTypeItem1"
    '
    'SetFloatingObjectInlineTextWrapTypeItem1
    '
    Me.SetFloatingObjectInlineTextWrapTypeItem1.Id = 265
    Me.SetFloatingObjectInlineTextWrapTypeItem1.Name = "SetFloatingObjectInlineTextWrapTypeItem1"
    '
    'SetFloatingObjectSquareTextWrapTypeItem1
    '
    Me.SetFloatingObjectSquareTextWrapTypeItem1.Id = 266
    Me.SetFloatingObjectSquareTextWrapTypeItem1.Name = "SetFloatingObjectSquareTextWrapTypeItem1"
    '
    'SetFloatingObjectTightTextWrapTypeItem1
    '
    Me.SetFloatingObjectTightTextWrapTypeItem1.Id = 267
    Me.SetFloatingObjectTightTextWrapTypeItem1.Name = "SetFloatingObjectTightTextWrapTypeItem1"
    '
    'SetFloatingObjectThroughTextWrapTypeItem1
    '
    Me.SetFloatingObjectThroughTextWrapTypeItem1.Id = 268
    Me.SetFloatingObjectThroughTextWrapTypeItem1.Name = "SetFloatingObjectThroughTextWrapTypeItem1"
    '
    'SetFloatingObjectTopAndBottomTextWrapTypeItem1
    '
    Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1.Id = 269
    Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1.Name = "SetFloatingObjectTopAndBottomTextWrapTypeItem1"
    '
    'SetFloatingObjectBehindTextWrapTypeItem1
    '
    Me.SetFloatingObjectBehindTextWrapTypeItem1.Id = 270
    Me.SetFloatingObjectBehindTextWrapTypeItem1.Name = "SetFloatingObjectBehindTextWrapTypeItem1"
    '
    'SetFloatingObjectInFrontOfTextWrapTypeItem1
    '
    Me.SetFloatingObjectInFrontOfTextWrapTypeItem1.Id = 271
    Me.SetFloatingObjectInFrontOfTextWrapTypeItem1.Name = "SetFloatingObjectInFrontOfTextWrapTypeItem1"
    '
    'ChangeFloatingObjectAlignmentItem1
    '
    Me.ChangeFloatingObjectAlignmentItem1.Id = 272
    Me.ChangeFloatingObjectAlignmentItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopLeftAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopCenterAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectTopRightAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectMiddleLeftAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectMiddleCenterAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectMiddleRightAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBottomLeftAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBottomCenterAlignmentItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SetFloatingObjectBottomRightAlignmentItem1)})
    Me.ChangeFloatingObjectAlignmentItem1.Name = "ChangeFloatingObjectAlignmentItem1"
    '
    'SetFloatingObjectTopLeftAlignmentItem1
    '
    Me.SetFloatingObjectTopLeftAlignmentItem1.Id = 273
    Me.SetFloatingObjectTopLeftAlignmentItem1.Name = "SetFloatingObjectTopLeftAlignmentItem1"
    '
    'SetFloatingObjectTopCenterAlignmentItem1
    '
    Me.SetFloatingObjectTopCenterAlignmentItem1.Id = 274
    Me.SetFloatingObjectTopCenterAlignmentItem1.Name = "SetFloatingObjectTopCenterAlignmentItem1"
    '
    'SetFloatingObjectTopRightAlignmentItem1
    '
    Me.SetFloatingObjectTopRightAlignmentItem1.Id = 275
    Me.SetFloatingObjectTopRightAlignmentItem1.Name = "SetFloatingObjectTopRightAlignmentItem1"
    '
    'SetFloatingObjectMiddleLeftAlignmentItem1
    '
    Me.SetFloatingObjectMiddleLeftAlignmentItem1.Id = 276
    Me.SetFloatingObjectMiddleLeftAlignmentItem1.Name = "SetFloatingObjectMiddleLeftAlignmentItem1"
    '
    'SetFloatingObjectMiddleCenterAlignmentItem1
    '
    Me.SetFloatingObjectMiddleCenterAlignmentItem1.Id = 277
    Me.SetFloatingObjectMiddleCenterAlignmentItem1.Name = "SetFloatingObjectMiddleCenterAlignmentItem1"
    '
    'SetFloatingObjectMiddleRightAlignmentItem1
    '
    Me.SetFloatingObjectMiddleRightAlignmentItem1.Id = 278
    Me.SetFloatingObjectMiddleRightAlignmentItem1.Name = "SetFloatingObjectMiddleRightAlignmentItem1"
    '
    'SetFloatingObjectBottomLeftAlignmentItem1
    '
    Me.SetFloatingObjectBottomLeftAlignmentItem1.Id = 279
    Me.SetFloatingObjectBottomLeftAlignmentItem1.Name = "SetFloatingObjectBottomLeftAlignmentItem1"
    '
    'SetFloatingObjectBottomCenterAlignmentItem1
    '
    Me.SetFloatingObjectBottomCenterAlignmentItem1.Id = 280
    Me.SetFloatingObjectBottomCenterAlignmentItem1.Name = "SetFloatingObjectBottomCenterAlignmentItem1"
    '
    'SetFloatingObjectBottomRightAlignmentItem1
    '
    Me.SetFloatingObjectBottomRightAlignmentItem1.Id = 281
    Me.SetFloatingObjectBottomRightAlignmentItem1.Name = "SetFloatingObjectBottomRightAlignmentItem1"
    '
    'FloatingObjectBringForwardSubItem1
    '
    Me.FloatingObjectBringForwardSubItem1.Id = 282
    Me.FloatingObjectBringForwardSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectBringForwardItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectBringToFrontItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectBringInFrontOfTextItem1)})
    Me.FloatingObjectBringForwardSubItem1.Name = "FloatingObjectBringForwardSubItem1"
    '
    'FloatingObjectBringForwardItem1
    '
    Me.FloatingObjectBringForwardItem1.Id = 283
    Me.FloatingObjectBringForwardItem1.Name = "FloatingObjectBringForwardItem1"
    '
    'FloatingObjectBringToFrontItem1
    '
    Me.FloatingObjectBringToFrontItem1.Id = 284
    Me.FloatingObjectBringToFrontItem1.Name = "FloatingObjectBringToFrontItem1"
    '
    'FloatingObjectBringInFrontOfTextItem1
    '
    Me.FloatingObjectBringInFrontOfTextItem1.Id = 285
    Me.FloatingObjectBringInFrontOfTextItem1.Name = "FloatingObjectBringInFrontOfTextItem1"
    '
    'FloatingObjectSendBackwardSubItem1
    '
    Me.FloatingObjectSendBackwardSubItem1.Id = 286
    Me.FloatingObjectSendBackwardSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectSendBackwardItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectSendToBackItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FloatingObjectSendBehindTextItem1)})
    Me.FloatingObjectSendBackwardSubItem1.Name = "FloatingObjectSendBackwardSubItem1"
    '
    'FloatingObjectSendBackwardItem1
    '
    Me.FloatingObjectSendBackwardItem1.Id = 287
    Me.FloatingObjectSendBackwardItem1.Name = "FloatingObjectSendBackwardItem1"
    '
    'FloatingObjectSendToBackItem1
    '
    Me.FloatingObjectSendToBackItem1.Id = 288
    Me.FloatingObjectSendToBackItem1.Name = "FloatingObjectSendToBackItem1"
    '
    'FloatingObjectSendBehindTextItem1
    '
    Me.FloatingObjectSendBehindTextItem1.Id = 289
    Me.FloatingObjectSendBehindTextItem1.Name = "FloatingObjectSendBehindTextItem1"
    '
    'BarBtnFermer
    '
    Me.BarBtnFermer.Caption = "Fermer"
    Me.BarBtnFermer.Id = 290
    Me.BarBtnFermer.ImageOptions.SvgImage = My.Resources.Resources.clearheaderandfooter
    Me.BarBtnFermer.Name = "BarBtnFermer"
    '
    'HomeRibbonPage1
    '
    Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.FontRibbonPageGroup1, Me.ParagraphRibbonPageGroup1, Me.RibbonPageGroup2})
    Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
    ReduceOperation1.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
    ReduceOperation1.GroupName = Nothing
    ReduceOperation1.ItemLinkIndex = 0
    ReduceOperation1.ItemLinksCount = 0
    ReduceOperation1.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.LargeButtons
    ReduceOperation2.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
    ReduceOperation2.GroupName = Nothing
    ReduceOperation2.ItemLinkIndex = 0
    ReduceOperation2.ItemLinksCount = 0
    ReduceOperation2.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.LargeButtons
    ReduceOperation3.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
    ReduceOperation3.GroupName = Nothing
    ReduceOperation3.ItemLinkIndex = 0
    ReduceOperation3.ItemLinksCount = 0
    ReduceOperation3.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.LargeButtons
    ReduceOperation4.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
    ReduceOperation4.GroupName = Nothing
    ReduceOperation4.ItemLinkIndex = 0
    ReduceOperation4.ItemLinksCount = 0
    ReduceOperation4.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.LargeButtons
    Me.HomeRibbonPage1.ReduceOperations.Add(ReduceOperation1)
    Me.HomeRibbonPage1.ReduceOperations.Add(ReduceOperation2)
    Me.HomeRibbonPage1.ReduceOperations.Add(ReduceOperation3)
    Me.HomeRibbonPage1.ReduceOperations.Add(ReduceOperation4)
    '
    'RibbonPageGroup1
    '
    Me.RibbonPageGroup1.AllowTextClipping = False
    Me.RibbonPageGroup1.ItemLinks.Add(Me.BarBtnValider)
    Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
    Me.RibbonPageGroup1.Text = "Actions"
    '
    'FontRibbonPageGroup1
    '
    Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup12)
    Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup13)
    Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup14)
    Me.FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
    '
    'ParagraphRibbonPageGroup1
    '
    Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup17)
    Me.ParagraphRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup18)
    Me.ParagraphRibbonPageGroup1.Name = "ParagraphRibbonPageGroup1"
    '
    'RibbonPageGroup2
    '
    Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
    Me.RibbonPageGroup2.AllowTextClipping = False
    Me.RibbonPageGroup2.ItemLinks.Add(Me.BarBtnFermer)
    Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
    '
    'RichEditBarController1
    '
    Me.RichEditBarController1.BarItems.Add(Me.PasteItem1)
    Me.RichEditBarController1.BarItems.Add(Me.CutItem1)
    Me.RichEditBarController1.BarItems.Add(Me.CopyItem1)
    Me.RichEditBarController1.BarItems.Add(Me.PasteSpecialItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFontNameItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFontSizeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleFontItalicItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleFontUnderlineItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFontColorItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFontHighlightColorItem1)
    Me.RichEditBarController1.BarItems.Add(Me.MakeTextUpperCaseItem1)
    Me.RichEditBarController1.BarItems.Add(Me.MakeTextLowerCaseItem1)
    Me.RichEditBarController1.BarItems.Add(Me.CapitalizeEachWordCaseItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTextCaseItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentLeftItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentCenterItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentRightItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentJustifyItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentArabicJustifyItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentJustifyLowItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentJustifyMediumItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentJustifyHighItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphAlignmentArabicJustifyGroupItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSingleParagraphSpacingItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSesquialteralParagraphSpacingItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetDoubleParagraphSpacingItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowLineSpacingFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.AddSpacingBeforeParagraphItem1)
    Me.RichEditBarController1.BarItems.Add(Me.RemoveSpacingBeforeParagraphItem1)
    Me.RichEditBarController1.BarItems.Add(Me.AddSpacingAfterParagraphItem1)
    Me.RichEditBarController1.BarItems.Add(Me.RemoveSpacingAfterParagraphItem1)
    Me.RichEditBarController1.BarItems.Add(Me.GalleryChangeStyleItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FindItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ReplaceItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleFontBoldItem2)
    Me.RichEditBarController1.BarItems.Add(Me.InsertMergeFieldItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowAllFieldCodesItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowAllFieldResultsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleViewMergedDataItem1)
    Me.RichEditBarController1.BarItems.Add(Me.UndoItem1)
    Me.RichEditBarController1.BarItems.Add(Me.RedoItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FileNewItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FileOpenItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FileSaveAsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.QuickPrintItem1)
    Me.RichEditBarController1.BarItems.Add(Me.PrintItem1)
    Me.RichEditBarController1.BarItems.Add(Me.PrintPreviewItem1)
    Me.RichEditBarController1.BarItems.Add(Me.EncryptDocumentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowDocumentPropertiesFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertPageBreakItem21)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertFloatingPictureItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertBookmarkItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertHyperlinkItem1)
    Me.RichEditBarController1.BarItems.Add(Me.EditPageHeaderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.EditPageFooterItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertPageNumberItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertPageCountItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTextBoxItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertSymbolItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetNormalSectionPageMarginsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetNarrowSectionPageMarginsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetModerateSectionPageMarginsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetWideSectionPageMarginsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowPageMarginsSetupFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionPageMarginsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetPortraitPageOrientationItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetLandscapePageOrientationItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionPageOrientationItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionPaperKindItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSectionOneColumnItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSectionTwoColumnsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSectionThreeColumnsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowColumnsSetupFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionColumnsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertPageBreakItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertColumnBreakItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakNextPageItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakContinuousItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakEvenPageItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertSectionBreakOddPageItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertBreakItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingNoneItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingContinuousItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingRestartNewPageItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetSectionLineNumberingRestartNewSectionItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleParagraphSuppressLineNumbersItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowLineNumberingFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeSectionLineNumberingItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangePageColorItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableOfContentsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.UpdateTableOfContentsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem2)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem3)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem4)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem5)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem6)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem7)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem8)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem9)
    Me.RichEditBarController1.BarItems.Add(Me.SetParagraphHeadingLevelItem10)
    Me.RichEditBarController1.BarItems.Add(Me.AddParagraphsToTableOfContentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertFiguresCaptionItems1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTablesCaptionItems1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertEquationsCaptionItems1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertCaptionPlaceholderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableOfFiguresItems1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableOfTablesItems1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableOfEquationsItems1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableOfFiguresPlaceholderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.UpdateTableOfFiguresItem1)
    Me.RichEditBarController1.BarItems.Add(Me.CheckSpellingItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeLanguageItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ProtectDocumentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeRangeEditingPermissionsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.UnprotectDocumentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.NewCommentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteOneCommentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteAllCommentsShownItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteAllCommentsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteCommentsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.PreviousCommentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.NextCommentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeCommentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ReviewersItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ReviewingPaneItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SwitchToSimpleViewItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SwitchToDraftViewItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SwitchToPrintLayoutViewItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleShowHorizontalRulerItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleShowVerticalRulerItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ZoomOutItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ZoomInItem1)
    Me.RichEditBarController1.BarItems.Add(Me.GoToPageHeaderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.GoToPageFooterItem1)
    Me.RichEditBarController1.BarItems.Add(Me.GoToNextHeaderFooterItem1)
    Me.RichEditBarController1.BarItems.Add(Me.GoToPreviousHeaderFooterItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleLinkToPreviousItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleDifferentFirstPageItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleDifferentOddAndEvenPagesItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ClosePageHeaderFooterItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleFirstRowItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleLastRowItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleBandedRowsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleFirstColumnItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleLastColumnItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleBandedColumnsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.GalleryChangeTableStyleItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeTableBorderLineStyleItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeTableBorderLineWeightItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeTableBorderColorItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsBottomBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsTopBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsLeftBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsRightBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ResetTableCellsAllBordersItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsAllBordersItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsOutsideBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsInsideBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsInsideHorizontalBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsInsideVerticalBorderItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleShowTableGridLinesItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeTableBordersItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeTableCellsShadingItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SelectTableCellItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SelectTableColumnItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SelectTableRowItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SelectTableItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SelectTableElementsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowTablePropertiesFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowDeleteTableCellsFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteTableColumnsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteTableRowsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteTableItem1)
    Me.RichEditBarController1.BarItems.Add(Me.DeleteTableElementsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableRowAboveItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableRowBelowItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableColumnToLeftItem1)
    Me.RichEditBarController1.BarItems.Add(Me.InsertTableColumnToRightItem1)
    Me.RichEditBarController1.BarItems.Add(Me.MergeTableCellsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowSplitTableCellsForm1)
    Me.RichEditBarController1.BarItems.Add(Me.SplitTableItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableAutoFitContentsItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableAutoFitWindowItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableFixedColumnWidthItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableAutoFitItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsTopLeftAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsMiddleLeftAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsBottomLeftAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsTopCenterAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsMiddleCenterAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsBottomCenterAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsTopRightAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsMiddleRightAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ToggleTableCellsBottomRightAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ShowTableOptionsFormItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFloatingObjectFillColorItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFloatingObjectOutlineColorItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFloatingObjectOutlineWeightItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectInlineTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectSquareTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectTightTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectThroughTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectTopAndBottomTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectBehindTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectInFrontOfTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFloatingObjectTextWrapTypeItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectTopLeftAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectTopCenterAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectTopRightAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectMiddleLeftAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectMiddleCenterAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectMiddleRightAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectBottomLeftAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectBottomCenterAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.SetFloatingObjectBottomRightAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.ChangeFloatingObjectAlignmentItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectBringForwardItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectBringToFrontItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectBringInFrontOfTextItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectBringForwardSubItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectSendBackwardItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectSendToBackItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectSendBehindTextItem1)
    Me.RichEditBarController1.BarItems.Add(Me.FloatingObjectSendBackwardSubItem1)
    Me.RichEditBarController1.Control = Me.RichEditControl1
    '
    'ToggleFontBoldItem1
    '
    Me.ToggleFontBoldItem1.Id = 16
    Me.ToggleFontBoldItem1.Name = "ToggleFontBoldItem1"
    '
    'ClearFormattingItem1
    '
    Me.ClearFormattingItem1.Id = 81
    Me.ClearFormattingItem1.Name = "ClearFormattingItem1"
    '
    'UnitOfWork1
    '
    Me.UnitOfWork1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
    Me.UnitOfWork1.TrackPropertiesModifications = False
    '
    'XParamSignatureMail
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(698, 360)
    Me.Controls.Add(Me.RichEditControl1)
    Me.Controls.Add(Me.RibbonControl1)
    Me.Name = "XParamSignatureMail"
    Me.Text = "Signature Email"
    CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemRichEditFontSizeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemBorderLineStyle1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemBorderLineWeight1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemFloatingObjectOutlineWeight1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RichEditBarController1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
