' Shows the purchase or sales history of one article or one client as a read-only grid, and opens
' the underlying document on double-click. The constructor fixes mode, type and code; on load,
' init rebuilds the grid columns for the chosen mode, actualiser filters the bound collection and
' sets the title and export name, and the grid parameter helper then applies its defaults. The
' mode picks both the data source (order lines for an article, order headers otherwise) and which
' fields are looked up. openDoc reads the document key from whichever of those two sources is
' bound.
Imports DevExpress
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core

Public Class XRUHistorique
    Private m_mode As String
    Private m_codeArt As String
    Private m_codeClient As String
    Private m_type As Integer
    Private m_strType As String
    Private m_titreExport As String = "Historique"

    Private oParametreur As parametreurGrille
    ''' <summary>
    ''' Mode "ARTICLE" stores the code as an article code; any other mode stores it as a client
    ''' code. typeHisto 10 gives the "achats" label and any other value gives "ventes"; the raw
    ''' value is also kept for filtering and for opening documents.
    ''' </summary>
    Public Sub New(mode As String, typeHisto As Integer, code As String)

        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        m_mode = mode
        m_type = typeHisto
        If m_mode = "ARTICLE" Then
            m_codeArt = code
        Else
            m_codeClient = code
        End If
        If m_type = 10 Then 'achat
            m_strType = "achats"
        Else 'vente
            m_strType = "ventes"
        End If
        ' Built after InitializeComponent because it receives designer-created components (unit of
        ' work, bar item, grid view, image collection).
        oParametreur = New parametreurGrille(UnitOfWork1, Me, BarSubParam, GrvHisto, SvgImageCollection1)
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
    End Sub


    ''' <summary>
    ''' Releases the grid parameter helper when the form is disposed.
    ''' </summary>
    Private Sub XRUHistorique_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        oParametreur.Dispose()
        oParametreur = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Order matters: columns must exist (init) before the filter and title are set (actualiser),
    ''' and the parameter defaults are applied last, on the finished grid.
    ''' </summary>
    Private Sub XRUHistorique_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Text = "Historiques des " & m_strType
        init()
        actualiser()
        oParametreur.appliquerParamDefaut()

        ' Runs after init has cleared and repopulated the columns. Otherwise the caption would be
        ' lost, and that column path only exists on the line collection used in article mode.
        If m_strType = "achats" Then
            If m_mode = "ARTICLE" Then
                GrvHisto.Columns("doe_code.doe_tiers.cli_facintitule").Caption = "Fournisseur"
            End If
        End If
    End Sub

    Private Sub GrvHisto_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GrvHisto.RowCellClick
        ' Double-clicks in the auto-filter row must not open a
        ' document.
        If Not GrvHisto.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            If e.Clicks = 2 Then
                openDoc()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears and regenerates all columns from the bound collection, then hides, shows or assigns
    ''' editors by field name, so calling it again resets any manual layout.
    ''' </summary>
    Public Sub init()
        'paramétrage standard
        Dim oDossier As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.Equal))
        ' The quantity mask follows the decimal count of dossier 1: a value of 3 gives "n3", i.e.
        ' three decimals. With no dossier 1, the designer mask stays.
        If Not IsNothing(oDossier) Then
            RptQte.Mask.EditMask = "n" & oDossier.soc_nbreDecimal
        End If

        GrvHisto.Columns.Clear()
        If m_mode = "ARTICLE" Then
            GrdCtrlHisto.DataSource = XpCollLigne
            GrvHisto.PopulateColumns()
            If GrvHisto.Columns.Count > 0 Then
                For i As Integer = 0 To GrvHisto.Columns.Count - 1
                    'formatage des colonnes
                    Select Case GrvHisto.Columns(i).FieldName
                        Case "dol_commentaire"
                            GrvHisto.Columns(i).Visible = False
                        ' The document key column is hidden rather than removed, so openDoc can
                        ' still read "doe_code!Key" from the focused row.
                        Case "doe_code!Key"
                            GrvHisto.Columns(i).Visible = False
                        Case "dol_quantite"
                            GrvHisto.Columns(i).ColumnEdit = RptQte
                        Case "dol_montantHT"
                            GrvHisto.Columns(i).ColumnEdit = RptPrix
                        Case "dol_prixHT"
                            GrvHisto.Columns(i).ColumnEdit = RptPrix
                        Case Else
                            GrvHisto.Columns(i).Visible = True
                    End Select

                    'formatage des colonnes de type date
                    If GrvHisto.Columns(i).FieldName.Contains("date") Then
                        GrvHisto.Columns(i).ColumnEdit = RptDate
                    End If
                Next
            End If
        Else
            GrdCtrlHisto.DataSource = XpCollCommandes
            GrvHisto.PopulateColumns()
            If GrvHisto.Columns.Count > 0 Then
                For i As Integer = 0 To GrvHisto.Columns.Count - 1
                    'formatage des colonnes 
                    Select Case GrvHisto.Columns(i).FieldName
                        Case "doe_code"
                            GrvHisto.Columns(i).Visible = False
                        Case "doe_commentaireInterne"
                            GrvHisto.Columns(i).Visible = False
                        Case "doe_statut.dst_libelle"
                            GrvHisto.Columns(i).Visible = False
                        Case "doe_montantHT"
                            GrvHisto.Columns(i).Visible = False
                            GrvHisto.Columns(i).ColumnEdit = RptPrix
                        Case "doe_site.sit_libelle"
                            GrvHisto.Columns(i).Visible = False
                        Case "doe_date"
                            GrvHisto.Columns(i).Visible = False
                        Case "doe_cloture"
                            GrvHisto.Columns(i).ColumnEdit = RptChck
                            GrvHisto.Columns(i).Visible = True
                        Case Else
                            GrvHisto.Columns(i).Visible = True
                    End Select

                    'formatage des colonnes de type date
                    If GrvHisto.Columns(i).FieldName.Contains("date") Then
                        GrvHisto.Columns(i).ColumnEdit = RptDate
                    End If
                    ' The delivery-time column drops any editor so the grid display format
                    ' applies, showing only hours and minutes, e.g. 14:05.
                    If GrvHisto.Columns(i).FieldName.Contains("doe_heurelivraison") Then
                        GrvHisto.Columns(i).ColumnEdit = Nothing
                        GrvHisto.Columns(i).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                        GrvHisto.Columns(i).DisplayFormat.FormatString = "HH:mm"
                    End If
                Next
            End If
        End If

        ' Done after the columns are regenerated, since both helpers act on the current grid and
        ' control.
        skin.GridView.GridFilterReadOnly(GrvHisto, UnitOfWork1)
        skin.GridView.GridNoButton(GrdCtrlHisto)
    End Sub

    ''' <summary>
    ''' Article mode keeps lines of that article whose parent document type equals m_type. Otherwise
    ''' it keeps documents of that third party with that type. The title and export file name change
    ''' only when the article or client is found; otherwise the export name stays "Historique".
    ''' </summary>
    Public Sub actualiser()
        If m_mode = "ARTICLE" Then
            XpCollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("art_code!Key", m_codeArt), New BinaryOperator("doe_code.dot_code", m_type))
            Dim oArticle As ORDER.ARTICLE = UnitOfWork1.FindObject(Of ORDER.ARTICLE)(New BinaryOperator("art_code", m_codeArt))
            If Not IsNothing(oArticle) Then
                m_titreExport = "Historique_article_" & m_codeArt & ".xlsx"
                BarTitre.Caption = "Historique des " & m_strType & " pour l'article " & m_codeArt & " - " & oArticle.art_libelle
            End If
        Else
            XpCollCommandes.Criteria = CriteriaOperator.And(New BinaryOperator("doe_tiers.cli_code", m_codeClient), New BinaryOperator("dot_code", m_type))
            Dim oClient As ORDER.CLIENT = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", m_codeClient))
            If Not IsNothing(oClient) Then
                ' m_strType only ever holds "ventes" or "achats", so one branch always runs once
                ' the client is found.
                Select Case m_strType
                    Case "ventes"
                        BarTitre.Caption = "Historique des " & m_strType & " pour le client " & oClient.cli_facintitule
                        m_titreExport = "Historique_client_" & oClient.cli_facintitule & ".xlsx"
                    Case "achats"
                        BarTitre.Caption = "Historique des " & m_strType & " pour le fournisseur " & oClient.cli_facintitule
                        m_titreExport = "Historique_fournisseur_" & oClient.cli_facintitule & ".xlsx"
                End Select

            End If
        End If
    End Sub

    'ouvre le document depuis l'historique
    Public Sub openDoc()
        ' Stays 0 when the focused row has neither key field, and that 0 is still passed to the
        ' document form.
        Dim id As Integer = 0
        Dim oParam As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 1))
        ' The wait form is shown before the lookups, and each of the four branches closes it after
        ' Show.
        waitForm.ShowWait(Me, String.Empty)
        ' Article mode exposes the key as "doe_code!Key" (a line's parent document), while header
        ' mode exposes "doe_code" directly, so both are tried in that order.
        If Not IsNothing(GrvHisto.GetFocusedRowCellValue("doe_code!Key")) Then
            id = GrvHisto.GetFocusedRowCellValue("doe_code!Key")
        Else
            If Not IsNothing(GrvHisto.GetFocusedRowCellValue("doe_code")) Then
                id = GrvHisto.GetFocusedRowCellValue("doe_code")
            End If
        End If
        ' Type 20 checks the touch-screen setting for "Vente" and every other type checks "Achat".
        ' Without dossier 1, the standard document form is used.
        If m_type = 20 Then
            If Not IsNothing(oParam) AndAlso oParam.ecranTactil(UnitOfWork1, "Vente") = True Then
                Dim documentVente As New XRUCommandeFicheTactileV3(id, m_type)
                ' Opens the document as a child of this form's MDI parent, next to the history
                ' rather than inside it.
                documentVente.MdiParent = MdiParent
                documentVente.Show()
                waitForm.CloseWait(Me)
            Else
                Dim documentVente As New XRUCommandeFiche(id, m_type)
                documentVente.MdiParent = MdiParent
                documentVente.Show()
                waitForm.CloseWait(Me)
            End If
        Else
            If Not IsNothing(oParam) AndAlso oParam.ecranTactil(UnitOfWork1, "Achat") = True Then
                Dim documentAchat As New XRUCommandeFicheTactileV3(id, m_type)
                documentAchat.MdiParent = MdiParent
                documentAchat.Show()
                waitForm.CloseWait(Me)
            Else
                Dim documentAchat As New XRUCommandeFiche(id, m_type)
                documentAchat.MdiParent = MdiParent
                documentAchat.Show()
                waitForm.CloseWait(Me)
            End If
        End If

    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub BarBtnExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExport.ItemClick
        ' Exports the grid's current content under the name set by actualiser.
        ExportExcel.exporterGrid(UnitOfWork1, GrdCtrlHisto, m_titreExport)
    End Sub

End Class
