Partial Class XanalyseDashBoardCreator
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XanalyseDashBoardCreator))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.DashboardDesigner1 = New DevExpress.DashboardWin.DashboardDesigner()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.DashboardBackstageViewControl1 = New DevExpress.DashboardWin.Bars.DashboardBackstageViewControl()
        Me.DashboardBarAndDockingController1 = New DevExpress.DashboardWin.Native.DashboardBarAndDockingController(Me.components)
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.RecentDashboardsControl1 = New DevExpress.DashboardWin.Bars.RecentDashboardsControl()
        Me.DashboardBackstageRecentTab1 = New DevExpress.DashboardWin.Bars.DashboardBackstageRecentTab()
        Me.DashboardBackstageNewButton1 = New DevExpress.DashboardWin.Bars.DashboardBackstageNewButton()
        Me.DashboardBackstageOpenButton1 = New DevExpress.DashboardWin.Bars.DashboardBackstageOpenButton()
        Me.DashboardBackstageSaveButton1 = New DevExpress.DashboardWin.Bars.DashboardBackstageSaveButton()
        Me.DashboardBackstageSaveAsButton1 = New DevExpress.DashboardWin.Bars.DashboardBackstageSaveAsButton()
        Me.FileNewBarItem1 = New DevExpress.DashboardWin.Bars.FileNewBarItem()
        Me.FileOpenBarItem1 = New DevExpress.DashboardWin.Bars.FileOpenBarItem()
        Me.FileSaveBarItem1 = New DevExpress.DashboardWin.Bars.FileSaveBarItem()
        Me.FileSaveAsBarItem1 = New DevExpress.DashboardWin.Bars.FileSaveAsBarItem()
        Me.UndoBarItem1 = New DevExpress.DashboardWin.Bars.UndoBarItem()
        Me.RedoBarItem1 = New DevExpress.DashboardWin.Bars.RedoBarItem()
        Me.NewDataSourceBarItem1 = New DevExpress.DashboardWin.Bars.NewDataSourceBarItem()
        Me.EditDataSourceBarItem1 = New DevExpress.DashboardWin.Bars.EditDataSourceBarItem()
        Me.RenameDataSourceBarItem1 = New DevExpress.DashboardWin.Bars.RenameDataSourceBarItem()
        Me.DeleteDataSourceBarItem1 = New DevExpress.DashboardWin.Bars.DeleteDataSourceBarItem()
        Me.ServerModeBarItem1 = New DevExpress.DashboardWin.Bars.ServerModeBarItem()
        Me.AddCalculatedFieldBarItem1 = New DevExpress.DashboardWin.Bars.AddCalculatedFieldBarItem()
        Me.DashboardParametersBarItem1 = New DevExpress.DashboardWin.Bars.DashboardParametersBarItem()
        Me.EditDataSourceFilterBarItem1 = New DevExpress.DashboardWin.Bars.EditDataSourceFilterBarItem()
        Me.ClearDataSourceFilterBarItem1 = New DevExpress.DashboardWin.Bars.ClearDataSourceFilterBarItem()
        Me.InsertPivotBarItem1 = New DevExpress.DashboardWin.Bars.InsertPivotBarItem()
        Me.InsertGridBarItem1 = New DevExpress.DashboardWin.Bars.InsertGridBarItem()
        Me.InsertChartBarItem1 = New DevExpress.DashboardWin.Bars.InsertChartBarItem()
        Me.InsertPiesBarItem1 = New DevExpress.DashboardWin.Bars.InsertPiesBarItem()
        Me.InsertGaugesBarItem1 = New DevExpress.DashboardWin.Bars.InsertGaugesBarItem()
        Me.InsertCardsBarItem1 = New DevExpress.DashboardWin.Bars.InsertCardsBarItem()
        Me.InsertChoroplethMapBarItem1 = New DevExpress.DashboardWin.Bars.InsertChoroplethMapBarItem()
        Me.InsertGeoPointMapBarSubItem1 = New DevExpress.DashboardWin.Bars.InsertGeoPointMapBarSubItem()
        Me.InsertGeoPointMapBarItem1 = New DevExpress.DashboardWin.Bars.InsertGeoPointMapBarItem()
        Me.InsertBubbleMapBarItem1 = New DevExpress.DashboardWin.Bars.InsertBubbleMapBarItem()
        Me.InsertPieMapBarItem1 = New DevExpress.DashboardWin.Bars.InsertPieMapBarItem()
        Me.InsertRangeFilterBarItem1 = New DevExpress.DashboardWin.Bars.InsertRangeFilterBarItem()
        Me.InsertImageBarItem1 = New DevExpress.DashboardWin.Bars.InsertImageBarItem()
        Me.InsertTextBoxBarItem1 = New DevExpress.DashboardWin.Bars.InsertTextBoxBarItem()
        Me.DuplicateItemBarItem1 = New DevExpress.DashboardWin.Bars.DuplicateItemBarItem()
        Me.DeleteItemBarItem1 = New DevExpress.DashboardWin.Bars.DeleteItemBarItem()
        Me.ConvertDashboardItemTypeBarItem1 = New DevExpress.DashboardWin.Bars.ConvertDashboardItemTypeBarItem()
        Me.ConvertToPivotBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToPivotBarItem()
        Me.ConvertToGridBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToGridBarItem()
        Me.ConvertToChartBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToChartBarItem()
        Me.ConvertToPieBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToPieBarItem()
        Me.ConvertToGaugeBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToGaugeBarItem()
        Me.ConvertToCardBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToCardBarItem()
        Me.ConvertToChoroplethMapBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToChoroplethMapBarItem()
        Me.ConvertGeoPointMapBaseBarItem1 = New DevExpress.DashboardWin.Bars.ConvertGeoPointMapBaseBarItem()
        Me.ConvertToGeoPointMapBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToGeoPointMapBarItem()
        Me.ConvertToBubbleMapBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToBubbleMapBarItem()
        Me.ConvertToPieMapBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToPieMapBarItem()
        Me.ConvertToRangeFilterBarItem1 = New DevExpress.DashboardWin.Bars.ConvertToRangeFilterBarItem()
        Me.RemoveDataItemsBarItem1 = New DevExpress.DashboardWin.Bars.RemoveDataItemsBarItem()
        Me.TransposeItemBarItem1 = New DevExpress.DashboardWin.Bars.TransposeItemBarItem()
        Me.DashboardTitleBarItem1 = New DevExpress.DashboardWin.Bars.DashboardTitleBarItem()
        Me.SetCurrencyCultureBarItem1 = New DevExpress.DashboardWin.Bars.SetCurrencyCultureBarItem()
        Me.DashboardSkinsBarItem1 = New DevExpress.DashboardWin.Bars.DashboardSkinsBarItem()
        Me.EditFilterBarItem1 = New DevExpress.DashboardWin.Bars.EditFilterBarItem()
        Me.ClearFilterBarItem1 = New DevExpress.DashboardWin.Bars.ClearFilterBarItem()
        Me.MasterFilterBarItem1 = New DevExpress.DashboardWin.Bars.MasterFilterBarItem()
        Me.MultipleValuesMasterFilterBarItem1 = New DevExpress.DashboardWin.Bars.MultipleValuesMasterFilterBarItem()
        Me.DrillDownBarItem1 = New DevExpress.DashboardWin.Bars.DrillDownBarItem()
        Me.IgnoreMasterFiltersBarItem1 = New DevExpress.DashboardWin.Bars.IgnoreMasterFiltersBarItem()
        Me.CrossDataSourceFilteringBarItem1 = New DevExpress.DashboardWin.Bars.CrossDataSourceFilteringBarItem()
        Me.ChartTargetDimensionsArgumentsBarItem1 = New DevExpress.DashboardWin.Bars.ChartTargetDimensionsArgumentsBarItem()
        Me.ChartTargetDimensionsSeriesBarItem1 = New DevExpress.DashboardWin.Bars.ChartTargetDimensionsSeriesBarItem()
        Me.PieTargetDimensionsArgumentsBarItem1 = New DevExpress.DashboardWin.Bars.PieTargetDimensionsArgumentsBarItem()
        Me.PieTargetDimensionsSeriesBarItem1 = New DevExpress.DashboardWin.Bars.PieTargetDimensionsSeriesBarItem()
        Me.GeoPointMapClusterizationBarItem1 = New DevExpress.DashboardWin.Bars.GeoPointMapClusterizationBarItem()
        Me.ShowItemCaptionBarItem1 = New DevExpress.DashboardWin.Bars.ShowItemCaptionBarItem()
        Me.EditItemNamesBarItem1 = New DevExpress.DashboardWin.Bars.EditItemNamesBarItem()
        Me.ContentAutoArrangeBarItem1 = New DevExpress.DashboardWin.Bars.ContentAutoArrangeBarItem()
        Me.ContentArrangeInColumnsBarItem1 = New DevExpress.DashboardWin.Bars.ContentArrangeInColumnsBarItem()
        Me.ContentArrangeInRowsBarItem1 = New DevExpress.DashboardWin.Bars.ContentArrangeInRowsBarItem()
        Me.ContentArrangementCountBarItem1 = New DevExpress.DashboardWin.Bars.ContentArrangementCountBarItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.GridHorizontalLinesBarItem1 = New DevExpress.DashboardWin.Bars.GridHorizontalLinesBarItem()
        Me.GridVerticalLinesBarItem1 = New DevExpress.DashboardWin.Bars.GridVerticalLinesBarItem()
        Me.GridMergeCellsBarItem1 = New DevExpress.DashboardWin.Bars.GridMergeCellsBarItem()
        Me.GridBandedRowsBarItem1 = New DevExpress.DashboardWin.Bars.GridBandedRowsBarItem()
        Me.GridColumnHeadersBarItem1 = New DevExpress.DashboardWin.Bars.GridColumnHeadersBarItem()
        Me.ChartRotateBarItem1 = New DevExpress.DashboardWin.Bars.ChartRotateBarItem()
        Me.ChartXAxisSettingsBarItem1 = New DevExpress.DashboardWin.Bars.ChartXAxisSettingsBarItem()
        Me.ChartYAxisSettingsBarItem1 = New DevExpress.DashboardWin.Bars.ChartYAxisSettingsBarItem()
        Me.ChartShowLegendBarItem1 = New DevExpress.DashboardWin.Bars.ChartShowLegendBarItem()
        Me.GalleryChartLegendPositionItem1 = New DevExpress.DashboardWin.Bars.GalleryChartLegendPositionItem()
        Me.GalleryChartSeriesTypeItem1 = New DevExpress.DashboardWin.Bars.GalleryChartSeriesTypeItem()
        Me.PieLabelsDataLabelsBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsBarItem()
        Me.PieLabelsDataLabelsNoneBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsNoneBarItem()
        Me.PieLabelsDataLabelArgumentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelArgumentBarItem()
        Me.PieLabelsDataLabelsValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsValueBarItem()
        Me.PieLabelsDataLabelsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentAndValueBarItem()
        Me.PieLabelsDataLabelsPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsPercentBarItem()
        Me.PieLabelsDataLabelsValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsValueAndPercentBarItem()
        Me.PieLabelsDataLabelsArgumentAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentAndPercentBarItem()
        Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentValueAndPercentBarItem()
        Me.PieTooltipsBarItem1 = New DevExpress.DashboardWin.Bars.PieTooltipsBarItem()
        Me.PieLabelsTooltipsNoneBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsNoneBarItem()
        Me.PieLabelsTooltipsArgumentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentBarItem()
        Me.PieLabelsTooltipsValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsValueBarItem()
        Me.PieLabelsTooltipsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentAndValueBarItem()
        Me.PieLabelsTooltipsPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsPercentBarItem()
        Me.PieLabelsTooltipsValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsValueAndPercentBarItem()
        Me.PieLabelsTooltipsArgumentAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentAndPercentBarItem()
        Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentValueAndPercentBarItem()
        Me.PieStylePieBarItem1 = New DevExpress.DashboardWin.Bars.PieStylePieBarItem()
        Me.PieStyleDonutBarItem1 = New DevExpress.DashboardWin.Bars.PieStyleDonutBarItem()
        Me.PieShowCaptionsBarItem1 = New DevExpress.DashboardWin.Bars.PieShowCaptionsBarItem()
        Me.GaugeStyleFullCircularBarItem1 = New DevExpress.DashboardWin.Bars.GaugeStyleFullCircularBarItem()
        Me.GaugeStyleHalfCircularBarItem1 = New DevExpress.DashboardWin.Bars.GaugeStyleHalfCircularBarItem()
        Me.GaugeStyleLeftQuarterCircularBarItem1 = New DevExpress.DashboardWin.Bars.GaugeStyleLeftQuarterCircularBarItem()
        Me.GaugeStyleRightQuarterCircularBarItem1 = New DevExpress.DashboardWin.Bars.GaugeStyleRightQuarterCircularBarItem()
        Me.GaugeStyleThreeForthCircularBarItem1 = New DevExpress.DashboardWin.Bars.GaugeStyleThreeForthCircularBarItem()
        Me.GaugeStyleLinearHorizontalBarItem1 = New DevExpress.DashboardWin.Bars.GaugeStyleLinearHorizontalBarItem()
        Me.GaugeStyleLinearVerticalBarItem1 = New DevExpress.DashboardWin.Bars.GaugeStyleLinearVerticalBarItem()
        Me.GaugeShowCaptionsBarItem1 = New DevExpress.DashboardWin.Bars.GaugeShowCaptionsBarItem()
        Me.ImageLoadBarItem1 = New DevExpress.DashboardWin.Bars.ImageLoadBarItem()
        Me.ImageImportBarItem1 = New DevExpress.DashboardWin.Bars.ImageImportBarItem()
        Me.ImageSizeModeClipBarItem1 = New DevExpress.DashboardWin.Bars.ImageSizeModeClipBarItem()
        Me.ImageSizeModeStretchBarItem1 = New DevExpress.DashboardWin.Bars.ImageSizeModeStretchBarItem()
        Me.ImageSizeModeSqueezeBarItem1 = New DevExpress.DashboardWin.Bars.ImageSizeModeSqueezeBarItem()
        Me.ImageSizeModeZoomBarItem1 = New DevExpress.DashboardWin.Bars.ImageSizeModeZoomBarItem()
        Me.ImageAlignmentTopLeftBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentTopLeftBarItem()
        Me.ImageAlignmentCenterLeftBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentCenterLeftBarItem()
        Me.ImageAlignmentBottomLeftBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentBottomLeftBarItem()
        Me.ImageAlignmentTopCenterBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentTopCenterBarItem()
        Me.ImageAlignmentCenterCenterBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentCenterCenterBarItem()
        Me.ImageAlignmentBottomCenterBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentBottomCenterBarItem()
        Me.ImageAlignmentTopRightBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentTopRightBarItem()
        Me.ImageAlignmentCenterRightBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentCenterRightBarItem()
        Me.ImageAlignmentBottomRightBarItem1 = New DevExpress.DashboardWin.Bars.ImageAlignmentBottomRightBarItem()
        Me.TextBoxEditTextBarItem1 = New DevExpress.DashboardWin.Bars.TextBoxEditTextBarItem()
        Me.RangeFilterLineSeriesTypeBarItem1 = New DevExpress.DashboardWin.Bars.RangeFilterLineSeriesTypeBarItem()
        Me.RangeFilterStackedLineSeriesTypeBarItem1 = New DevExpress.DashboardWin.Bars.RangeFilterStackedLineSeriesTypeBarItem()
        Me.RangeFilterFullStackedLineSeriesTypeBarItem1 = New DevExpress.DashboardWin.Bars.RangeFilterFullStackedLineSeriesTypeBarItem()
        Me.RangeFilterAreaSeriesTypeBarItem1 = New DevExpress.DashboardWin.Bars.RangeFilterAreaSeriesTypeBarItem()
        Me.RangeFilterStackedAreaSeriesTypeBarItem1 = New DevExpress.DashboardWin.Bars.RangeFilterStackedAreaSeriesTypeBarItem()
        Me.RangeFilterFullStackedAreaSeriesTypeBarItem1 = New DevExpress.DashboardWin.Bars.RangeFilterFullStackedAreaSeriesTypeBarItem()
        Me.PivotInitialStateBarItem1 = New DevExpress.DashboardWin.Bars.PivotInitialStateBarItem()
        Me.PivotAutoExpandColumnBarItem1 = New DevExpress.DashboardWin.Bars.PivotAutoExpandColumnBarItem()
        Me.PivotAutoExpandRowBarItem1 = New DevExpress.DashboardWin.Bars.PivotAutoExpandRowBarItem()
        Me.MapLoadBarItem1 = New DevExpress.DashboardWin.Bars.MapLoadBarItem()
        Me.MapImportBarItem1 = New DevExpress.DashboardWin.Bars.MapImportBarItem()
        Me.MapDefaultShapefileBarItem1 = New DevExpress.DashboardWin.Bars.MapDefaultShapefileBarItem()
        Me.MapWorldCountriesBarItem1 = New DevExpress.DashboardWin.Bars.MapWorldCountriesBarItem()
        Me.MapEuropeBarItem1 = New DevExpress.DashboardWin.Bars.MapEuropeBarItem()
        Me.MapAsiaBarItem1 = New DevExpress.DashboardWin.Bars.MapAsiaBarItem()
        Me.MapNorthAmericaBarItem1 = New DevExpress.DashboardWin.Bars.MapNorthAmericaBarItem()
        Me.MapSouthAmericaBarItem1 = New DevExpress.DashboardWin.Bars.MapSouthAmericaBarItem()
        Me.MapAfricaBarItem1 = New DevExpress.DashboardWin.Bars.MapAfricaBarItem()
        Me.MapUSABarItem1 = New DevExpress.DashboardWin.Bars.MapUSABarItem()
        Me.MapCanadaBarItem1 = New DevExpress.DashboardWin.Bars.MapCanadaBarItem()
        Me.MapLockNavigationBarItem1 = New DevExpress.DashboardWin.Bars.MapLockNavigationBarItem()
        Me.MapFullExtentBarItem1 = New DevExpress.DashboardWin.Bars.MapFullExtentBarItem()
        Me.MapShowLegendBarItem1 = New DevExpress.DashboardWin.Bars.MapShowLegendBarItem()
        Me.GalleryMapLegendPositionItem1 = New DevExpress.DashboardWin.Bars.GalleryMapLegendPositionItem()
        Me.ChangeWeightedLegendTypeBarItem1 = New DevExpress.DashboardWin.Bars.ChangeWeightedLegendTypeBarItem()
        Me.WeightedLegendNoneBarItem1 = New DevExpress.DashboardWin.Bars.WeightedLegendNoneBarItem()
        Me.WeightedLegendLinearBarItem1 = New DevExpress.DashboardWin.Bars.WeightedLegendLinearBarItem()
        Me.WeightedLegendNestedBarItem1 = New DevExpress.DashboardWin.Bars.WeightedLegendNestedBarItem()
        Me.GalleryWeightedLegendPositionItem1 = New DevExpress.DashboardWin.Bars.GalleryWeightedLegendPositionItem()
        Me.PieMapIsWeightedBarItem1 = New DevExpress.DashboardWin.Bars.PieMapIsWeightedBarItem()
        Me.QuickAccessUndoBarItem1 = New DevExpress.DashboardWin.Bars.QuickAccessUndoBarItem()
        Me.QuickAccessRedoBarItem1 = New DevExpress.DashboardWin.Bars.QuickAccessRedoBarItem()
        Me.PivotToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.PivotToolsRibbonPageCategory()
        Me.DataRibbonPage1 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.PivotLayoutRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.PivotLayoutRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage9 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup9 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.GridToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.GridToolsRibbonPageCategory()
        Me.DataRibbonPage2 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage1 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.GridCellsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.GridCellsRibbonPageGroup()
        Me.ChartToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.ChartToolsRibbonPageCategory()
        Me.DataRibbonPage3 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.TargetDimensionsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.TargetDimensionsRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage2 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.ChartLayoutPageGroup1 = New DevExpress.DashboardWin.Bars.ChartLayoutPageGroup()
        Me.ChartLegendPositionPageGroup1 = New DevExpress.DashboardWin.Bars.ChartLegendPositionPageGroup()
        Me.ChartStylePageGroup1 = New DevExpress.DashboardWin.Bars.ChartStylePageGroup()
        Me.PiesToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.PiesToolsRibbonPageCategory()
        Me.DataRibbonPage4 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup4 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup4 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.TargetDimensionsRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.TargetDimensionsRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage3 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.ContentArrangementRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.ContentArrangementRibbonPageGroup()
        Me.PieLabelsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.PieLabelsRibbonPageGroup()
        Me.PieStyleRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.PieStyleRibbonPageGroup()
        Me.GaugesToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.GaugesToolsRibbonPageCategory()
        Me.DataRibbonPage5 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup5 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup4 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup5 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage4 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup4 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.ContentArrangementRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.ContentArrangementRibbonPageGroup()
        Me.GaugeStyleRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.GaugeStyleRibbonPageGroup()
        Me.GaugesLabelsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.GaugesLabelsRibbonPageGroup()
        Me.CardsToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.CardsToolsRibbonPageCategory()
        Me.DataRibbonPage6 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup6 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup5 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup6 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage5 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup5 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.ContentArrangementRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.ContentArrangementRibbonPageGroup()
        Me.RangeFilterToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.RangeFilterToolsRibbonPageCategory()
        Me.DataRibbonPage7 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup7 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup7 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage8 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup8 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.RangeFilterSeriesTypeRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.RangeFilterSeriesTypeRibbonPageGroup()
        Me.ChoroplethMapToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.ChoroplethMapToolsRibbonPageCategory()
        Me.DataRibbonPage8 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup8 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup6 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup8 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage10 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup10 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.MapShapefileRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.MapShapefileRibbonPageGroup()
        Me.MapNavigationPageGroup1 = New DevExpress.DashboardWin.Bars.MapNavigationPageGroup()
        Me.MapLegendPositionPageGroup1 = New DevExpress.DashboardWin.Bars.MapLegendPositionPageGroup()
        Me.GeoPointMapToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.GeoPointMapToolsRibbonPageCategory()
        Me.DataRibbonPage9 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup9 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup7 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup9 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.GeoPointMapClusterizationRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.GeoPointMapClusterizationRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage11 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup11 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.MapShapefileRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.MapShapefileRibbonPageGroup()
        Me.MapNavigationPageGroup2 = New DevExpress.DashboardWin.Bars.MapNavigationPageGroup()
        Me.BubbleMapToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.BubbleMapToolsRibbonPageCategory()
        Me.DataRibbonPage10 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup10 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup8 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup10 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.GeoPointMapClusterizationRibbonPageGroup2 = New DevExpress.DashboardWin.Bars.GeoPointMapClusterizationRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage12 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup12 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.MapShapefileRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.MapShapefileRibbonPageGroup()
        Me.MapNavigationPageGroup3 = New DevExpress.DashboardWin.Bars.MapNavigationPageGroup()
        Me.MapLegendPositionPageGroup2 = New DevExpress.DashboardWin.Bars.MapLegendPositionPageGroup()
        Me.WeightedLegendPageGroup1 = New DevExpress.DashboardWin.Bars.WeightedLegendPageGroup()
        Me.PieMapToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.PieMapToolsRibbonPageCategory()
        Me.DataRibbonPage11 = New DevExpress.DashboardWin.Bars.DataRibbonPage()
        Me.FilteringRibbonPageGroup11 = New DevExpress.DashboardWin.Bars.FilteringRibbonPageGroup()
        Me.MasterFilterRibbonPageGroup9 = New DevExpress.DashboardWin.Bars.MasterFilterRibbonPageGroup()
        Me.InteractivitySettingsRibbonPageGroup11 = New DevExpress.DashboardWin.Bars.InteractivitySettingsRibbonPageGroup()
        Me.GeoPointMapClusterizationRibbonPageGroup3 = New DevExpress.DashboardWin.Bars.GeoPointMapClusterizationRibbonPageGroup()
        Me.DashboardItemDesignRibbonPage13 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup13 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.MapShapefileRibbonPageGroup4 = New DevExpress.DashboardWin.Bars.MapShapefileRibbonPageGroup()
        Me.MapNavigationPageGroup4 = New DevExpress.DashboardWin.Bars.MapNavigationPageGroup()
        Me.MapLegendPositionPageGroup3 = New DevExpress.DashboardWin.Bars.MapLegendPositionPageGroup()
        Me.WeightedLegendPageGroup2 = New DevExpress.DashboardWin.Bars.WeightedLegendPageGroup()
        Me.PieMapOptionsPageGroup1 = New DevExpress.DashboardWin.Bars.PieMapOptionsPageGroup()
        Me.ImageToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.ImageToolsRibbonPageCategory()
        Me.DashboardItemDesignRibbonPage6 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup6 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.ImageOpenRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.ImageOpenRibbonPageGroup()
        Me.ImageSizeModeRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.ImageSizeModeRibbonPageGroup()
        Me.ImageAlignmentRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.ImageAlignmentRibbonPageGroup()
        Me.TextBoxToolsRibbonPageCategory1 = New DevExpress.DashboardWin.Bars.TextBoxToolsRibbonPageCategory()
        Me.DashboardItemDesignRibbonPage7 = New DevExpress.DashboardWin.Bars.DashboardItemDesignRibbonPage()
        Me.CommonItemDesignRibbonPageGroup7 = New DevExpress.DashboardWin.Bars.CommonItemDesignRibbonPageGroup()
        Me.TextBoxSettingsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.TextBoxSettingsRibbonPageGroup()
        Me.HomeRibbonPage1 = New DevExpress.DashboardWin.Bars.HomeRibbonPage()
        Me.FileRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.FileRibbonPageGroup()
        Me.HistoryRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.HistoryRibbonPageGroup()
        Me.InsertRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.InsertRibbonPageGroup()
        Me.ItemOperationRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.ItemOperationRibbonPageGroup()
        Me.DashboardDesignRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.DashboardDesignRibbonPageGroup()
        Me.QuickAccessHistoryRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.QuickAccessHistoryRibbonPageGroup()
        Me.DataSourceRibbonPage1 = New DevExpress.DashboardWin.Bars.DataSourceRibbonPage()
        Me.DataSourceRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.DataSourceRibbonPageGroup()
        Me.DataSourceElementsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.DataSourceElementsRibbonPageGroup()
        Me.DataSourceFilteringRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.DataSourceFilteringRibbonPageGroup()
        Me.ViewRibbonPage1 = New DevExpress.DashboardWin.Bars.ViewRibbonPage()
        Me.SkinsRibbonPageGroup1 = New DevExpress.DashboardWin.Bars.SkinsRibbonPageGroup()
        Me.DashboardBarController1 = New DevExpress.DashboardWin.Bars.DashboardBarController(Me.components)
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
        Me.XpVwLigne = New DevExpress.Xpo.XPView(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardBackstageViewControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DashboardBackstageViewControl1.SuspendLayout()
        CType(Me.DashboardBarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl1.SuspendLayout()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitOfWork1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpVwLigne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 146)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(743, 66)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 216)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(743, 56)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Visible = False
        '
        'DashboardDesigner1
        '
        Me.DashboardDesigner1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.DashboardDesigner1.Appearance.Options.UseBackColor = True
        Me.DashboardDesigner1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DashboardDesigner1.ImageExportOptions.ExportFilters = True
        Me.DashboardDesigner1.Location = New System.Drawing.Point(0, 212)
        Me.DashboardDesigner1.LookAndFeel.TouchScaleFactor = 1.0!
        Me.DashboardDesigner1.MenuManager = Me.RibbonControl1
        Me.DashboardDesigner1.Name = "DashboardDesigner1"
        Me.DashboardDesigner1.PdfExportOptions.DashboardStatePosition = DevExpress.DashboardCommon.DashboardStateExportPosition.Bottom
        Me.DashboardDesigner1.PdfExportOptions.ExportFilters = True
        Me.DashboardDesigner1.PrintPreviewOptions.DashboardStatePosition = DevExpress.DashboardCommon.DashboardStateExportPosition.Bottom
        Me.DashboardDesigner1.PrintPreviewOptions.ExportFilters = True
        Me.DashboardDesigner1.Size = New System.Drawing.Size(743, 4)
        Me.DashboardDesigner1.TabIndex = 2
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowContentChangeAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ApplicationButtonDropDownControl = Me.DashboardBackstageViewControl1
        Me.RibbonControl1.Controller = Me.DashboardBarAndDockingController1
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.FileNewBarItem1, Me.FileOpenBarItem1, Me.FileSaveBarItem1, Me.FileSaveAsBarItem1, Me.UndoBarItem1, Me.RedoBarItem1, Me.NewDataSourceBarItem1, Me.EditDataSourceBarItem1, Me.RenameDataSourceBarItem1, Me.DeleteDataSourceBarItem1, Me.ServerModeBarItem1, Me.AddCalculatedFieldBarItem1, Me.DashboardParametersBarItem1, Me.EditDataSourceFilterBarItem1, Me.ClearDataSourceFilterBarItem1, Me.InsertPivotBarItem1, Me.InsertGridBarItem1, Me.InsertChartBarItem1, Me.InsertPiesBarItem1, Me.InsertGaugesBarItem1, Me.InsertCardsBarItem1, Me.InsertChoroplethMapBarItem1, Me.InsertGeoPointMapBarSubItem1, Me.InsertGeoPointMapBarItem1, Me.InsertBubbleMapBarItem1, Me.InsertPieMapBarItem1, Me.InsertRangeFilterBarItem1, Me.InsertImageBarItem1, Me.InsertTextBoxBarItem1, Me.DuplicateItemBarItem1, Me.DeleteItemBarItem1, Me.ConvertDashboardItemTypeBarItem1, Me.ConvertToPivotBarItem1, Me.ConvertToGridBarItem1, Me.ConvertToChartBarItem1, Me.ConvertToPieBarItem1, Me.ConvertToGaugeBarItem1, Me.ConvertToCardBarItem1, Me.ConvertToChoroplethMapBarItem1, Me.ConvertToGeoPointMapBarItem1, Me.ConvertToBubbleMapBarItem1, Me.ConvertToPieMapBarItem1, Me.ConvertGeoPointMapBaseBarItem1, Me.ConvertToRangeFilterBarItem1, Me.RemoveDataItemsBarItem1, Me.TransposeItemBarItem1, Me.DashboardTitleBarItem1, Me.SetCurrencyCultureBarItem1, Me.DashboardSkinsBarItem1, Me.EditFilterBarItem1, Me.ClearFilterBarItem1, Me.MasterFilterBarItem1, Me.MultipleValuesMasterFilterBarItem1, Me.DrillDownBarItem1, Me.IgnoreMasterFiltersBarItem1, Me.CrossDataSourceFilteringBarItem1, Me.ChartTargetDimensionsArgumentsBarItem1, Me.ChartTargetDimensionsSeriesBarItem1, Me.PieTargetDimensionsArgumentsBarItem1, Me.PieTargetDimensionsSeriesBarItem1, Me.GeoPointMapClusterizationBarItem1, Me.ShowItemCaptionBarItem1, Me.EditItemNamesBarItem1, Me.ContentAutoArrangeBarItem1, Me.ContentArrangeInColumnsBarItem1, Me.ContentArrangeInRowsBarItem1, Me.ContentArrangementCountBarItem1, Me.GridHorizontalLinesBarItem1, Me.GridVerticalLinesBarItem1, Me.GridMergeCellsBarItem1, Me.GridBandedRowsBarItem1, Me.GridColumnHeadersBarItem1, Me.ChartRotateBarItem1, Me.ChartXAxisSettingsBarItem1, Me.ChartYAxisSettingsBarItem1, Me.ChartShowLegendBarItem1, Me.GalleryChartLegendPositionItem1, Me.GalleryChartSeriesTypeItem1, Me.PieLabelsDataLabelsBarItem1, Me.PieLabelsDataLabelsNoneBarItem1, Me.PieLabelsDataLabelArgumentBarItem1, Me.PieLabelsDataLabelsValueBarItem1, Me.PieLabelsDataLabelsArgumentAndValueBarItem1, Me.PieLabelsDataLabelsPercentBarItem1, Me.PieLabelsDataLabelsValueAndPercentBarItem1, Me.PieLabelsDataLabelsArgumentAndPercentBarItem1, Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1, Me.PieTooltipsBarItem1, Me.PieLabelsTooltipsNoneBarItem1, Me.PieLabelsTooltipsArgumentBarItem1, Me.PieLabelsTooltipsValueBarItem1, Me.PieLabelsTooltipsArgumentAndValueBarItem1, Me.PieLabelsTooltipsPercentBarItem1, Me.PieLabelsTooltipsValueAndPercentBarItem1, Me.PieLabelsTooltipsArgumentAndPercentBarItem1, Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1, Me.PieStylePieBarItem1, Me.PieStyleDonutBarItem1, Me.PieShowCaptionsBarItem1, Me.GaugeStyleFullCircularBarItem1, Me.GaugeStyleHalfCircularBarItem1, Me.GaugeStyleLeftQuarterCircularBarItem1, Me.GaugeStyleRightQuarterCircularBarItem1, Me.GaugeStyleThreeForthCircularBarItem1, Me.GaugeStyleLinearHorizontalBarItem1, Me.GaugeStyleLinearVerticalBarItem1, Me.GaugeShowCaptionsBarItem1, Me.ImageLoadBarItem1, Me.ImageImportBarItem1, Me.ImageSizeModeClipBarItem1, Me.ImageSizeModeStretchBarItem1, Me.ImageSizeModeSqueezeBarItem1, Me.ImageSizeModeZoomBarItem1, Me.ImageAlignmentTopLeftBarItem1, Me.ImageAlignmentCenterLeftBarItem1, Me.ImageAlignmentBottomLeftBarItem1, Me.ImageAlignmentTopCenterBarItem1, Me.ImageAlignmentCenterCenterBarItem1, Me.ImageAlignmentBottomCenterBarItem1, Me.ImageAlignmentTopRightBarItem1, Me.ImageAlignmentCenterRightBarItem1, Me.ImageAlignmentBottomRightBarItem1, Me.TextBoxEditTextBarItem1, Me.RangeFilterLineSeriesTypeBarItem1, Me.RangeFilterStackedLineSeriesTypeBarItem1, Me.RangeFilterFullStackedLineSeriesTypeBarItem1, Me.RangeFilterAreaSeriesTypeBarItem1, Me.RangeFilterStackedAreaSeriesTypeBarItem1, Me.RangeFilterFullStackedAreaSeriesTypeBarItem1, Me.PivotInitialStateBarItem1, Me.PivotAutoExpandColumnBarItem1, Me.PivotAutoExpandRowBarItem1, Me.MapLoadBarItem1, Me.MapImportBarItem1, Me.MapDefaultShapefileBarItem1, Me.MapWorldCountriesBarItem1, Me.MapEuropeBarItem1, Me.MapAsiaBarItem1, Me.MapNorthAmericaBarItem1, Me.MapSouthAmericaBarItem1, Me.MapAfricaBarItem1, Me.MapUSABarItem1, Me.MapCanadaBarItem1, Me.MapLockNavigationBarItem1, Me.MapFullExtentBarItem1, Me.MapShowLegendBarItem1, Me.GalleryMapLegendPositionItem1, Me.ChangeWeightedLegendTypeBarItem1, Me.WeightedLegendNoneBarItem1, Me.WeightedLegendLinearBarItem1, Me.WeightedLegendNestedBarItem1, Me.GalleryWeightedLegendPositionItem1, Me.PieMapIsWeightedBarItem1, Me.QuickAccessUndoBarItem1, Me.QuickAccessRedoBarItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 158
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsAnimation.PageCategoryShowAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.PivotToolsRibbonPageCategory1, Me.GridToolsRibbonPageCategory1, Me.ChartToolsRibbonPageCategory1, Me.PiesToolsRibbonPageCategory1, Me.GaugesToolsRibbonPageCategory1, Me.CardsToolsRibbonPageCategory1, Me.RangeFilterToolsRibbonPageCategory1, Me.ChoroplethMapToolsRibbonPageCategory1, Me.GeoPointMapToolsRibbonPageCategory1, Me.BubbleMapToolsRibbonPageCategory1, Me.PieMapToolsRibbonPageCategory1, Me.ImageToolsRibbonPageCategory1, Me.TextBoxToolsRibbonPageCategory1})
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.HomeRibbonPage1, Me.DataSourceRibbonPage1, Me.ViewRibbonPage1})
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.FileSaveBarItem1)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.QuickAccessUndoBarItem1)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.QuickAccessRedoBarItem1)
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.RibbonControl1.Size = New System.Drawing.Size(743, 146)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        '
        'DashboardBackstageViewControl1
        '
        Me.DashboardBackstageViewControl1.Controller = Me.DashboardBarAndDockingController1
        Me.DashboardBackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.DashboardBackstageViewControl1.DashboardRecentTab = Me.DashboardBackstageRecentTab1
        Me.DashboardBackstageViewControl1.Items.Add(Me.DashboardBackstageNewButton1)
        Me.DashboardBackstageViewControl1.Items.Add(Me.DashboardBackstageOpenButton1)
        Me.DashboardBackstageViewControl1.Items.Add(Me.DashboardBackstageSaveButton1)
        Me.DashboardBackstageViewControl1.Items.Add(Me.DashboardBackstageSaveAsButton1)
        Me.DashboardBackstageViewControl1.Items.Add(Me.DashboardBackstageRecentTab1)
        Me.DashboardBackstageViewControl1.Location = New System.Drawing.Point(0, 0)
        Me.DashboardBackstageViewControl1.Name = "DashboardBackstageViewControl1"
        Me.DashboardBackstageViewControl1.OwnerControl = Me.RibbonControl1
        Me.DashboardBackstageViewControl1.SelectedTab = Me.DashboardBackstageRecentTab1
        Me.DashboardBackstageViewControl1.SelectedTabIndex = 4
        Me.DashboardBackstageViewControl1.Size = New System.Drawing.Size(240, 150)
        Me.DashboardBackstageViewControl1.TabIndex = 4
        Me.DashboardBackstageViewControl1.VisibleInDesignTime = True
        '
        'DashboardBarAndDockingController1
        '
        Me.DashboardBarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.RecentDashboardsControl1)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(132, 0)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(91, 150)
        Me.BackstageViewClientControl1.TabIndex = 0
        '
        'RecentDashboardsControl1
        '
        Me.RecentDashboardsControl1.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.RecentDashboardsControl1.Appearance.Options.UseForeColor = True
        Me.RecentDashboardsControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecentDashboardsControl1.Location = New System.Drawing.Point(0, 0)
        Me.RecentDashboardsControl1.Name = "RecentDashboardsControl1"
        Me.RecentDashboardsControl1.ServiceProvider = Me.DashboardDesigner1
        Me.RecentDashboardsControl1.Size = New System.Drawing.Size(91, 150)
        Me.RecentDashboardsControl1.TabIndex = 0
        '
        'DashboardBackstageRecentTab1
        '
        Me.DashboardBackstageRecentTab1.ContentControl = Me.BackstageViewClientControl1
        Me.DashboardBackstageRecentTab1.Name = "DashboardBackstageRecentTab1"
        Me.DashboardBackstageRecentTab1.RecentDashboardsControl = Me.RecentDashboardsControl1
        Me.DashboardBackstageRecentTab1.Selected = True
        '
        'DashboardBackstageNewButton1
        '
        Me.DashboardBackstageNewButton1.ImageOptions.ItemNormal.Image = CType(resources.GetObject("DashboardBackstageNewButton1.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.DashboardBackstageNewButton1.Name = "DashboardBackstageNewButton1"
        Me.DashboardBackstageNewButton1.ServiceProvider = Me.DashboardDesigner1
        '
        'DashboardBackstageOpenButton1
        '
        Me.DashboardBackstageOpenButton1.ImageOptions.ItemNormal.Image = CType(resources.GetObject("DashboardBackstageOpenButton1.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.DashboardBackstageOpenButton1.Name = "DashboardBackstageOpenButton1"
        Me.DashboardBackstageOpenButton1.ServiceProvider = Me.DashboardDesigner1
        '
        'DashboardBackstageSaveButton1
        '
        Me.DashboardBackstageSaveButton1.ImageOptions.ItemNormal.Image = CType(resources.GetObject("DashboardBackstageSaveButton1.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.DashboardBackstageSaveButton1.Name = "DashboardBackstageSaveButton1"
        Me.DashboardBackstageSaveButton1.ServiceProvider = Me.DashboardDesigner1
        '
        'DashboardBackstageSaveAsButton1
        '
        Me.DashboardBackstageSaveAsButton1.ImageOptions.ItemNormal.Image = CType(resources.GetObject("DashboardBackstageSaveAsButton1.ImageOptions.ItemNormal.Image"), System.Drawing.Image)
        Me.DashboardBackstageSaveAsButton1.Name = "DashboardBackstageSaveAsButton1"
        Me.DashboardBackstageSaveAsButton1.ServiceProvider = Me.DashboardDesigner1
        '
        'FileNewBarItem1
        '
        Me.FileNewBarItem1.Id = 1
        Me.FileNewBarItem1.Name = "FileNewBarItem1"
        '
        'FileOpenBarItem1
        '
        Me.FileOpenBarItem1.Id = 2
        Me.FileOpenBarItem1.Name = "FileOpenBarItem1"
        '
        'FileSaveBarItem1
        '
        Me.FileSaveBarItem1.Id = 3
        Me.FileSaveBarItem1.Name = "FileSaveBarItem1"
        '
        'FileSaveAsBarItem1
        '
        Me.FileSaveAsBarItem1.Id = 4
        Me.FileSaveAsBarItem1.Name = "FileSaveAsBarItem1"
        '
        'UndoBarItem1
        '
        Me.UndoBarItem1.Id = 5
        Me.UndoBarItem1.Name = "UndoBarItem1"
        '
        'RedoBarItem1
        '
        Me.RedoBarItem1.Id = 6
        Me.RedoBarItem1.Name = "RedoBarItem1"
        '
        'NewDataSourceBarItem1
        '
        Me.NewDataSourceBarItem1.Id = 7
        Me.NewDataSourceBarItem1.Name = "NewDataSourceBarItem1"
        '
        'EditDataSourceBarItem1
        '
        Me.EditDataSourceBarItem1.Id = 8
        Me.EditDataSourceBarItem1.Name = "EditDataSourceBarItem1"
        '
        'RenameDataSourceBarItem1
        '
        Me.RenameDataSourceBarItem1.Id = 9
        Me.RenameDataSourceBarItem1.Name = "RenameDataSourceBarItem1"
        '
        'DeleteDataSourceBarItem1
        '
        Me.DeleteDataSourceBarItem1.Id = 10
        Me.DeleteDataSourceBarItem1.Name = "DeleteDataSourceBarItem1"
        '
        'ServerModeBarItem1
        '
        Me.ServerModeBarItem1.Id = 11
        Me.ServerModeBarItem1.Name = "ServerModeBarItem1"
        '
        'AddCalculatedFieldBarItem1
        '
        Me.AddCalculatedFieldBarItem1.Id = 12
        Me.AddCalculatedFieldBarItem1.Name = "AddCalculatedFieldBarItem1"
        '
        'DashboardParametersBarItem1
        '
        Me.DashboardParametersBarItem1.Id = 13
        Me.DashboardParametersBarItem1.Name = "DashboardParametersBarItem1"
        '
        'EditDataSourceFilterBarItem1
        '
        Me.EditDataSourceFilterBarItem1.Id = 14
        Me.EditDataSourceFilterBarItem1.Name = "EditDataSourceFilterBarItem1"
        '
        'ClearDataSourceFilterBarItem1
        '
        Me.ClearDataSourceFilterBarItem1.Id = 15
        Me.ClearDataSourceFilterBarItem1.Name = "ClearDataSourceFilterBarItem1"
        '
        'InsertPivotBarItem1
        '
        Me.InsertPivotBarItem1.Id = 16
        Me.InsertPivotBarItem1.Name = "InsertPivotBarItem1"
        '
        'InsertGridBarItem1
        '
        Me.InsertGridBarItem1.Id = 17
        Me.InsertGridBarItem1.Name = "InsertGridBarItem1"
        '
        'InsertChartBarItem1
        '
        Me.InsertChartBarItem1.Id = 18
        Me.InsertChartBarItem1.Name = "InsertChartBarItem1"
        '
        'InsertPiesBarItem1
        '
        Me.InsertPiesBarItem1.Id = 19
        Me.InsertPiesBarItem1.Name = "InsertPiesBarItem1"
        '
        'InsertGaugesBarItem1
        '
        Me.InsertGaugesBarItem1.Id = 20
        Me.InsertGaugesBarItem1.Name = "InsertGaugesBarItem1"
        '
        'InsertCardsBarItem1
        '
        Me.InsertCardsBarItem1.Id = 21
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub

End Class
