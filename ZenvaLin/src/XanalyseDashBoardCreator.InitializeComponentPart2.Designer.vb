Partial Class XanalyseDashBoardCreator
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XanalyseDashBoardCreator))
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem2 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem3 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem4 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem5 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem6 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem7 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem8 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem9 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem10 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem11 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem12 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem13 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem14 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem15 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem16 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem17 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem18 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem19 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem20 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem21 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem22 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup3 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup4 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItem23 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim SkinPaddingEdges1 As DevExpress.Skins.SkinPaddingEdges = New DevExpress.Skins.SkinPaddingEdges()
        Dim GalleryItemGroup5 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup6 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup7 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup8 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup9 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim ChartSeriesTypeGalleryItem1 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem2 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem3 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim GalleryItemGroup10 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim ChartSeriesTypeGalleryItem4 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem5 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem6 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem7 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem8 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem9 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim GalleryItemGroup11 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim ChartSeriesTypeGalleryItem10 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem11 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem12 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem13 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem14 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem15 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem16 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim GalleryItemGroup12 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim ChartSeriesTypeGalleryItem17 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem18 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim GalleryItemGroup13 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim ChartSeriesTypeGalleryItem19 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim GalleryItemGroup14 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim ChartSeriesTypeGalleryItem20 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem21 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        Dim ChartSeriesTypeGalleryItem22 As DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem = New DevExpress.DashboardWin.Bars.ChartSeriesTypeGalleryItem()
        '
        'InsertCardsBarItem1
        '
        DirectCast(Me.InsertCardsBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertCardsBarItem1"
        '
        'InsertChoroplethMapBarItem1
        '
        DirectCast(Me.InsertChoroplethMapBarItem1, DevExpress.XtraBars.BarItem).Id = 22
        DirectCast(Me.InsertChoroplethMapBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertChoroplethMapBarItem1"
        '
        'InsertGeoPointMapBarSubItem1
        '
        DirectCast(Me.InsertGeoPointMapBarSubItem1, DevExpress.XtraBars.BarItem).Id = 23
        DirectCast(Me.InsertGeoPointMapBarSubItem1, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DirectCast(Me.InsertGeoPointMapBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.InsertBubbleMapBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.InsertPieMapBarItem1, DevExpress.XtraBars.BarItem))})
        DirectCast(Me.InsertGeoPointMapBarSubItem1, DevExpress.XtraBars.BarItem).Name = "InsertGeoPointMapBarSubItem1"
        DirectCast(Me.InsertGeoPointMapBarSubItem1, DevExpress.XtraBars.BarItem).PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'InsertGeoPointMapBarItem1
        '
        DirectCast(Me.InsertGeoPointMapBarItem1, DevExpress.XtraBars.BarItem).Id = 24
        DirectCast(Me.InsertGeoPointMapBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertGeoPointMapBarItem1"
        '
        'InsertBubbleMapBarItem1
        '
        DirectCast(Me.InsertBubbleMapBarItem1, DevExpress.XtraBars.BarItem).Id = 25
        DirectCast(Me.InsertBubbleMapBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertBubbleMapBarItem1"
        '
        'InsertPieMapBarItem1
        '
        DirectCast(Me.InsertPieMapBarItem1, DevExpress.XtraBars.BarItem).Id = 26
        DirectCast(Me.InsertPieMapBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertPieMapBarItem1"
        '
        'InsertRangeFilterBarItem1
        '
        DirectCast(Me.InsertRangeFilterBarItem1, DevExpress.XtraBars.BarItem).Id = 27
        DirectCast(Me.InsertRangeFilterBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertRangeFilterBarItem1"
        '
        'InsertImageBarItem1
        '
        DirectCast(Me.InsertImageBarItem1, DevExpress.XtraBars.BarItem).Id = 28
        DirectCast(Me.InsertImageBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertImageBarItem1"
        '
        'InsertTextBoxBarItem1
        '
        DirectCast(Me.InsertTextBoxBarItem1, DevExpress.XtraBars.BarItem).Id = 29
        DirectCast(Me.InsertTextBoxBarItem1, DevExpress.XtraBars.BarItem).Name = "InsertTextBoxBarItem1"
        '
        'DuplicateItemBarItem1
        '
        DirectCast(Me.DuplicateItemBarItem1, DevExpress.XtraBars.BarItem).Id = 30
        DirectCast(Me.DuplicateItemBarItem1, DevExpress.XtraBars.BarItem).Name = "DuplicateItemBarItem1"
        '
        'DeleteItemBarItem1
        '
        DirectCast(Me.DeleteItemBarItem1, DevExpress.XtraBars.BarItem).Id = 31
        DirectCast(Me.DeleteItemBarItem1, DevExpress.XtraBars.BarItem).Name = "DeleteItemBarItem1"
        '
        'ConvertDashboardItemTypeBarItem1
        '
        DirectCast(Me.ConvertDashboardItemTypeBarItem1, DevExpress.XtraBars.BarItem).Id = 32
        DirectCast(Me.ConvertDashboardItemTypeBarItem1, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DirectCast(Me.ConvertToPivotBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToGridBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToChartBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToPieBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToGaugeBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToCardBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToChoroplethMapBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertGeoPointMapBaseBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToRangeFilterBarItem1, DevExpress.XtraBars.BarItem))})
        DirectCast(Me.ConvertDashboardItemTypeBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertDashboardItemTypeBarItem1"
        DirectCast(Me.ConvertDashboardItemTypeBarItem1, DevExpress.XtraBars.BarItem).PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ConvertToPivotBarItem1
        '
        DirectCast(Me.ConvertToPivotBarItem1, DevExpress.XtraBars.BarItem).Id = 33
        DirectCast(Me.ConvertToPivotBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToPivotBarItem1"
        '
        'ConvertToGridBarItem1
        '
        DirectCast(Me.ConvertToGridBarItem1, DevExpress.XtraBars.BarItem).Id = 34
        DirectCast(Me.ConvertToGridBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToGridBarItem1"
        '
        'ConvertToChartBarItem1
        '
        DirectCast(Me.ConvertToChartBarItem1, DevExpress.XtraBars.BarItem).Id = 35
        DirectCast(Me.ConvertToChartBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToChartBarItem1"
        '
        'ConvertToPieBarItem1
        '
        DirectCast(Me.ConvertToPieBarItem1, DevExpress.XtraBars.BarItem).Id = 36
        DirectCast(Me.ConvertToPieBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToPieBarItem1"
        '
        'ConvertToGaugeBarItem1
        '
        DirectCast(Me.ConvertToGaugeBarItem1, DevExpress.XtraBars.BarItem).Id = 37
        DirectCast(Me.ConvertToGaugeBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToGaugeBarItem1"
        '
        'ConvertToCardBarItem1
        '
        DirectCast(Me.ConvertToCardBarItem1, DevExpress.XtraBars.BarItem).Id = 38
        DirectCast(Me.ConvertToCardBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToCardBarItem1"
        '
        'ConvertToChoroplethMapBarItem1
        '
        DirectCast(Me.ConvertToChoroplethMapBarItem1, DevExpress.XtraBars.BarItem).Id = 39
        DirectCast(Me.ConvertToChoroplethMapBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToChoroplethMapBarItem1"
        '
        'ConvertGeoPointMapBaseBarItem1
        '
        DirectCast(Me.ConvertGeoPointMapBaseBarItem1, DevExpress.XtraBars.BarItem).Id = 43
        DirectCast(Me.ConvertGeoPointMapBaseBarItem1, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DirectCast(Me.ConvertToGeoPointMapBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToBubbleMapBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.ConvertToPieMapBarItem1, DevExpress.XtraBars.BarItem))})
        DirectCast(Me.ConvertGeoPointMapBaseBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertGeoPointMapBaseBarItem1"
        '
        'ConvertToGeoPointMapBarItem1
        '
        DirectCast(Me.ConvertToGeoPointMapBarItem1, DevExpress.XtraBars.BarItem).Id = 40
        DirectCast(Me.ConvertToGeoPointMapBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToGeoPointMapBarItem1"
        '
        'ConvertToBubbleMapBarItem1
        '
        DirectCast(Me.ConvertToBubbleMapBarItem1, DevExpress.XtraBars.BarItem).Id = 41
        DirectCast(Me.ConvertToBubbleMapBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToBubbleMapBarItem1"
        '
        'ConvertToPieMapBarItem1
        '
        DirectCast(Me.ConvertToPieMapBarItem1, DevExpress.XtraBars.BarItem).Id = 42
        DirectCast(Me.ConvertToPieMapBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToPieMapBarItem1"
        '
        'ConvertToRangeFilterBarItem1
        '
        DirectCast(Me.ConvertToRangeFilterBarItem1, DevExpress.XtraBars.BarItem).Id = 44
        DirectCast(Me.ConvertToRangeFilterBarItem1, DevExpress.XtraBars.BarItem).Name = "ConvertToRangeFilterBarItem1"
        '
        'RemoveDataItemsBarItem1
        '
        DirectCast(Me.RemoveDataItemsBarItem1, DevExpress.XtraBars.BarItem).Id = 45
        DirectCast(Me.RemoveDataItemsBarItem1, DevExpress.XtraBars.BarItem).Name = "RemoveDataItemsBarItem1"
        '
        'TransposeItemBarItem1
        '
        DirectCast(Me.TransposeItemBarItem1, DevExpress.XtraBars.BarItem).Id = 46
        DirectCast(Me.TransposeItemBarItem1, DevExpress.XtraBars.BarItem).Name = "TransposeItemBarItem1"
        '
        'DashboardTitleBarItem1
        '
        DirectCast(Me.DashboardTitleBarItem1, DevExpress.XtraBars.BarItem).Id = 47
        DirectCast(Me.DashboardTitleBarItem1, DevExpress.XtraBars.BarItem).Name = "DashboardTitleBarItem1"
        '
        'SetCurrencyCultureBarItem1
        '
        DirectCast(Me.SetCurrencyCultureBarItem1, DevExpress.XtraBars.BarItem).Id = 48
        DirectCast(Me.SetCurrencyCultureBarItem1, DevExpress.XtraBars.BarItem).Name = "SetCurrencyCultureBarItem1"
        '
        'DashboardSkinsBarItem1
        '
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).AllowHoverImages = True
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ColumnCount = 4
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).FixedHoverImageSize = False
        GalleryItemGroup1.Caption = "Standard Skins"
        GalleryItem1.Caption = "Basic"
        GalleryItem1.Hint = "Basic"
        GalleryItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem1.Tag = "Basic"
        GalleryItem1.Value = "Basic"
        GalleryItem2.Caption = "The Bezier"
        GalleryItem2.Hint = "The Bezier"
        GalleryItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem2.Tag = "The Bezier"
        GalleryItem2.Value = "The Bezier"
        GalleryItem3.Caption = "Office 2019 Colorful"
        GalleryItem3.Checked = True
        GalleryItem3.Hint = "Office 2019 Colorful"
        GalleryItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem3.Tag = "Office 2019 Colorful"
        GalleryItem3.Value = "Office 2019 Colorful"
        GalleryItem4.Caption = "Office 2019 Black"
        GalleryItem4.Hint = "Office 2019 Black"
        GalleryItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem4.Tag = "Office 2019 Black"
        GalleryItem4.Value = "Office 2019 Black"
        GalleryItem5.Caption = "Office 2019 White"
        GalleryItem5.Hint = "Office 2019 White"
        GalleryItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem5.Tag = "Office 2019 White"
        GalleryItem5.Value = "Office 2019 White"
        GalleryItem6.Caption = "Office 2019 Dark"
        GalleryItem6.Hint = "Office 2019 Dark"
        GalleryItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem6.Tag = "Office 2019 Dark Gray"
        GalleryItem6.Value = "Office 2019 Dark Gray"
        GalleryItem7.Caption = "DevExpress Style"
        GalleryItem7.Hint = "DevExpress Style"
        GalleryItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem7.Tag = "DevExpress Style"
        GalleryItem7.Value = "DevExpress Style"
        GalleryItem8.Caption = "DevExpress Dark Style"
        GalleryItem8.Hint = "DevExpress Dark Style"
        GalleryItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem8.Tag = "DevExpress Dark Style"
        GalleryItem8.Value = "DevExpress Dark Style"
        GalleryItem9.Caption = "Office 2016 Colorful"
        GalleryItem9.Hint = "Office 2016 Colorful"
        GalleryItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem9.Tag = "Office 2016 Colorful"
        GalleryItem9.Value = "Office 2016 Colorful"
        GalleryItem10.Caption = "Office 2016 Dark"
        GalleryItem10.Hint = "Office 2016 Dark"
        GalleryItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem10.Tag = "Office 2016 Dark"
        GalleryItem10.Value = "Office 2016 Dark"
        GalleryItem11.Caption = "Office 2016 Black"
        GalleryItem11.Hint = "Office 2016 Black"
        GalleryItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem11.Tag = "Office 2016 Black"
        GalleryItem11.Value = "Office 2016 Black"
        GalleryItem12.Caption = "Office 2013 White"
        GalleryItem12.Hint = "Office 2013 White"
        GalleryItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem12.Tag = "Office 2013"
        GalleryItem12.Value = "Office 2013"
        GalleryItem13.Caption = "Office 2013 Dark Gray"
        GalleryItem13.Hint = "Office 2013 Dark Gray"
        GalleryItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem13.Tag = "Office 2013 Dark Gray"
        GalleryItem13.Value = "Office 2013 Dark Gray"
        GalleryItem14.Caption = "Office 2013 Light Gray"
        GalleryItem14.Hint = "Office 2013 Light Gray"
        GalleryItem14.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem14.Tag = "Office 2013 Light Gray"
        GalleryItem14.Value = "Office 2013 Light Gray"
        GalleryItem15.Caption = "Office 2010 Blue"
        GalleryItem15.Hint = "Office 2010 Blue"
        GalleryItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem15.Tag = "Office 2010 Blue"
        GalleryItem15.Value = "Office 2010 Blue"
        GalleryItem16.Caption = "Office 2010 Black"
        GalleryItem16.Hint = "Office 2010 Black"
        GalleryItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem16.Tag = "Office 2010 Black"
        GalleryItem16.Value = "Office 2010 Black"
        GalleryItem17.Caption = "Office 2010 Silver"
        GalleryItem17.Hint = "Office 2010 Silver"
        GalleryItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage16"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem17.Tag = "Office 2010 Silver"
        GalleryItem17.Value = "Office 2010 Silver"
        GalleryItem18.Caption = "Visual Studio 2013 Blue"
        GalleryItem18.Hint = "Visual Studio 2013 Blue"
        GalleryItem18.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage17"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem18.Tag = "Visual Studio 2013 Blue"
        GalleryItem18.Value = "Visual Studio 2013 Blue"
        GalleryItem19.Caption = "Visual Studio 2013 Dark"
        GalleryItem19.Hint = "Visual Studio 2013 Dark"
        GalleryItem19.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage18"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem19.Tag = "Visual Studio 2013 Dark"
        GalleryItem19.Value = "Visual Studio 2013 Dark"
        GalleryItem20.Caption = "Visual Studio 2013 Light"
        GalleryItem20.Hint = "Visual Studio 2013 Light"
        GalleryItem20.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage19"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem20.Tag = "Visual Studio 2013 Light"
        GalleryItem20.Value = "Visual Studio 2013 Light"
        GalleryItem21.Caption = "Seven Classic"
        GalleryItem21.Hint = "Seven Classic"
        GalleryItem21.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage20"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem21.Tag = "Seven Classic"
        GalleryItem21.Value = "Seven Classic"
        GalleryItem22.Caption = "Visual Studio 2010"
        GalleryItem22.Hint = "Visual Studio 2010"
        GalleryItem22.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage21"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem22.Tag = "VS2010"
        GalleryItem22.Value = "VS2010"
        GalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem1, GalleryItem2, GalleryItem3, GalleryItem4, GalleryItem5, GalleryItem6, GalleryItem7, GalleryItem8, GalleryItem9, GalleryItem10, GalleryItem11, GalleryItem12, GalleryItem13, GalleryItem14, GalleryItem15, GalleryItem16, GalleryItem17, GalleryItem18, GalleryItem19, GalleryItem20, GalleryItem21, GalleryItem22})
        GalleryItemGroup2.Caption = "Bonus Skins"
        GalleryItemGroup2.Visible = False
        GalleryItemGroup3.Caption = "Theme Skins"
        GalleryItemGroup3.Visible = False
        GalleryItemGroup4.Caption = "Custom Skins"
        GalleryItem23.Caption = "DevExpress Design"
        GalleryItem23.Hint = "DevExpress Design"
        GalleryItem23.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage22"), DevExpress.Utils.Svg.SvgImage)
        GalleryItem23.Tag = "DevExpress Design"
        GalleryItem23.Value = "DevExpress Design"
        GalleryItemGroup4.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem23})
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1, GalleryItemGroup2, GalleryItemGroup3, GalleryItemGroup4})
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(16, 16)
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheck
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.Squeeze
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImageLocation = DevExpress.Utils.Locations.Top
        SkinPaddingEdges1.Left = 8
        SkinPaddingEdges1.Right = 8
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ItemImagePadding = SkinPaddingEdges1
        DirectCast(DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ScaleImages = DevExpress.Utils.DefaultBoolean.[False]
        DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.BarItem).Id = 49
        DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.Image = CType(resources.GetObject("DashboardSkinsBarItem1.ImageOptions.Image"), System.Drawing.Image)
        DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("DashboardSkinsBarItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.BarItem).Name = "DashboardSkinsBarItem1"
        DirectCast(Me.DashboardSkinsBarItem1, DevExpress.XtraBars.BarItem).Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'EditFilterBarItem1
        '
        DirectCast(Me.EditFilterBarItem1, DevExpress.XtraBars.BarItem).Id = 50
        DirectCast(Me.EditFilterBarItem1, DevExpress.XtraBars.BarItem).Name = "EditFilterBarItem1"
        '
        'ClearFilterBarItem1
        '
        DirectCast(Me.ClearFilterBarItem1, DevExpress.XtraBars.BarItem).Id = 51
        DirectCast(Me.ClearFilterBarItem1, DevExpress.XtraBars.BarItem).Name = "ClearFilterBarItem1"
        '
        'MasterFilterBarItem1
        '
        DirectCast(Me.MasterFilterBarItem1, DevExpress.XtraBars.BarItem).Id = 52
        DirectCast(Me.MasterFilterBarItem1, DevExpress.XtraBars.BarItem).Name = "MasterFilterBarItem1"
        '
        'MultipleValuesMasterFilterBarItem1
        '
        DirectCast(Me.MultipleValuesMasterFilterBarItem1, DevExpress.XtraBars.BarItem).Id = 53
        DirectCast(Me.MultipleValuesMasterFilterBarItem1, DevExpress.XtraBars.BarItem).Name = "MultipleValuesMasterFilterBarItem1"
        '
        'DrillDownBarItem1
        '
        DirectCast(Me.DrillDownBarItem1, DevExpress.XtraBars.BarItem).Id = 54
        DirectCast(Me.DrillDownBarItem1, DevExpress.XtraBars.BarItem).Name = "DrillDownBarItem1"
        '
        'IgnoreMasterFiltersBarItem1
        '
        DirectCast(Me.IgnoreMasterFiltersBarItem1, DevExpress.XtraBars.BarItem).Id = 55
        DirectCast(Me.IgnoreMasterFiltersBarItem1, DevExpress.XtraBars.BarItem).Name = "IgnoreMasterFiltersBarItem1"
        '
        'CrossDataSourceFilteringBarItem1
        '
        DirectCast(Me.CrossDataSourceFilteringBarItem1, DevExpress.XtraBars.BarItem).Id = 56
        DirectCast(Me.CrossDataSourceFilteringBarItem1, DevExpress.XtraBars.BarItem).Name = "CrossDataSourceFilteringBarItem1"
        '
        'ChartTargetDimensionsArgumentsBarItem1
        '
        DirectCast(Me.ChartTargetDimensionsArgumentsBarItem1, DevExpress.XtraBars.BarItem).Id = 57
        DirectCast(Me.ChartTargetDimensionsArgumentsBarItem1, DevExpress.XtraBars.BarItem).Name = "ChartTargetDimensionsArgumentsBarItem1"
        '
        'ChartTargetDimensionsSeriesBarItem1
        '
        DirectCast(Me.ChartTargetDimensionsSeriesBarItem1, DevExpress.XtraBars.BarItem).Id = 58
        DirectCast(Me.ChartTargetDimensionsSeriesBarItem1, DevExpress.XtraBars.BarItem).Name = "ChartTargetDimensionsSeriesBarItem1"
        '
        'PieTargetDimensionsArgumentsBarItem1
        '
        DirectCast(Me.PieTargetDimensionsArgumentsBarItem1, DevExpress.XtraBars.BarItem).Id = 59
        DirectCast(Me.PieTargetDimensionsArgumentsBarItem1, DevExpress.XtraBars.BarItem).Name = "PieTargetDimensionsArgumentsBarItem1"
        '
        'PieTargetDimensionsSeriesBarItem1
        '
        DirectCast(Me.PieTargetDimensionsSeriesBarItem1, DevExpress.XtraBars.BarItem).Id = 60
        DirectCast(Me.PieTargetDimensionsSeriesBarItem1, DevExpress.XtraBars.BarItem).Name = "PieTargetDimensionsSeriesBarItem1"
        '
        'GeoPointMapClusterizationBarItem1
        '
        DirectCast(Me.GeoPointMapClusterizationBarItem1, DevExpress.XtraBars.BarItem).Id = 61
        DirectCast(Me.GeoPointMapClusterizationBarItem1, DevExpress.XtraBars.BarItem).Name = "GeoPointMapClusterizationBarItem1"
        '
        'ShowItemCaptionBarItem1
        '
        DirectCast(Me.ShowItemCaptionBarItem1, DevExpress.XtraBars.BarItem).Id = 62
        DirectCast(Me.ShowItemCaptionBarItem1, DevExpress.XtraBars.BarItem).Name = "ShowItemCaptionBarItem1"
        '
        'EditItemNamesBarItem1
        '
        DirectCast(Me.EditItemNamesBarItem1, DevExpress.XtraBars.BarItem).Id = 63
        DirectCast(Me.EditItemNamesBarItem1, DevExpress.XtraBars.BarItem).Name = "EditItemNamesBarItem1"
        '
        'ContentAutoArrangeBarItem1
        '
        DirectCast(Me.ContentAutoArrangeBarItem1, DevExpress.XtraBars.BarItem).Id = 64
        DirectCast(Me.ContentAutoArrangeBarItem1, DevExpress.XtraBars.BarItem).Name = "ContentAutoArrangeBarItem1"
        '
        'ContentArrangeInColumnsBarItem1
        '
        DirectCast(Me.ContentArrangeInColumnsBarItem1, DevExpress.XtraBars.BarItem).Id = 65
        DirectCast(Me.ContentArrangeInColumnsBarItem1, DevExpress.XtraBars.BarItem).Name = "ContentArrangeInColumnsBarItem1"
        '
        'ContentArrangeInRowsBarItem1
        '
        DirectCast(Me.ContentArrangeInRowsBarItem1, DevExpress.XtraBars.BarItem).Id = 66
        DirectCast(Me.ContentArrangeInRowsBarItem1, DevExpress.XtraBars.BarItem).Name = "ContentArrangeInRowsBarItem1"
        '
        'ContentArrangementCountBarItem1
        '
        DirectCast(Me.ContentArrangementCountBarItem1, DevExpress.XtraBars.BarEditItem).Edit = Me.RepositoryItemSpinEdit1
        DirectCast(Me.ContentArrangementCountBarItem1, DevExpress.XtraBars.BarItem).Id = 67
        DirectCast(Me.ContentArrangementCountBarItem1, DevExpress.XtraBars.BarItem).Name = "ContentArrangementCountBarItem1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.IsFloatValue = False
        Me.RepositoryItemSpinEdit1.Mask.EditMask = "N00"
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'GridHorizontalLinesBarItem1
        '
        DirectCast(Me.GridHorizontalLinesBarItem1, DevExpress.XtraBars.BarItem).Id = 68
        DirectCast(Me.GridHorizontalLinesBarItem1, DevExpress.XtraBars.BarItem).Name = "GridHorizontalLinesBarItem1"
        '
        'GridVerticalLinesBarItem1
        '
        DirectCast(Me.GridVerticalLinesBarItem1, DevExpress.XtraBars.BarItem).Id = 69
        DirectCast(Me.GridVerticalLinesBarItem1, DevExpress.XtraBars.BarItem).Name = "GridVerticalLinesBarItem1"
        '
        'GridMergeCellsBarItem1
        '
        DirectCast(Me.GridMergeCellsBarItem1, DevExpress.XtraBars.BarItem).Id = 70
        DirectCast(Me.GridMergeCellsBarItem1, DevExpress.XtraBars.BarItem).Name = "GridMergeCellsBarItem1"
        '
        'GridBandedRowsBarItem1
        '
        DirectCast(Me.GridBandedRowsBarItem1, DevExpress.XtraBars.BarItem).Id = 71
        DirectCast(Me.GridBandedRowsBarItem1, DevExpress.XtraBars.BarItem).Name = "GridBandedRowsBarItem1"
        '
        'GridColumnHeadersBarItem1
        '
        DirectCast(Me.GridColumnHeadersBarItem1, DevExpress.XtraBars.BarItem).Id = 72
        DirectCast(Me.GridColumnHeadersBarItem1, DevExpress.XtraBars.BarItem).Name = "GridColumnHeadersBarItem1"
        '
        'ChartRotateBarItem1
        '
        DirectCast(Me.ChartRotateBarItem1, DevExpress.XtraBars.BarItem).Id = 73
        DirectCast(Me.ChartRotateBarItem1, DevExpress.XtraBars.BarItem).Name = "ChartRotateBarItem1"
        '
        'ChartXAxisSettingsBarItem1
        '
        DirectCast(Me.ChartXAxisSettingsBarItem1, DevExpress.XtraBars.BarItem).Id = 74
        DirectCast(Me.ChartXAxisSettingsBarItem1, DevExpress.XtraBars.BarItem).Name = "ChartXAxisSettingsBarItem1"
        '
        'ChartYAxisSettingsBarItem1
        '
        DirectCast(Me.ChartYAxisSettingsBarItem1, DevExpress.XtraBars.BarItem).Id = 75
        DirectCast(Me.ChartYAxisSettingsBarItem1, DevExpress.XtraBars.BarItem).Name = "ChartYAxisSettingsBarItem1"
        '
        'ChartShowLegendBarItem1
        '
        DirectCast(Me.ChartShowLegendBarItem1, DevExpress.XtraBars.BarItem).Id = 76
        DirectCast(Me.ChartShowLegendBarItem1, DevExpress.XtraBars.BarItem).Name = "ChartShowLegendBarItem1"
        '
        'GalleryChartLegendPositionItem1
        '
        DirectCast(DirectCast(Me.GalleryChartLegendPositionItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ColumnCount = 3
        GalleryItemGroup5.Caption = "Inside Horizontal"
        GalleryItemGroup6.Caption = "Inside Vertical"
        GalleryItemGroup7.Caption = "Outside Horizontal"
        GalleryItemGroup8.Caption = "Outside Vertical"
        DirectCast(DirectCast(Me.GalleryChartLegendPositionItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup5, GalleryItemGroup6, GalleryItemGroup7, GalleryItemGroup8})
        DirectCast(DirectCast(Me.GalleryChartLegendPositionItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        DirectCast(DirectCast(Me.GalleryChartLegendPositionItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).RowCount = 8
        DirectCast(Me.GalleryChartLegendPositionItem1, DevExpress.XtraBars.BarItem).Id = 77
        DirectCast(Me.GalleryChartLegendPositionItem1, DevExpress.XtraBars.BarItem).Name = "GalleryChartLegendPositionItem1"
        '
        'GalleryChartSeriesTypeItem1
        '
        GalleryItemGroup9.Caption = "Bar"
        DirectCast(ChartSeriesTypeGalleryItem1, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Bar"
        DirectCast(ChartSeriesTypeGalleryItem1, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem1.SeriesTypeCaption = "Bar"
        DirectCast(ChartSeriesTypeGalleryItem2, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Stacked Bar"
        DirectCast(ChartSeriesTypeGalleryItem2, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem2.SeriesTypeCaption = "Stacked Bar"
        DirectCast(ChartSeriesTypeGalleryItem3, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Full-Stacked Bar"
        DirectCast(ChartSeriesTypeGalleryItem3, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem3.SeriesTypeCaption = "Full-Stacked Bar"
        GalleryItemGroup9.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartSeriesTypeGalleryItem1, ChartSeriesTypeGalleryItem2, ChartSeriesTypeGalleryItem3})
        GalleryItemGroup10.Caption = "Point / Line"
        DirectCast(ChartSeriesTypeGalleryItem4, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Point"
        DirectCast(ChartSeriesTypeGalleryItem4, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem4.SeriesTypeCaption = "Point"
        DirectCast(ChartSeriesTypeGalleryItem5, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Line"
        DirectCast(ChartSeriesTypeGalleryItem5, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem5.SeriesTypeCaption = "Line"
        DirectCast(ChartSeriesTypeGalleryItem6, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Stacked Line"
        DirectCast(ChartSeriesTypeGalleryItem6, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image5"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem6.SeriesTypeCaption = "Stacked Line"
        DirectCast(ChartSeriesTypeGalleryItem7, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Full-Stacked Line"
        DirectCast(ChartSeriesTypeGalleryItem7, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image6"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem7.SeriesTypeCaption = "Full-Stacked Line"
        DirectCast(ChartSeriesTypeGalleryItem8, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Step Line"
        DirectCast(ChartSeriesTypeGalleryItem8, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image7"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem8.SeriesTypeCaption = "Step Line"
        DirectCast(ChartSeriesTypeGalleryItem9, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Spline"
        DirectCast(ChartSeriesTypeGalleryItem9, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image8"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem9.SeriesTypeCaption = "Spline"
        GalleryItemGroup10.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartSeriesTypeGalleryItem4, ChartSeriesTypeGalleryItem5, ChartSeriesTypeGalleryItem6, ChartSeriesTypeGalleryItem7, ChartSeriesTypeGalleryItem8, ChartSeriesTypeGalleryItem9})
        GalleryItemGroup11.Caption = "Area"
        DirectCast(ChartSeriesTypeGalleryItem10, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Area"
        DirectCast(ChartSeriesTypeGalleryItem10, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image9"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem10.SeriesTypeCaption = "Area"
        DirectCast(ChartSeriesTypeGalleryItem11, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Stacked Area"
        DirectCast(ChartSeriesTypeGalleryItem11, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image10"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem11.SeriesTypeCaption = "Stacked Area"
        DirectCast(ChartSeriesTypeGalleryItem12, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Full-Stacked Area"
        DirectCast(ChartSeriesTypeGalleryItem12, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image11"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem12.SeriesTypeCaption = "Full-Stacked Area"
        DirectCast(ChartSeriesTypeGalleryItem13, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Step Area"
        DirectCast(ChartSeriesTypeGalleryItem13, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image12"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem13.SeriesTypeCaption = "Step Area"
        DirectCast(ChartSeriesTypeGalleryItem14, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Spline Area"
        DirectCast(ChartSeriesTypeGalleryItem14, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image13"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem14.SeriesTypeCaption = "Spline Area"
        DirectCast(ChartSeriesTypeGalleryItem15, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Stacked Spline Area"
        DirectCast(ChartSeriesTypeGalleryItem15, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image14"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem15.SeriesTypeCaption = "Stacked Spline Area"
        DirectCast(ChartSeriesTypeGalleryItem16, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Full-Stacked Spline Area"
        DirectCast(ChartSeriesTypeGalleryItem16, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image15"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem16.SeriesTypeCaption = "Full-Stacked Spline Area"
        GalleryItemGroup11.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartSeriesTypeGalleryItem10, ChartSeriesTypeGalleryItem11, ChartSeriesTypeGalleryItem12, ChartSeriesTypeGalleryItem13, ChartSeriesTypeGalleryItem14, ChartSeriesTypeGalleryItem15, ChartSeriesTypeGalleryItem16})
        GalleryItemGroup12.Caption = "Range"
        DirectCast(ChartSeriesTypeGalleryItem17, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Range Bar Side-by-Side"
        DirectCast(ChartSeriesTypeGalleryItem17, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image16"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem17.SeriesTypeCaption = "Range Bar Side-by-Side"
        DirectCast(ChartSeriesTypeGalleryItem18, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Range Area"
        DirectCast(ChartSeriesTypeGalleryItem18, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image17"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem18.SeriesTypeCaption = "Range Area"
        GalleryItemGroup12.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartSeriesTypeGalleryItem17, ChartSeriesTypeGalleryItem18})
        GalleryItemGroup13.Caption = "Bubble"
        DirectCast(ChartSeriesTypeGalleryItem19, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Bubble"
        DirectCast(ChartSeriesTypeGalleryItem19, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image18"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem19.SeriesTypeCaption = "Bubble"
        GalleryItemGroup13.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartSeriesTypeGalleryItem19})
        GalleryItemGroup14.Caption = "Financial"
        DirectCast(ChartSeriesTypeGalleryItem20, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "High-Low-Close"
        DirectCast(ChartSeriesTypeGalleryItem20, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image19"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem20.SeriesTypeCaption = "High-Low-Close"
        DirectCast(ChartSeriesTypeGalleryItem21, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Open-High-Low-Close (Candle Stick)"
        DirectCast(ChartSeriesTypeGalleryItem21, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image20"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem21.SeriesTypeCaption = "Open-High-Low-Close (Candle Stick)"
        DirectCast(ChartSeriesTypeGalleryItem22, DevExpress.XtraBars.Ribbon.GalleryItem).Hint = "Open-High-Low-Close (Stock)"
        DirectCast(ChartSeriesTypeGalleryItem22, DevExpress.XtraBars.Ribbon.GalleryItem).ImageOptions.Image = CType(resources.GetObject("resource.Image21"), System.Drawing.Image)
        ChartSeriesTypeGalleryItem22.SeriesTypeCaption = "Open-High-Low-Close (Stock)"
        GalleryItemGroup14.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {ChartSeriesTypeGalleryItem20, ChartSeriesTypeGalleryItem21, ChartSeriesTypeGalleryItem22})
        DirectCast(DirectCast(Me.GalleryChartSeriesTypeItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup9, GalleryItemGroup10, GalleryItemGroup11, GalleryItemGroup12, GalleryItemGroup13, GalleryItemGroup14})
        DirectCast(DirectCast(Me.GalleryChartSeriesTypeItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        DirectCast(DirectCast(Me.GalleryChartSeriesTypeItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).RowCount = 8
        DirectCast(Me.GalleryChartSeriesTypeItem1, DevExpress.XtraBars.BarItem).Id = 78
        DirectCast(Me.GalleryChartSeriesTypeItem1, DevExpress.XtraBars.BarItem).Name = "GalleryChartSeriesTypeItem1"
        '
        'PieLabelsDataLabelsBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsBarItem1, DevExpress.XtraBars.BarItem).Id = 79
        DirectCast(Me.PieLabelsDataLabelsBarItem1, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DirectCast(Me.PieLabelsDataLabelsNoneBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsDataLabelArgumentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsDataLabelsValueBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsDataLabelsArgumentAndValueBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsDataLabelsPercentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsDataLabelsValueAndPercentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsDataLabelsArgumentAndPercentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1, DevExpress.XtraBars.BarItem))})
        DirectCast(Me.PieLabelsDataLabelsBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsBarItem1"
        DirectCast(Me.PieLabelsDataLabelsBarItem1, DevExpress.XtraBars.BarItem).PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'PieLabelsDataLabelsNoneBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsNoneBarItem1, DevExpress.XtraBars.BarItem).Id = 80
        DirectCast(Me.PieLabelsDataLabelsNoneBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsNoneBarItem1"
        '
        'PieLabelsDataLabelArgumentBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelArgumentBarItem1, DevExpress.XtraBars.BarItem).Id = 81
        DirectCast(Me.PieLabelsDataLabelArgumentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelArgumentBarItem1"
        '
        'PieLabelsDataLabelsValueBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsValueBarItem1, DevExpress.XtraBars.BarItem).Id = 82
        DirectCast(Me.PieLabelsDataLabelsValueBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsValueBarItem1"
        '
        'PieLabelsDataLabelsArgumentAndValueBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsArgumentAndValueBarItem1, DevExpress.XtraBars.BarItem).Id = 83
        DirectCast(Me.PieLabelsDataLabelsArgumentAndValueBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsArgumentAndValueBarItem1"
        '
        'PieLabelsDataLabelsPercentBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 84
        DirectCast(Me.PieLabelsDataLabelsPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsPercentBarItem1"
        '
        'PieLabelsDataLabelsValueAndPercentBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 85
        DirectCast(Me.PieLabelsDataLabelsValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsValueAndPercentBarItem1"
        '
        'PieLabelsDataLabelsArgumentAndPercentBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsArgumentAndPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 86
        DirectCast(Me.PieLabelsDataLabelsArgumentAndPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsArgumentAndPercentBarItem1"
        '
        'PieLabelsDataLabelsArgumentValueAndPercentBarItem1
        '
        DirectCast(Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 87
        DirectCast(Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsDataLabelsArgumentValueAndPercentBarItem1"
        '
        'PieTooltipsBarItem1
        '
        DirectCast(Me.PieTooltipsBarItem1, DevExpress.XtraBars.BarItem).Id = 88
        DirectCast(Me.PieTooltipsBarItem1, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DirectCast(Me.PieLabelsTooltipsNoneBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsTooltipsArgumentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsTooltipsValueBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsTooltipsArgumentAndValueBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsTooltipsPercentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsTooltipsValueAndPercentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsTooltipsArgumentAndPercentBarItem1, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1, DevExpress.XtraBars.BarItem))})
        DirectCast(Me.PieTooltipsBarItem1, DevExpress.XtraBars.BarItem).Name = "PieTooltipsBarItem1"
        DirectCast(Me.PieTooltipsBarItem1, DevExpress.XtraBars.BarItem).PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'PieLabelsTooltipsNoneBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsNoneBarItem1, DevExpress.XtraBars.BarItem).Id = 89
        DirectCast(Me.PieLabelsTooltipsNoneBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsNoneBarItem1"
        '
        'PieLabelsTooltipsArgumentBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsArgumentBarItem1, DevExpress.XtraBars.BarItem).Id = 90
        DirectCast(Me.PieLabelsTooltipsArgumentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsArgumentBarItem1"
        '
        'PieLabelsTooltipsValueBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsValueBarItem1, DevExpress.XtraBars.BarItem).Id = 91
        DirectCast(Me.PieLabelsTooltipsValueBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsValueBarItem1"
        '
        'PieLabelsTooltipsArgumentAndValueBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsArgumentAndValueBarItem1, DevExpress.XtraBars.BarItem).Id = 92
        DirectCast(Me.PieLabelsTooltipsArgumentAndValueBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsArgumentAndValueBarItem1"
        '
        'PieLabelsTooltipsPercentBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 93
        DirectCast(Me.PieLabelsTooltipsPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsPercentBarItem1"
        '
        'PieLabelsTooltipsValueAndPercentBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 94
        DirectCast(Me.PieLabelsTooltipsValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsValueAndPercentBarItem1"
        '
        'PieLabelsTooltipsArgumentAndPercentBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsArgumentAndPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 95
        DirectCast(Me.PieLabelsTooltipsArgumentAndPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsArgumentAndPercentBarItem1"
        '
        'PieLabelsTooltipsArgumentValueAndPercentBarItem1
        '
        DirectCast(Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Id = 96
        DirectCast(Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1, DevExpress.XtraBars.BarItem).Name = "PieLabelsTooltipsArgumentValueAndPercentBarItem1"
        '
        'PieStylePieBarItem1
        '
        DirectCast(Me.PieStylePieBarItem1, DevExpress.XtraBars.BarItem).Id = 97
        DirectCast(Me.PieStylePieBarItem1, DevExpress.XtraBars.BarItem).Name = "PieStylePieBarItem1"
        '
        'PieStyleDonutBarItem1
        '
        DirectCast(Me.PieStyleDonutBarItem1, DevExpress.XtraBars.BarItem).Id = 98
        DirectCast(Me.PieStyleDonutBarItem1, DevExpress.XtraBars.BarItem).Name = "PieStyleDonutBarItem1"
        '
        'PieShowCaptionsBarItem1
        '
        DirectCast(Me.PieShowCaptionsBarItem1, DevExpress.XtraBars.BarItem).Id = 99
        DirectCast(Me.PieShowCaptionsBarItem1, DevExpress.XtraBars.BarItem).Name = "PieShowCaptionsBarItem1"
        '
        'GaugeStyleFullCircularBarItem1
        '
        DirectCast(Me.GaugeStyleFullCircularBarItem1, DevExpress.XtraBars.BarItem).Id = 100
        DirectCast(Me.GaugeStyleFullCircularBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeStyleFullCircularBarItem1"
        '
        'GaugeStyleHalfCircularBarItem1
        '
        DirectCast(Me.GaugeStyleHalfCircularBarItem1, DevExpress.XtraBars.BarItem).Id = 101
        DirectCast(Me.GaugeStyleHalfCircularBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeStyleHalfCircularBarItem1"
        '
        'GaugeStyleLeftQuarterCircularBarItem1
        '
        DirectCast(Me.GaugeStyleLeftQuarterCircularBarItem1, DevExpress.XtraBars.BarItem).Id = 102
        DirectCast(Me.GaugeStyleLeftQuarterCircularBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeStyleLeftQuarterCircularBarItem1"
        '
        'GaugeStyleRightQuarterCircularBarItem1
        '
        DirectCast(Me.GaugeStyleRightQuarterCircularBarItem1, DevExpress.XtraBars.BarItem).Id = 103
        DirectCast(Me.GaugeStyleRightQuarterCircularBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeStyleRightQuarterCircularBarItem1"
        '
        'GaugeStyleThreeForthCircularBarItem1
        '
        DirectCast(Me.GaugeStyleThreeForthCircularBarItem1, DevExpress.XtraBars.BarItem).Id = 104
        DirectCast(Me.GaugeStyleThreeForthCircularBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeStyleThreeForthCircularBarItem1"
        '
        'GaugeStyleLinearHorizontalBarItem1
        '
        DirectCast(Me.GaugeStyleLinearHorizontalBarItem1, DevExpress.XtraBars.BarItem).Id = 105
        DirectCast(Me.GaugeStyleLinearHorizontalBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeStyleLinearHorizontalBarItem1"
        '
        'GaugeStyleLinearVerticalBarItem1
        '
        DirectCast(Me.GaugeStyleLinearVerticalBarItem1, DevExpress.XtraBars.BarItem).Id = 106
        DirectCast(Me.GaugeStyleLinearVerticalBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeStyleLinearVerticalBarItem1"
        '
        'GaugeShowCaptionsBarItem1
        '
        DirectCast(Me.GaugeShowCaptionsBarItem1, DevExpress.XtraBars.BarItem).Id = 107
        DirectCast(Me.GaugeShowCaptionsBarItem1, DevExpress.XtraBars.BarItem).Name = "GaugeShowCaptionsBarItem1"
        '
        'ImageLoadBarItem1
        '
        DirectCast(Me.ImageLoadBarItem1, DevExpress.XtraBars.BarItem).Id = 108
        DirectCast(Me.ImageLoadBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageLoadBarItem1"
        '
        'ImageImportBarItem1
        '
        DirectCast(Me.ImageImportBarItem1, DevExpress.XtraBars.BarItem).Id = 109
        DirectCast(Me.ImageImportBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageImportBarItem1"
        '
        'ImageSizeModeClipBarItem1
        '
        DirectCast(Me.ImageSizeModeClipBarItem1, DevExpress.XtraBars.BarItem).Id = 110
        DirectCast(Me.ImageSizeModeClipBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageSizeModeClipBarItem1"
        '
        'ImageSizeModeStretchBarItem1
        '
        DirectCast(Me.ImageSizeModeStretchBarItem1, DevExpress.XtraBars.BarItem).Id = 111
        DirectCast(Me.ImageSizeModeStretchBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageSizeModeStretchBarItem1"
        '
        'ImageSizeModeSqueezeBarItem1
        '
        DirectCast(Me.ImageSizeModeSqueezeBarItem1, DevExpress.XtraBars.BarItem).Id = 112
        DirectCast(Me.ImageSizeModeSqueezeBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageSizeModeSqueezeBarItem1"
        '
        'ImageSizeModeZoomBarItem1
        '
        DirectCast(Me.ImageSizeModeZoomBarItem1, DevExpress.XtraBars.BarItem).Id = 113
        DirectCast(Me.ImageSizeModeZoomBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageSizeModeZoomBarItem1"
        '
        'ImageAlignmentTopLeftBarItem1
        '
        DirectCast(Me.ImageAlignmentTopLeftBarItem1, DevExpress.XtraBars.BarItem).Id = 114
        DirectCast(Me.ImageAlignmentTopLeftBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentTopLeftBarItem1"
        DirectCast(Me.ImageAlignmentTopLeftBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentCenterLeftBarItem1
        '
        DirectCast(Me.ImageAlignmentCenterLeftBarItem1, DevExpress.XtraBars.BarItem).Id = 115
        DirectCast(Me.ImageAlignmentCenterLeftBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentCenterLeftBarItem1"
        DirectCast(Me.ImageAlignmentCenterLeftBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentBottomLeftBarItem1
        '
        DirectCast(Me.ImageAlignmentBottomLeftBarItem1, DevExpress.XtraBars.BarItem).Id = 116
        DirectCast(Me.ImageAlignmentBottomLeftBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentBottomLeftBarItem1"
        DirectCast(Me.ImageAlignmentBottomLeftBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentTopCenterBarItem1
        '
        DirectCast(Me.ImageAlignmentTopCenterBarItem1, DevExpress.XtraBars.BarItem).Id = 117
        DirectCast(Me.ImageAlignmentTopCenterBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentTopCenterBarItem1"
        DirectCast(Me.ImageAlignmentTopCenterBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentCenterCenterBarItem1
        '
        DirectCast(Me.ImageAlignmentCenterCenterBarItem1, DevExpress.XtraBars.BarItem).Id = 118
        DirectCast(Me.ImageAlignmentCenterCenterBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentCenterCenterBarItem1"
        DirectCast(Me.ImageAlignmentCenterCenterBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentBottomCenterBarItem1
        '
        DirectCast(Me.ImageAlignmentBottomCenterBarItem1, DevExpress.XtraBars.BarItem).Id = 119
        DirectCast(Me.ImageAlignmentBottomCenterBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentBottomCenterBarItem1"
        DirectCast(Me.ImageAlignmentBottomCenterBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentTopRightBarItem1
        '
        DirectCast(Me.ImageAlignmentTopRightBarItem1, DevExpress.XtraBars.BarItem).Id = 120
        DirectCast(Me.ImageAlignmentTopRightBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentTopRightBarItem1"
        DirectCast(Me.ImageAlignmentTopRightBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentCenterRightBarItem1
        '
        DirectCast(Me.ImageAlignmentCenterRightBarItem1, DevExpress.XtraBars.BarItem).Id = 121
        DirectCast(Me.ImageAlignmentCenterRightBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentCenterRightBarItem1"
        DirectCast(Me.ImageAlignmentCenterRightBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ImageAlignmentBottomRightBarItem1
        '
        DirectCast(Me.ImageAlignmentBottomRightBarItem1, DevExpress.XtraBars.BarItem).Id = 122
        DirectCast(Me.ImageAlignmentBottomRightBarItem1, DevExpress.XtraBars.BarItem).Name = "ImageAlignmentBottomRightBarItem1"
        DirectCast(Me.ImageAlignmentBottomRightBarItem1, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'TextBoxEditTextBarItem1
        '
        DirectCast(Me.TextBoxEditTextBarItem1, DevExpress.XtraBars.BarItem).Id = 123
        DirectCast(Me.TextBoxEditTextBarItem1, DevExpress.XtraBars.BarItem).Name = "TextBoxEditTextBarItem1"
        '
        'RangeFilterLineSeriesTypeBarItem1
        '
        DirectCast(Me.RangeFilterLineSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Id = 124
        DirectCast(Me.RangeFilterLineSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Name = "RangeFilterLineSeriesTypeBarItem1"
        '
        'RangeFilterStackedLineSeriesTypeBarItem1
        '
        DirectCast(Me.RangeFilterStackedLineSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Id = 125
        DirectCast(Me.RangeFilterStackedLineSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Name = "RangeFilterStackedLineSeriesTypeBarItem1"
        '
        'RangeFilterFullStackedLineSeriesTypeBarItem1
        '
        DirectCast(Me.RangeFilterFullStackedLineSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Id = 126
        DirectCast(Me.RangeFilterFullStackedLineSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Name = "RangeFilterFullStackedLineSeriesTypeBarItem1"
        '
        'RangeFilterAreaSeriesTypeBarItem1
        '
        DirectCast(Me.RangeFilterAreaSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Id = 127
        DirectCast(Me.RangeFilterAreaSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Name = "RangeFilterAreaSeriesTypeBarItem1"
        '
        'RangeFilterStackedAreaSeriesTypeBarItem1
        '
        DirectCast(Me.RangeFilterStackedAreaSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Id = 128
        DirectCast(Me.RangeFilterStackedAreaSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Name = "RangeFilterStackedAreaSeriesTypeBarItem1"
        '
        'RangeFilterFullStackedAreaSeriesTypeBarItem1
        '
        DirectCast(Me.RangeFilterFullStackedAreaSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Id = 129
        DirectCast(Me.RangeFilterFullStackedAreaSeriesTypeBarItem1, DevExpress.XtraBars.BarItem).Name = "RangeFilterFullStackedAreaSeriesTypeBarItem1"
        '
        'PivotInitialStateBarItem1
        '
        DirectCast(Me.PivotInitialStateBarItem1, DevExpress.XtraBars.BarItem).Id = 130
    End Sub

End Class
