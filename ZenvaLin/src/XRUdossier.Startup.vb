' Lets the user edit the single company settings record, the one with dos_code 1, through an XPO
' collection bound to layout controls. Load reads that record into oDoss, notes its type in m_type
' and shows or hides sections from the record's OAuth2 flag, the user code and global modes.
' BarBtnValider pushes pending edits into the record and commits UnitOfWork1. Closing then
' rebuilds the menu and tiles of the open home child from the same unit of work and oDoss.
' Pressing F11 in the company name field reveals a ribbon group of batch updates on articles,
' clients and document lines.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class XRUdossier
    Inherits DevExpress.XtraEditors.XtraForm

    ''********************************************************************************************************************
    '' DECLARATION DES VARIABLES
    ''********************************************************************************************************************
    Dim m_load As Boolean = True

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
    End Sub
    ''' <summary>
    ''' Looks through the MDI siblings for one tagged "Accueil", casts it to Xaccueil and rebuilds
    ''' the admin menu and home tiles from UnitOfWork1 and oDoss, so settings just committed show at
    ''' once. It then closes the wait overlay that BarBtnValider shows before calling Close.
    ''' </summary>
    Private Sub XRUdossier_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Dim XAcc As Xaccueil
        For i = 0 To Me.MdiParent.MdiChildren.Length - 1
            ' Tag is tested for Nothing first because calling Equals on a Nothing Tag would throw.
            If Not Me.MdiParent.MdiChildren(i).Tag Is Nothing Then
                If Me.MdiParent.MdiChildren(i).Tag.Equals("Accueil") Then
                    XAcc = CType(Me.MdiParent.MdiChildren(i), Xaccueil)
                    XMdi.OpenAdmin()
                    Ralnono.skin.Menu.InitTuile(UnitOfWork1, oDoss, XAcc.SvgImageCollection1, XMdi.NavBarControl1, XAcc.TileControl1)
                End If
            End If
        Next

        Ralnono.Core.waitForm.CloseWait(Me)

    End Sub
    Private Sub XRUdossier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ''*** Initialisation des layout
        Ralnono.skin.DataLayout.initControl(DataLayoutControl2, UnitOfWork1)
        ''*** INITIALISE LE SKIN 
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        ' This filter leaves one settings record in the collection, so the CurrencyManager's
        ' Current item is that record; TryCast yields Nothing if the binding manager is not a
        ' CurrencyManager.
        XpCollDossier.Criteria = New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1)
        oDoss = TryCast(BindingContext(XpCollDossier), CurrencyManager).Current
        ' Stores the type as loaded, so BarBtnValider can tell whether the user changed it.
        m_type = soc_typeTextEdit.Text

        ''*** Positionner l'onglet direct client
        TabAnalyse.SelectedTabPageIndex = 0

        ' The two folder fields can only be edited if the save option is checked when the form
        ' loads.
        soc_repertoirePrepaCdeButtonEdit.ReadOnly = Not soc_sauvegarderPrepaCdeCheckEdit.Checked
        soc_delestageRepertoirePrepaCdeTextEdit.ReadOnly = Not soc_sauvegarderPrepaCdeCheckEdit.Checked

        ' If no record was found, the OAuth2 items keep their designer visibility.
        If Not IsNothing(oDoss) Then
            If oDoss.soc_optOauth2 Then
                ItemForsoc_clientId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ItemForsoc_cleSecret.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                ItemForsoc_clientId.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ItemForsoc_cleSecret.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If

        ' The billing option and shop activation items are shown only for this one user code.
        If GlobCodeUtilisateur = "AdminRalnono" Then
            ItemForsoc_optFacturation.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ItemForsoc_activePrestashop.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            ItemForsoc_optFacturation.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ItemForsoc_activePrestashop.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If globModeFacturation Then
            tabFacture.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ItemForsoc_prefixComptable.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            tabFacture.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ItemForsoc_prefixComptable.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If globPrestashop Then
            TabPrestashop.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            TabPrestashop.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub
    Private Sub soc_raisonsocialeTextEdit_KeyUp(sender As Object, e As KeyEventArgs) Handles soc_raisonsocialeTextEdit.KeyUp

        Select Case e.KeyCode
            ' No other key is handled; this ribbon group stays hidden until F11 is pressed here.
            Case Keys.F11
                RibbonGroupTraitement.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' Steps run in this order: update product types if the type text changed (for example loaded
    ''' "STANDARD", now "X" gives getMajType("X")), then EndCurrentEdit writes the editor values
    ''' into the bound object so CommitChanges saves them, and finally Close. On an exception Close
    ''' is skipped, so the form stays open and the error is logged.
    ''' </summary>
    Private Sub BarBtnValider_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Try
            Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
            ''*** Mettère à jour si nécessaire les types produits 
            If Not m_type = soc_typeTextEdit.Text Then
                getMajType(soc_typeTextEdit.Text)
            End If

            BindingContext(XpCollDossier).EndCurrentEdit()
            UnitOfWork1.CommitChanges()

            Close()
        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    Private Sub BarBtnAnnuler_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAnnuler.ItemClick
        Try
            Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets every article and article unit whose art_type is "STANDARD" to the type now in the text
    ''' box, even if it has not been validated yet. Each row is committed as the loop reaches it, so
    ''' rows already passed stay saved if a later one fails.
    ''' </summary>
    Private Sub BarBtnMajLibelle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnMajLibelle.ItemClick

        Dim collArticle As New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE)(UnitOfWork1)
        Dim collArticleUnite As New DevExpress.Xpo.XPCollection(Of ORDER.ARTICLE_UNITE)(UnitOfWork1)

        Dim oType As String = (soc_typeTextEdit.Text)


        ''*** Mise à jour des articles PRODUITS
        For Each OrdArt As ORDER.ARTICLE In collArticle
            If OrdArt.art_type = "STANDARD" Then
                OrdArt.art_type = oType
            End If

            UnitOfWork1.CommitChanges()
        Next

        collArticle.Dispose()


        For Each ordArtUnite As ORDER.ARTICLE_UNITE In collArticleUnite
            If ordArtUnite.art_type = "STANDARD" Then
                ordArtUnite.art_type = oType
            End If

            UnitOfWork1.CommitChanges()
        Next

        collArticleUnite.Dispose()

    End Sub
    ''' <summary>
    ''' Any client whose type is not "FOURNISSEUR" becomes "CLIENT", including empty or other
    ''' values: "PROSPECT" becomes "CLIENT", while "FOURNISSEUR" is left as it is.
    ''' </summary>
    Private Sub BarBtnTypeClient_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnTypeClient.ItemClick
        Dim collClient As New DevExpress.Xpo.XPCollection(Of ORDER.CLIENT)(UnitOfWork1)

        ''*** Mise à jour des CLIENTS 
        For Each OrdCli As ORDER.CLIENT In collClient
            If Not OrdCli.cli_type = "FOURNISSEUR" Then
                OrdCli.cli_type = "CLIENT"
            End If

            UnitOfWork1.CommitChanges()
        Next

        collClient.Dispose()

        MsgBox("Fin du traitment.")
    End Sub
    Private Sub BarBtnNiveau_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnNiveau.ItemClick
        ' Picks lines where either field is null; a line with only one of them empty is still
        ' included.
        Dim collDocLigne As New DevExpress.Xpo.XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1, DevExpress.Data.Filtering.CriteriaOperator.Parse("IsNull(dol_niveaucomposant) Or IsNull(dol_codeligne_compose)"))

        ''*** Mise à jour NiveauCmp=0 si vide 
        For Each OrdDol As ORDER.DOCLIGNE In collDocLigne
            ' An empty column reads as 0, so setting 0 changes nothing: Save has the line
            ' written, which stores the 0.
            UnitOfWork1.Save(OrdDol)
            UnitOfWork1.CommitChanges()
        Next

        collDocLigne.Dispose()

    End Sub

    ''' <summary>
    ''' After a Yes, regenerates the composed lines of every document line whose header has dot_code
    ''' 20 and a delivery date inside the current month. For example, run in March, the range runs
    ''' from the first to the last day of March. A No does nothing.
    ''' </summary>
    Private Sub BarBtnRecalculLigne_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnRecalculLigne.ItemClick
        Try
            Dim collDocLigne As DevExpress.Xpo.XPCollection(Of ORDER.DOCLIGNE)
            Dim firstDateCours As DateTime = New DateTime
            Dim lastDateCours As DateTime = New DateTime
            Dim critFirstDate As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim critLastDate As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim critTypeDoc As DevExpress.Data.Filtering.BinaryOperator = Nothing

            Dim retourmessage As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous mettre à jour les lignes des documents de vente du mois en-cours ? (Recalcul le coeff signé pour l'affichage des composants écran des dispo)", "Recalcul", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If retourmessage = DialogResult.Yes Then
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)

                firstDateCours = Ralnono.Core.FonctionsDate.GetFirstDateOfMonth(Date.Now)
                lastDateCours = Ralnono.Core.FonctionsDate.GetLastDateOfMonth(Date.Now)

                ' The date filters follow doe_code to the document header, so the range applies to
                ' the header's delivery date and not to the line.
                critFirstDate = New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", firstDateCours, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual)
                critLastDate = New DevExpress.Data.Filtering.BinaryOperator("doe_code.doe_datelivraison", lastDateCours, DevExpress.Data.Filtering.BinaryOperatorType.LessOrEqual)
                critTypeDoc = New DevExpress.Data.Filtering.BinaryOperator("doe_code.dot_code", 20)

                collDocLigne = New DevExpress.Xpo.XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1)

                ' And joins the three conditions, so a line must match all of them.
                collDocLigne.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(critTypeDoc, critFirstDate, critLastDate)

                ' Reading Count loads the collection before the loop; with zero lines nothing is
                ' regenerated, but the end message is still shown.
                If collDocLigne.Count > 0 Then
                    For Each ligne As ORDER.DOCLIGNE In collDocLigne
                        ORDER.DOCLIGNE.GenereCompose(UnitOfWork1, oDoss, ligne, False)
                    Next
                End If

                Ralnono.Core.waitForm.CloseWait(Me)
                MsgBox("Fin du traitement.")
            End If


        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without EndCurrentEdit or CommitChanges, so edits not yet committed are not saved
    ''' here.
    ''' </summary>
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Close()
    End Sub
End Class
