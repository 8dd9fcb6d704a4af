Partial Public Class XanalyseDashBoardCreator
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'DataRibbonPage8
        '
        Me.DataRibbonPage8.Name = "DataRibbonPage8"
        Me.DataRibbonPage8.Text = "Data"
        Me.DataRibbonPage8.Visible = False
        '
        'FilteringRibbonPageGroup8
        '
        Me.FilteringRibbonPageGroup8.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilteringRibbonPageGroup8.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup8.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup8.Name = "FilteringRibbonPageGroup8"
        Me.FilteringRibbonPageGroup8.Text = "Filtering"
        '
        'MasterFilterRibbonPageGroup6
        '
        Me.MasterFilterRibbonPageGroup6.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MasterFilterRibbonPageGroup6.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup6.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup6.Name = "MasterFilterRibbonPageGroup6"
        Me.MasterFilterRibbonPageGroup6.Text = "Master Filter"
        '
        'InteractivitySettingsRibbonPageGroup8
        '
        Me.InteractivitySettingsRibbonPageGroup8.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.InteractivitySettingsRibbonPageGroup8.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup8.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup8.Name = "InteractivitySettingsRibbonPageGroup8"
        Me.InteractivitySettingsRibbonPageGroup8.Text = "Interactivity Settings"
        '
        'DashboardItemDesignRibbonPage10
        '
        Me.DashboardItemDesignRibbonPage10.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup10, Me.MapShapefileRibbonPageGroup1, Me.MapNavigationPageGroup1, Me.MapLegendPositionPageGroup1})
        Me.DashboardItemDesignRibbonPage10.Name = "DashboardItemDesignRibbonPage10"
        Me.DashboardItemDesignRibbonPage10.Text = "Choropleth Map Tools"
        Me.DashboardItemDesignRibbonPage10.Visible = False
        '
        'CommonItemDesignRibbonPageGroup10
        '
        Me.CommonItemDesignRibbonPageGroup10.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonItemDesignRibbonPageGroup10.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup10.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup10.Name = "CommonItemDesignRibbonPageGroup10"
        Me.CommonItemDesignRibbonPageGroup10.Text = "Common"
        '
        'MapShapefileRibbonPageGroup1
        '
        Me.MapShapefileRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapShapefileRibbonPageGroup1.ItemLinks.Add(Me.MapLoadBarItem1)
        Me.MapShapefileRibbonPageGroup1.ItemLinks.Add(Me.MapImportBarItem1)
        Me.MapShapefileRibbonPageGroup1.ItemLinks.Add(Me.MapDefaultShapefileBarItem1)
        Me.MapShapefileRibbonPageGroup1.Name = "MapShapefileRibbonPageGroup1"
        Me.MapShapefileRibbonPageGroup1.Text = "Map Shapefile"
        '
        'MapNavigationPageGroup1
        '
        Me.MapNavigationPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapNavigationPageGroup1.ItemLinks.Add(Me.MapLockNavigationBarItem1)
        Me.MapNavigationPageGroup1.ItemLinks.Add(Me.MapFullExtentBarItem1)
        Me.MapNavigationPageGroup1.Name = "MapNavigationPageGroup1"
        Me.MapNavigationPageGroup1.Text = "Map Navigation"
        '
        'MapLegendPositionPageGroup1
        '
        Me.MapLegendPositionPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapLegendPositionPageGroup1.ItemLinks.Add(Me.MapShowLegendBarItem1)
        Me.MapLegendPositionPageGroup1.ItemLinks.Add(Me.GalleryMapLegendPositionItem1)
        Me.MapLegendPositionPageGroup1.Name = "MapLegendPositionPageGroup1"
        Me.MapLegendPositionPageGroup1.Text = "Legend"
        '
        'GeoPointMapToolsRibbonPageCategory1
        '
        Me.GeoPointMapToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.GeoPointMapToolsRibbonPageCategory1.Name = "GeoPointMapToolsRibbonPageCategory1"
        Me.GeoPointMapToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage9, Me.DashboardItemDesignRibbonPage11})
        Me.GeoPointMapToolsRibbonPageCategory1.Text = "Geo-Point Map Tools"
        Me.GeoPointMapToolsRibbonPageCategory1.Visible = False
        '
        'DataRibbonPage9
        '
        Me.DataRibbonPage9.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup9, Me.MasterFilterRibbonPageGroup7, Me.InteractivitySettingsRibbonPageGroup9, Me.GeoPointMapClusterizationRibbonPageGroup1})
        Me.DataRibbonPage9.Name = "DataRibbonPage9"
        Me.DataRibbonPage9.Text = "Data"
        Me.DataRibbonPage9.Visible = False
        '
        'FilteringRibbonPageGroup9
        '
        Me.FilteringRibbonPageGroup9.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilteringRibbonPageGroup9.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup9.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup9.Name = "FilteringRibbonPageGroup9"
        Me.FilteringRibbonPageGroup9.Text = "Filtering"
        '
        'MasterFilterRibbonPageGroup7
        '
        Me.MasterFilterRibbonPageGroup7.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MasterFilterRibbonPageGroup7.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup7.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup7.Name = "MasterFilterRibbonPageGroup7"
        Me.MasterFilterRibbonPageGroup7.Text = "Master Filter"
        '
        'InteractivitySettingsRibbonPageGroup9
        '
        Me.InteractivitySettingsRibbonPageGroup9.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.InteractivitySettingsRibbonPageGroup9.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup9.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup9.Name = "InteractivitySettingsRibbonPageGroup9"
        Me.InteractivitySettingsRibbonPageGroup9.Text = "Interactivity Settings"
        '
        'GeoPointMapClusterizationRibbonPageGroup1
        '
        Me.GeoPointMapClusterizationRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.GeoPointMapClusterizationRibbonPageGroup1.ItemLinks.Add(Me.GeoPointMapClusterizationBarItem1)
        Me.GeoPointMapClusterizationRibbonPageGroup1.Name = "GeoPointMapClusterizationRibbonPageGroup1"
        Me.GeoPointMapClusterizationRibbonPageGroup1.Text = "Clusterization"
        '
        'DashboardItemDesignRibbonPage11
        '
        Me.DashboardItemDesignRibbonPage11.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup11, Me.MapShapefileRibbonPageGroup2, Me.MapNavigationPageGroup2})
        Me.DashboardItemDesignRibbonPage11.Name = "DashboardItemDesignRibbonPage11"
        Me.DashboardItemDesignRibbonPage11.Text = "Map Tools"
        Me.DashboardItemDesignRibbonPage11.Visible = False
        '
        'CommonItemDesignRibbonPageGroup11
        '
        Me.CommonItemDesignRibbonPageGroup11.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonItemDesignRibbonPageGroup11.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup11.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup11.Name = "CommonItemDesignRibbonPageGroup11"
        Me.CommonItemDesignRibbonPageGroup11.Text = "Common"
        '
        'MapShapefileRibbonPageGroup2
        '
        Me.MapShapefileRibbonPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapShapefileRibbonPageGroup2.ItemLinks.Add(Me.MapLoadBarItem1)
        Me.MapShapefileRibbonPageGroup2.ItemLinks.Add(Me.MapImportBarItem1)
        Me.MapShapefileRibbonPageGroup2.ItemLinks.Add(Me.MapDefaultShapefileBarItem1)
        Me.MapShapefileRibbonPageGroup2.Name = "MapShapefileRibbonPageGroup2"
        Me.MapShapefileRibbonPageGroup2.Text = "Map Shapefile"
        '
        'MapNavigationPageGroup2
        '
        Me.MapNavigationPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapNavigationPageGroup2.ItemLinks.Add(Me.MapLockNavigationBarItem1)
        Me.MapNavigationPageGroup2.ItemLinks.Add(Me.MapFullExtentBarItem1)
        Me.MapNavigationPageGroup2.Name = "MapNavigationPageGroup2"
        Me.MapNavigationPageGroup2.Text = "Map Navigation"
        '
        'BubbleMapToolsRibbonPageCategory1
        '
        Me.BubbleMapToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.BubbleMapToolsRibbonPageCategory1.Name = "BubbleMapToolsRibbonPageCategory1"
        Me.BubbleMapToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage10, Me.DashboardItemDesignRibbonPage12})
        Me.BubbleMapToolsRibbonPageCategory1.Text = "Bubble Map Tools"
        Me.BubbleMapToolsRibbonPageCategory1.Visible = False
        '
        'DataRibbonPage10
        '
        Me.DataRibbonPage10.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup10, Me.MasterFilterRibbonPageGroup8, Me.InteractivitySettingsRibbonPageGroup10, Me.GeoPointMapClusterizationRibbonPageGroup2})
        Me.DataRibbonPage10.Name = "DataRibbonPage10"
        Me.DataRibbonPage10.Text = "Data"
        Me.DataRibbonPage10.Visible = False
        '
        'FilteringRibbonPageGroup10
        '
        Me.FilteringRibbonPageGroup10.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilteringRibbonPageGroup10.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup10.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup10.Name = "FilteringRibbonPageGroup10"
        Me.FilteringRibbonPageGroup10.Text = "Filtering"
        '
        'MasterFilterRibbonPageGroup8
        '
        Me.MasterFilterRibbonPageGroup8.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MasterFilterRibbonPageGroup8.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup8.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup8.Name = "MasterFilterRibbonPageGroup8"
        Me.MasterFilterRibbonPageGroup8.Text = "Master Filter"
        '
        'InteractivitySettingsRibbonPageGroup10
        '
        Me.InteractivitySettingsRibbonPageGroup10.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.InteractivitySettingsRibbonPageGroup10.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup10.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup10.Name = "InteractivitySettingsRibbonPageGroup10"
        Me.InteractivitySettingsRibbonPageGroup10.Text = "Interactivity Settings"
        '
        'GeoPointMapClusterizationRibbonPageGroup2
        '
        Me.GeoPointMapClusterizationRibbonPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.GeoPointMapClusterizationRibbonPageGroup2.ItemLinks.Add(Me.GeoPointMapClusterizationBarItem1)
        Me.GeoPointMapClusterizationRibbonPageGroup2.Name = "GeoPointMapClusterizationRibbonPageGroup2"
        Me.GeoPointMapClusterizationRibbonPageGroup2.Text = "Clusterization"
        '
        'DashboardItemDesignRibbonPage12
        '
        Me.DashboardItemDesignRibbonPage12.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup12, Me.MapShapefileRibbonPageGroup3, Me.MapNavigationPageGroup3, Me.MapLegendPositionPageGroup2, Me.WeightedLegendPageGroup1})
        Me.DashboardItemDesignRibbonPage12.Name = "DashboardItemDesignRibbonPage12"
        Me.DashboardItemDesignRibbonPage12.Text = "Map Tools"
        Me.DashboardItemDesignRibbonPage12.Visible = False
        '
        'CommonItemDesignRibbonPageGroup12
        '
        Me.CommonItemDesignRibbonPageGroup12.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonItemDesignRibbonPageGroup12.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup12.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup12.Name = "CommonItemDesignRibbonPageGroup12"
        Me.CommonItemDesignRibbonPageGroup12.Text = "Common"
        '
        'MapShapefileRibbonPageGroup3
        '
        Me.MapShapefileRibbonPageGroup3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapShapefileRibbonPageGroup3.ItemLinks.Add(Me.MapLoadBarItem1)
        Me.MapShapefileRibbonPageGroup3.ItemLinks.Add(Me.MapImportBarItem1)
        Me.MapShapefileRibbonPageGroup3.ItemLinks.Add(Me.MapDefaultShapefileBarItem1)
        Me.MapShapefileRibbonPageGroup3.Name = "MapShapefileRibbonPageGroup3"
        Me.MapShapefileRibbonPageGroup3.Text = "Map Shapefile"
        '
        'MapNavigationPageGroup3
        '
        Me.MapNavigationPageGroup3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapNavigationPageGroup3.ItemLinks.Add(Me.MapLockNavigationBarItem1)
        Me.MapNavigationPageGroup3.ItemLinks.Add(Me.MapFullExtentBarItem1)
        Me.MapNavigationPageGroup3.Name = "MapNavigationPageGroup3"
        Me.MapNavigationPageGroup3.Text = "Map Navigation"
        '
        'MapLegendPositionPageGroup2
        '
        Me.MapLegendPositionPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapLegendPositionPageGroup2.ItemLinks.Add(Me.MapShowLegendBarItem1)
        Me.MapLegendPositionPageGroup2.ItemLinks.Add(Me.GalleryMapLegendPositionItem1)
        Me.MapLegendPositionPageGroup2.Name = "MapLegendPositionPageGroup2"
        Me.MapLegendPositionPageGroup2.Text = "Legend"
        '
        'WeightedLegendPageGroup1
        '
        Me.WeightedLegendPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.WeightedLegendPageGroup1.ItemLinks.Add(Me.ChangeWeightedLegendTypeBarItem1)
        Me.WeightedLegendPageGroup1.ItemLinks.Add(Me.GalleryWeightedLegendPositionItem1)
        Me.WeightedLegendPageGroup1.Name = "WeightedLegendPageGroup1"
        Me.WeightedLegendPageGroup1.Text = "Weighted Legend"
        '
        'PieMapToolsRibbonPageCategory1
        '
        Me.PieMapToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.PieMapToolsRibbonPageCategory1.Name = "PieMapToolsRibbonPageCategory1"
        Me.PieMapToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DataRibbonPage11, Me.DashboardItemDesignRibbonPage13})
        Me.PieMapToolsRibbonPageCategory1.Text = "Pie Map Tools"
        Me.PieMapToolsRibbonPageCategory1.Visible = False
        '
        'DataRibbonPage11
        '
        Me.DataRibbonPage11.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FilteringRibbonPageGroup11, Me.MasterFilterRibbonPageGroup9, Me.InteractivitySettingsRibbonPageGroup11, Me.GeoPointMapClusterizationRibbonPageGroup3})
        Me.DataRibbonPage11.Name = "DataRibbonPage11"
        Me.DataRibbonPage11.Text = "Data"
        Me.DataRibbonPage11.Visible = False
        '
        'FilteringRibbonPageGroup11
        '
        Me.FilteringRibbonPageGroup11.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilteringRibbonPageGroup11.ItemLinks.Add(Me.EditFilterBarItem1)
        Me.FilteringRibbonPageGroup11.ItemLinks.Add(Me.ClearFilterBarItem1)
        Me.FilteringRibbonPageGroup11.Name = "FilteringRibbonPageGroup11"
        Me.FilteringRibbonPageGroup11.Text = "Filtering"
        '
        'MasterFilterRibbonPageGroup9
        '
        Me.MasterFilterRibbonPageGroup9.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MasterFilterRibbonPageGroup9.ItemLinks.Add(Me.MasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup9.ItemLinks.Add(Me.MultipleValuesMasterFilterBarItem1)
        Me.MasterFilterRibbonPageGroup9.Name = "MasterFilterRibbonPageGroup9"
        Me.MasterFilterRibbonPageGroup9.Text = "Master Filter"
        '
        'InteractivitySettingsRibbonPageGroup11
        '
        Me.InteractivitySettingsRibbonPageGroup11.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.InteractivitySettingsRibbonPageGroup11.ItemLinks.Add(Me.CrossDataSourceFilteringBarItem1)
        Me.InteractivitySettingsRibbonPageGroup11.ItemLinks.Add(Me.IgnoreMasterFiltersBarItem1)
        Me.InteractivitySettingsRibbonPageGroup11.Name = "InteractivitySettingsRibbonPageGroup11"
        Me.InteractivitySettingsRibbonPageGroup11.Text = "Interactivity Settings"
        '
        'GeoPointMapClusterizationRibbonPageGroup3
        '
        Me.GeoPointMapClusterizationRibbonPageGroup3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.GeoPointMapClusterizationRibbonPageGroup3.ItemLinks.Add(Me.GeoPointMapClusterizationBarItem1)
        Me.GeoPointMapClusterizationRibbonPageGroup3.Name = "GeoPointMapClusterizationRibbonPageGroup3"
        Me.GeoPointMapClusterizationRibbonPageGroup3.Text = "Clusterization"
        '
        'DashboardItemDesignRibbonPage13
        '
        Me.DashboardItemDesignRibbonPage13.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup13, Me.MapShapefileRibbonPageGroup4, Me.MapNavigationPageGroup4, Me.MapLegendPositionPageGroup3, Me.WeightedLegendPageGroup2, Me.PieMapOptionsPageGroup1})
        Me.DashboardItemDesignRibbonPage13.Name = "DashboardItemDesignRibbonPage13"
        Me.DashboardItemDesignRibbonPage13.Text = "Map Tools"
        Me.DashboardItemDesignRibbonPage13.Visible = False
        '
        'CommonItemDesignRibbonPageGroup13
        '
        Me.CommonItemDesignRibbonPageGroup13.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonItemDesignRibbonPageGroup13.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup13.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup13.Name = "CommonItemDesignRibbonPageGroup13"
        Me.CommonItemDesignRibbonPageGroup13.Text = "Common"
        '
        'MapShapefileRibbonPageGroup4
        '
        Me.MapShapefileRibbonPageGroup4.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapShapefileRibbonPageGroup4.ItemLinks.Add(Me.MapLoadBarItem1)
        Me.MapShapefileRibbonPageGroup4.ItemLinks.Add(Me.MapImportBarItem1)
        Me.MapShapefileRibbonPageGroup4.ItemLinks.Add(Me.MapDefaultShapefileBarItem1)
        Me.MapShapefileRibbonPageGroup4.Name = "MapShapefileRibbonPageGroup4"
        Me.MapShapefileRibbonPageGroup4.Text = "Map Shapefile"
        '
        'MapNavigationPageGroup4
        '
        Me.MapNavigationPageGroup4.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapNavigationPageGroup4.ItemLinks.Add(Me.MapLockNavigationBarItem1)
        Me.MapNavigationPageGroup4.ItemLinks.Add(Me.MapFullExtentBarItem1)
        Me.MapNavigationPageGroup4.Name = "MapNavigationPageGroup4"
        Me.MapNavigationPageGroup4.Text = "Map Navigation"
        '
        'MapLegendPositionPageGroup3
        '
        Me.MapLegendPositionPageGroup3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.MapLegendPositionPageGroup3.ItemLinks.Add(Me.MapShowLegendBarItem1)
        Me.MapLegendPositionPageGroup3.ItemLinks.Add(Me.GalleryMapLegendPositionItem1)
        Me.MapLegendPositionPageGroup3.Name = "MapLegendPositionPageGroup3"
        Me.MapLegendPositionPageGroup3.Text = "Legend"
        '
        'WeightedLegendPageGroup2
        '
        Me.WeightedLegendPageGroup2.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.WeightedLegendPageGroup2.ItemLinks.Add(Me.ChangeWeightedLegendTypeBarItem1)
        Me.WeightedLegendPageGroup2.ItemLinks.Add(Me.GalleryWeightedLegendPositionItem1)
        Me.WeightedLegendPageGroup2.Name = "WeightedLegendPageGroup2"
        Me.WeightedLegendPageGroup2.Text = "Weighted Legend"
        '
        'PieMapOptionsPageGroup1
        '
        Me.PieMapOptionsPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PieMapOptionsPageGroup1.ItemLinks.Add(Me.PieMapIsWeightedBarItem1)
        Me.PieMapOptionsPageGroup1.Name = "PieMapOptionsPageGroup1"
        Me.PieMapOptionsPageGroup1.Text = "Options"
        '
        'ImageToolsRibbonPageCategory1
        '
        Me.ImageToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.ImageToolsRibbonPageCategory1.Name = "ImageToolsRibbonPageCategory1"
        Me.ImageToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DashboardItemDesignRibbonPage6})
        Me.ImageToolsRibbonPageCategory1.Text = "Image Tools"
        Me.ImageToolsRibbonPageCategory1.Visible = False
        '
        'DashboardItemDesignRibbonPage6
        '
        Me.DashboardItemDesignRibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup6, Me.ImageOpenRibbonPageGroup1, Me.ImageSizeModeRibbonPageGroup1, Me.ImageAlignmentRibbonPageGroup1})
        Me.DashboardItemDesignRibbonPage6.Name = "DashboardItemDesignRibbonPage6"
        Me.DashboardItemDesignRibbonPage6.Text = "Design"
        Me.DashboardItemDesignRibbonPage6.Visible = False
        '
        'CommonItemDesignRibbonPageGroup6
        '
        Me.CommonItemDesignRibbonPageGroup6.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonItemDesignRibbonPageGroup6.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup6.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup6.Name = "CommonItemDesignRibbonPageGroup6"
        Me.CommonItemDesignRibbonPageGroup6.Text = "Common"
        '
        'ImageOpenRibbonPageGroup1
        '
        Me.ImageOpenRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ImageOpenRibbonPageGroup1.ItemLinks.Add(Me.ImageLoadBarItem1)
        Me.ImageOpenRibbonPageGroup1.ItemLinks.Add(Me.ImageImportBarItem1)
        Me.ImageOpenRibbonPageGroup1.Name = "ImageOpenRibbonPageGroup1"
        Me.ImageOpenRibbonPageGroup1.Text = "Image"
        '
        'ImageSizeModeRibbonPageGroup1
        '
        Me.ImageSizeModeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ImageSizeModeRibbonPageGroup1.ItemLinks.Add(Me.ImageSizeModeClipBarItem1)
        Me.ImageSizeModeRibbonPageGroup1.ItemLinks.Add(Me.ImageSizeModeStretchBarItem1)
        Me.ImageSizeModeRibbonPageGroup1.ItemLinks.Add(Me.ImageSizeModeSqueezeBarItem1)
        Me.ImageSizeModeRibbonPageGroup1.ItemLinks.Add(Me.ImageSizeModeZoomBarItem1)
        Me.ImageSizeModeRibbonPageGroup1.Name = "ImageSizeModeRibbonPageGroup1"
        Me.ImageSizeModeRibbonPageGroup1.Text = "Size Mode"
        '
        'ImageAlignmentRibbonPageGroup1
        '
        Me.ImageAlignmentRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentTopLeftBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentCenterLeftBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentBottomLeftBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentTopCenterBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentCenterCenterBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentBottomCenterBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentTopRightBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentCenterRightBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.ItemLinks.Add(Me.ImageAlignmentBottomRightBarItem1)
        Me.ImageAlignmentRibbonPageGroup1.Name = "ImageAlignmentRibbonPageGroup1"
        Me.ImageAlignmentRibbonPageGroup1.Text = "Alignment"
        '
        'TextBoxToolsRibbonPageCategory1
        '
        Me.TextBoxToolsRibbonPageCategory1.Control = Me.DashboardDesigner1
        Me.TextBoxToolsRibbonPageCategory1.Name = "TextBoxToolsRibbonPageCategory1"
        Me.TextBoxToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DashboardItemDesignRibbonPage7})
        Me.TextBoxToolsRibbonPageCategory1.Text = "TextBox Tools"
        Me.TextBoxToolsRibbonPageCategory1.Visible = False
        '
        'DashboardItemDesignRibbonPage7
        '
        Me.DashboardItemDesignRibbonPage7.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonItemDesignRibbonPageGroup7, Me.TextBoxSettingsRibbonPageGroup1})
        Me.DashboardItemDesignRibbonPage7.Name = "DashboardItemDesignRibbonPage7"
        Me.DashboardItemDesignRibbonPage7.Text = "Design"
        Me.DashboardItemDesignRibbonPage7.Visible = False
        '
        'CommonItemDesignRibbonPageGroup7
        '
        Me.CommonItemDesignRibbonPageGroup7.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonItemDesignRibbonPageGroup7.ItemLinks.Add(Me.ShowItemCaptionBarItem1)
        Me.CommonItemDesignRibbonPageGroup7.ItemLinks.Add(Me.EditItemNamesBarItem1)
        Me.CommonItemDesignRibbonPageGroup7.Name = "CommonItemDesignRibbonPageGroup7"
        Me.CommonItemDesignRibbonPageGroup7.Text = "Common"
        '
        'TextBoxSettingsRibbonPageGroup1
        '
        Me.TextBoxSettingsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextBoxSettingsRibbonPageGroup1.ItemLinks.Add(Me.TextBoxEditTextBarItem1)
        Me.TextBoxSettingsRibbonPageGroup1.Name = "TextBoxSettingsRibbonPageGroup1"
        Me.TextBoxSettingsRibbonPageGroup1.Text = "Settings"
        '
        'HomeRibbonPage1
        '
        Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FileRibbonPageGroup1, Me.HistoryRibbonPageGroup1, Me.InsertRibbonPageGroup1, Me.ItemOperationRibbonPageGroup1, Me.DashboardDesignRibbonPageGroup1, Me.QuickAccessHistoryRibbonPageGroup1})
        Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
        Me.HomeRibbonPage1.Text = "Home"
        '
        'FileRibbonPageGroup1
        '
        Me.FileRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileNewBarItem1)
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileOpenBarItem1)
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileSaveBarItem1)
        Me.FileRibbonPageGroup1.ItemLinks.Add(Me.FileSaveAsBarItem1)
        Me.FileRibbonPageGroup1.Name = "FileRibbonPageGroup1"
        Me.FileRibbonPageGroup1.Text = "File"
        '
        'HistoryRibbonPageGroup1
        '
        Me.HistoryRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.HistoryRibbonPageGroup1.ItemLinks.Add(Me.UndoBarItem1)
        Me.HistoryRibbonPageGroup1.ItemLinks.Add(Me.RedoBarItem1)
        Me.HistoryRibbonPageGroup1.Name = "HistoryRibbonPageGroup1"
        Me.HistoryRibbonPageGroup1.Text = "History"
        '
        'InsertRibbonPageGroup1
        '
        Me.InsertRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertPivotBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertGridBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertChartBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertPiesBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertGaugesBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertCardsBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertChoroplethMapBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertGeoPointMapBarSubItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertRangeFilterBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertImageBarItem1)
        Me.InsertRibbonPageGroup1.ItemLinks.Add(Me.InsertTextBoxBarItem1)
        Me.InsertRibbonPageGroup1.Name = "InsertRibbonPageGroup1"
        Me.InsertRibbonPageGroup1.Text = "Insert"
        '
        'ItemOperationRibbonPageGroup1
        '
        Me.ItemOperationRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.DuplicateItemBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.DeleteItemBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.ConvertDashboardItemTypeBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.RemoveDataItemsBarItem1)
        Me.ItemOperationRibbonPageGroup1.ItemLinks.Add(Me.TransposeItemBarItem1)
        Me.ItemOperationRibbonPageGroup1.Name = "ItemOperationRibbonPageGroup1"
        Me.ItemOperationRibbonPageGroup1.Text = "Item Operation"
        Me.ItemOperationRibbonPageGroup1.Visible = False
        '
        'DashboardDesignRibbonPageGroup1
        '
        Me.DashboardDesignRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.DashboardTitleBarItem1)
        Me.DashboardDesignRibbonPageGroup1.ItemLinks.Add(Me.SetCurrencyCultureBarItem1)
        Me.DashboardDesignRibbonPageGroup1.Name = "DashboardDesignRibbonPageGroup1"
        Me.DashboardDesignRibbonPageGroup1.Text = "Dashboard Options"
        '
        'QuickAccessHistoryRibbonPageGroup1
        '
        Me.QuickAccessHistoryRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.QuickAccessHistoryRibbonPageGroup1.ItemLinks.Add(Me.QuickAccessUndoBarItem1)
        Me.QuickAccessHistoryRibbonPageGroup1.ItemLinks.Add(Me.QuickAccessRedoBarItem1)
        Me.QuickAccessHistoryRibbonPageGroup1.Name = "QuickAccessHistoryRibbonPageGroup1"
        Me.QuickAccessHistoryRibbonPageGroup1.Text = "QuickAccessHistoryRibbonPageGroup1"
        Me.QuickAccessHistoryRibbonPageGroup1.Visible = False
        '
        'DataSourceRibbonPage1
        '
        Me.DataSourceRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DataSourceRibbonPageGroup1, Me.DataSourceElementsRibbonPageGroup1, Me.DataSourceFilteringRibbonPageGroup1})
        Me.DataSourceRibbonPage1.Name = "DataSourceRibbonPage1"
        Me.DataSourceRibbonPage1.Text = "Data Source"
        '
        'DataSourceRibbonPageGroup1
        '
        Me.DataSourceRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.NewDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.EditDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.RenameDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.DeleteDataSourceBarItem1)
        Me.DataSourceRibbonPageGroup1.ItemLinks.Add(Me.ServerModeBarItem1)
        Me.DataSourceRibbonPageGroup1.Name = "DataSourceRibbonPageGroup1"
        Me.DataSourceRibbonPageGroup1.Text = "Data Source"
        '
        'DataSourceElementsRibbonPageGroup1
        '
        Me.DataSourceElementsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataSourceElementsRibbonPageGroup1.ItemLinks.Add(Me.AddCalculatedFieldBarItem1)
        Me.DataSourceElementsRibbonPageGroup1.ItemLinks.Add(Me.DashboardParametersBarItem1)
        Me.DataSourceElementsRibbonPageGroup1.Name = "DataSourceElementsRibbonPageGroup1"
        Me.DataSourceElementsRibbonPageGroup1.Text = "Data Source Elements"
        '
        'DataSourceFilteringRibbonPageGroup1
        '
        Me.DataSourceFilteringRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataSourceFilteringRibbonPageGroup1.ItemLinks.Add(Me.EditDataSourceFilterBarItem1)
        Me.DataSourceFilteringRibbonPageGroup1.ItemLinks.Add(Me.ClearDataSourceFilterBarItem1)
        Me.DataSourceFilteringRibbonPageGroup1.Name = "DataSourceFilteringRibbonPageGroup1"
        Me.DataSourceFilteringRibbonPageGroup1.Text = "Filtering"
        Me.DataSourceFilteringRibbonPageGroup1.Visible = False
        '
        'ViewRibbonPage1
        '
        Me.ViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.SkinsRibbonPageGroup1})
        Me.ViewRibbonPage1.Name = "ViewRibbonPage1"
        Me.ViewRibbonPage1.Text = "View"
        '
        'SkinsRibbonPageGroup1
        '
        Me.SkinsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.SkinsRibbonPageGroup1.ItemLinks.Add(Me.DashboardSkinsBarItem1)
        Me.SkinsRibbonPageGroup1.Name = "SkinsRibbonPageGroup1"
        Me.SkinsRibbonPageGroup1.Text = "Skins"
        '
        'DashboardBarController1
        '
        Me.DashboardBarController1.BarItems.Add(Me.FileNewBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.FileOpenBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.FileSaveBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.FileSaveAsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.UndoBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.RedoBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.NewDataSourceBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.EditDataSourceBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.RenameDataSourceBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DeleteDataSourceBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ServerModeBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.AddCalculatedFieldBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DashboardParametersBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.EditDataSourceFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ClearDataSourceFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertPivotBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertGridBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertChartBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertPiesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertGaugesBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertCardsBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertChoroplethMapBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertGeoPointMapBarSubItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertGeoPointMapBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertBubbleMapBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertPieMapBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertRangeFilterBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertImageBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.InsertTextBoxBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DuplicateItemBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.DeleteItemBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ConvertDashboardItemTypeBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ConvertToPivotBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ConvertToGridBarItem1)
        Me.DashboardBarController1.BarItems.Add(Me.ConvertToChartBarItem1)
    End Sub

End Class
