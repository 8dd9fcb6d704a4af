' Applies a fixed look to a ribbon: the quick access toolbar, the application button and the
' expand/collapse button are hidden, and page headers are shown. It then walks every page and
' group, removing group caption buttons and setting CausesValidation on each linked item so that
' clicking the item first validates the focused control. Any exception is logged and swallowed,
' which can leave the ribbon only partly configured.
Imports DevExpress.XtraBars.Ribbon
Namespace Ralnono.skin
    Public Class Ribbon
        Public Shared Sub InitSkin(ribbonCtl1 As RibbonControl, uow1 As DevExpress.Xpo.UnitOfWork)
            Try
                ribbonCtl1.ToolbarLocation = RibbonQuickAccessToolbarLocation.Hidden
                ribbonCtl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.False
                ribbonCtl1.ShowPageHeadersMode = ShowPageHeadersMode.Show
                ribbonCtl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.False
                If ribbonCtl1.Pages.Count > 0 Then
                    For iPages = 0 To ribbonCtl1.Pages.Count - 1

                        If ribbonCtl1.Pages(iPages).Groups.Count > 0 Then
                            For iGrp = 0 To ribbonCtl1.Pages(iPages).Groups.Count - 1
                                ribbonCtl1.Pages(iPages).Groups(iGrp).ShowCaptionButton = False
                                For j = 0 To ribbonCtl1.Pages(iPages).Groups(iGrp).ItemLinks.Count - 1
                                    ribbonCtl1.Pages(iPages).Groups(iGrp).ItemLinks(j).Item.CausesValidation = True
                                Next
                            Next
                        End If
                    Next

                End If


            Catch ex As Exception
                LogMsg(ex)
            End Try

        End Sub
    End Class
End Namespace
