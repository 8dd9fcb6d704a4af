' Shows article availability over a delivery-date window. On load, the dossier whose dos_code is 1
' decides whether the zero-availability toggle is visible, seeds the two date edits and sets how
' many decimals the quantity columns show. Actualiser then recomputes article quantities through
' ModTraitement.MajArticleDispo for orders delivered between the two dates, filters the article
' collection and reloads it. The grid settings helper is built in the constructor and disposed
' with the form.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public Class XRUAnalyseDispo
    Dim oParametreur As parametreurGrille
    Dim odossier As ORDER.DOSSIER

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        oParametreur = New parametreurGrille(Me.UnitOfWork1, Me, BarSubParam, GrvDispo, SvgImageCollection1)

    End Sub

    ''' <summary>
    ''' Releases the grid settings helper when the form goes away and then forces a garbage
    ''' collection.
    ''' </summary>
    Private Sub XRUAnalyseDispo_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        oParametreur.Dispose()
        oParametreur = Nothing
        System.GC.Collect()

    End Sub
    Private Sub XRUAnalyseDispo_Load(sender As Object, e As EventArgs) Handles Me.Load

        Ralnono.skin.GridView.GridFilterReadOnly(GrvDispo, UnitOfWork1)
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        odossier = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1))

        If odossier.soc_optionAlerteStock Then
            Me.BarDispoZero.Visibility = BarItemVisibility.Always
        Else
            Me.BarDispoZero.Visibility = BarItemVisibility.Never
        End If
        Me.BarDateEdit1.EditValue = odossier.soc_dateDebStock
        Me.BarDateEdit2.EditValue = odossier.soc_dateFinStock

        ' For example, soc_nbreDecimal = 2 gives "{0:n2}", so a quantity of 1234.5 is shown with
        ' two decimals.
        colart_quantiteAppro.DisplayFormat.FormatString = "{0:n" + CStr(odossier.soc_nbreDecimal) + "}"
        colart_quantiteDispo.DisplayFormat.FormatString = "{0:n" + CStr(odossier.soc_nbreDecimal) + "}"
        colart_quantiteVente.DisplayFormat.FormatString = "{0:n" + CStr(odossier.soc_nbreDecimal) + "}"

        Actualiser()
        oParametreur.appliquerParamDefaut()

    End Sub
    Public Sub Actualiser()

        ' Both bounds are inclusive, so an order delivered on either boundary date is counted.
        Dim critDoe1 As CriteriaOperator = New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateEdit1.EditValue, BinaryOperatorType.GreaterOrEqual)
        Dim critDoe2 As CriteriaOperator = New BinaryOperator("doe_code.doe_datelivraison", Me.BarDateEdit2.EditValue, BinaryOperatorType.LessOrEqual)

        Dim critDispo As CriteriaOperator = Nothing
        ' When the toggle is unchecked, articles with zero availability are hidden; when it is
        ' checked, critDispo stays Nothing and And drops it, so no availability filter applies.
        If Not CBool(Me.BarDispoZero.EditValue) Then critDispo = New BinaryOperator("art_quantiteDispo", 0, BinaryOperatorType.NotEqual)

        Dim critAppro As CriteriaOperator = New BinaryOperator("art_quantiteAppro", 0, BinaryOperatorType.Greater)
        Dim critVente As CriteriaOperator = New BinaryOperator("art_quantiteVente", 0, BinaryOperatorType.Greater)
        Dim critGestionParStock As CriteriaOperator = New BinaryOperator("art_gestionEnStock", True)

        Dim critfinDoe As CriteriaOperator = CriteriaOperator.And(critDoe1, critDoe2)
        If (odossier.soc_optionAlerteStock) Then
            ' With the stock alert option, only lines whose article is managed in stock are
            ' recomputed.
            ModTraitement.MajArticleDispo(UnitOfWork1, CriteriaOperator.And(critfinDoe, New BinaryOperator("art_code.art_gestionEnStock", True)), String.Empty)
        Else
            ModTraitement.MajArticleDispo(UnitOfWork1, critfinDoe, String.Empty)
        End If
        If (odossier.soc_optionAlerteStock) Then
            XpCollArticle.Criteria = CriteriaOperator.And(critDispo, critGestionParStock)
            ' Reading Count loads the collection with the new criteria; if no stock-managed
            ' article matches, the availability filter alone is used instead.
            If XpCollArticle.Count = 0 Then
                XpCollArticle.Criteria = CriteriaOperator.And(critDispo)
            End If
        Else
            XpCollArticle.Criteria = CriteriaOperator.And(critDispo)
        End If
        ' Reload re-reads the articles so the quantities just recomputed are shown.
        XpCollArticle.Reload()

    End Sub

    Private Sub BarBtnExport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExport.ItemClick

        Ralnono.Core.ExportExcel.exporterGrid(Me.UnitOfWork1, GrdCtlArticle, "DispoArticles.xls")

    End Sub

    Private Sub BarBtnFermer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()

    End Sub

    Private Sub BarBtnActualiser_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnActualiser.ItemClick

        Actualiser()

    End Sub

End Class
