' Runs a repeating synchronization between the local database and a web shop from a ribbon form.
' Load checks a lock keyed on the form name, which is released on close. If the lock is obtained,
' Load fills the status fields through ActuInfos; if not, it disables the start button. Start
' either runs a single article listing in the mode set at load, or arms Timer1. The Tick handler
' stops the timer, runs the article, order and printing steps selected by the ribbon check items,
' refreshes the status fields, and re-arms itself with the delay stored on the DOSSIER record for
' as long as Stop stays enabled.
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.skin
Imports ZenvaLin.RalnonoPrestaShop

Public Class XRUSynchroPrestashop
    ''' <summary>
    ''' Set only by Load, when the DOSSIER password field holds "CALC". While it is set, the start
    ''' button runs one article listing instead of the timer loop.
    ''' </summary>
    Dim m_modeCalc As Boolean = False

    Private Sub XRUSynchroPrestashop_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the lock keyed on the form name that Load checks with CheckVerrou.
        supprimerVerrou(Me.Name)
    End Sub

    Private Sub XRUSynchroPrestashop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitSkin(RibbonControl, UnitOfWork1)

        ' When the lock check fails, the form still opens, but the status fields are not loaded
        ' and synchronization cannot be started.
        If CheckVerrou(Me.Name) Then
            ActuInfos()
        Else
            ShowWarningMsg("Synchronisation déjà ouverte.", "Verrou")
            BarButtonItemStartSynchro.Enabled = False
        End If
        ' Takes the first DOSSIER with dos_code >= 0. FindObject gives Nothing when no record
        ' matches, which is why the result is tested.
        Dim doss As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
        If Not IsNothing(doss) Then
            ' Unchecks the article and order options and hides the options group, so the user
            ' cannot switch those steps back on in this mode.
            If doss.soc_motDePassePrestashop = "CALC" Then
                BarEditItemArticle.EditValue = False
                BarEditItemCommande.EditValue = False
                RibbonPageGroupOptions.Visible = False
                m_modeCalc = True
            End If
            If doss.soc_optDemo Then BarButtonDownloadImage.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Public Function ActuInfos() As Boolean
        Try
            ' In this branch only the option check items and the order-related layout items are
            ' switched on. The last-sync date and the order grid are not loaded.
            If globModuleArticle Then
                'Commande
                BarEditItemCommande.EditValue = True
                BarEditItemCommande.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                LayoutControlItemDateDernCommande.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                'Article
                BarEditItemFamille.EditValue = True
                BarEditItemAttributs.EditValue = True
                BarEditItemArticle.EditValue = True
            Else
                Dim doss As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
                If Not IsNothing(doss) Then

                    ' A date at or below the SQL Server minimum counts as "never synchronized", so
                    ' every field below keeps its current text.
                    If doss.soc_dateDernRecupPrestashop > SqlTypes.SqlDateTime.MinValue.Value Then
                        TxtDateSynchro.Text = doss.soc_dateDernRecupPrestashop.ToLongDateString & " " & doss.soc_dateDernRecupPrestashop.ToLongTimeString

                        ' Selects web orders dated within the last 15 days. For example, a run on
                        ' the 20th of a month keeps orders dated from the 5th onward.
                        Dim critere As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("doe_CdeWeb", True), New DevExpress.Data.Filtering.BinaryOperator("doe_date", Date.Now.Date.AddDays(-15), DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

                        Using xpvCde As New DevExpress.Xpo.XPView(UnitOfWork1, GetType(DOCENTETE))
                            ' Groups by order date, newest first, and pairs each date with its
                            ' order count in the Nombre column.
                            xpvCde.AddProperty("dateCommande", "doe_date", True, True, DevExpress.Xpo.SortDirection.Descending)
                            xpvCde.AddProperty("Nombre", "Count()", False, True, DevExpress.Xpo.SortDirection.None)
                            xpvCde.Criteria = critere
                            GrdCommande.DataSource = xpvCde
                            ' Rebuilds the grid columns on every refresh so they match the view's
                            ' two properties.
                            GrvCommande.Columns.Clear()
                            If GrvCommande.Columns.Count = 0 Then
                                GrvCommande.PopulateColumns()
                                GridNoFilterReadonly(GrvCommande, UnitOfWork1)
                            End If
                            GrvCommande.RefreshData()
                        End Using
                        ' A second view over the same criteria reduces to one row holding the
                        ' latest creation timestamp among those orders.
                        Using xpvCde As New DevExpress.Xpo.XPView(UnitOfWork1, GetType(DOCENTETE))
                            xpvCde.AddProperty("dateCreation", "Max(doe_dateCreation)", False, True, DevExpress.Xpo.SortDirection.Descending)
                            xpvCde.Criteria = critere
                            If xpvCde.Count > 0 Then
                                ' Max over no matching rows yields DBNull, so the value is tested
                                ' before the cast to Date.
                                If Not IsDBNull(xpvCde(0).Item("dateCreation")) AndAlso CType(xpvCde(0).Item("dateCreation"), Date) > Date.MinValue Then
                                    TextEditDatedernCommande.Text = CType(xpvCde(0).Item("dateCreation"), Date).ToLongDateString & " " & CType(xpvCde(0).Item("dateCreation"), Date).ToLongTimeString
                                End If
                            End If
                        End Using

                    End If
                End If
            End If
            ' Returns False only when an exception was caught and logged. The callers in this
            ' class ignore the result.
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    Public Sub ActuMessage(ByVal msg As String)
        ' DoEvents lets the text box repaint, and lets clicks such as Stop be handled, while the
        ' long steps run on the UI thread.
        TextEditLog.Text = DateTime.Now.ToString & " - " & msg
        Application.DoEvents()
    End Sub

    Private Sub BarButtonItemStartSynchro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStartSynchro.ItemClick
        If m_modeCalc Then
            Dim doss As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(doss) Then
                RalnonoPrestaExtended.ListeArticle(doss.soc_URLPrestashop, doss.soc_comptePrestashop, doss.soc_motDePassePrestashop, TextEditLog)
            End If
        Else
            ' Enables Stop as the mirror of Start. The first pass then runs one second later.
            BarButtonItemStartSynchro.Enabled = False
            BarButtonItemStop.Enabled = Not BarButtonItemStartSynchro.Enabled
            Timer1.Interval = 1000
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Dim doss As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(doss) Then
                ' The timer is stopped before the long steps so that further ticks cannot start a
                ' second pass. If no DOSSIER is found, the timer keeps ticking at its current
                ' interval.
                Timer1.Stop()

                ActuMessage("Actualisation des familles et des articles")
                ' The family, attribute and article flags come straight from the ribbon check
                ' items.
                synchroArticle(UnitOfWork1, False, TextEditLog, CBool(BarEditItemFamille.EditValue), CBool(BarEditItemAttributs.EditValue), CBool(BarEditItemArticle.EditValue))


                If CBool(BarEditItemCommande.EditValue) Then
                    ActuMessage("Récupération des clients et des commandes.")
                    synchroCommande(UnitOfWork1, False, TextEditLog)
                End If

                ' Printing happens only in a pass that also fetched orders, and only when the
                ' DOSSIER print option is set.
                If CBool(BarEditItemCommande.EditValue) AndAlso doss.soc_optImprimeWeb Then
                    ActuMessage("Impression des commandes")
                    SPOOLER.ImprimeCommande(UnitOfWork1, 10, TextEditLog)
                End If

                ActuMessage("Actualisation des informations")
                ActuInfos()
                ' The shown time is now plus the stored delay. For example, 300000 ms at 10:00:00
                ' displays 10:05:00, and the same value becomes the next interval.
                Dim NewDate As Date = Date.Now.AddMilliseconds(doss.soc_delaiTimerMilliSec)
                ActuMessage("Attente prochain passage... ->" & NewDate.ToLongTimeString)
                Timer1.Interval = doss.soc_delaiTimerMilliSec
                ' A Stop click, handled through DoEvents during the pass, disables Stop, so the
                ' loop ends after the current pass finishes.
                If BarButtonItemStop.Enabled Then Timer1.Start()
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub


    Private Sub BarButtonItemStop_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStop.ItemClick
        Timer1.Stop()
        BarButtonItemStartSynchro.Enabled = True
        ' Restores the idle state: Start enabled, Stop disabled, which also blocks any restart
        ' from a pass still in progress.
        BarButtonItemStop.Enabled = Not BarButtonItemStartSynchro.Enabled
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Me.Close()
    End Sub

    Private Sub BarButtonDownloadImage_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonDownloadImage.ItemClick
        ' The long image download runs only after the user answers Yes.
        If ShowQuestionMsg("Etes vous sur de télécharger toutes les images du site internet?" & vbCrLf & "Traitement très long selon le volume", "Confirmation") = DialogResult.Yes Then
            ' Here the DOSSIER lookup uses dos_code >= 1.
            Dim doss As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(doss) Then
                RalnonoPrestaExtended.ListeRecupBaseArticle(doss.soc_URLPrestashop, doss.soc_comptePrestashop, doss.soc_motDePassePrestashop, TextEditLog)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the photo sizes of articles published on the web and reports the outcome in a message
    ''' box.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xpc As New DevExpress.Xpo.XPCollection(Of ARTICLE)(UnitOfWork1)

        Try
            Dim doss As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

            Dim critereDate As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            ' The modification-date filter is added only when a last-sync date is set on the
            ' DOSSIER.
            If Date.MinValue <> doss.soc_dateDernSynchroPrestashop And Not IsNothing(doss.soc_dateDernSynchroPrestashop) Then
                critereDate = New DevExpress.Data.Filtering.BinaryOperator("art_dateModif", doss.soc_dateDernSynchroPrestashop, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual)
            End If
            Dim critere As DevExpress.Data.Filtering.CriteriaOperator = New DevExpress.Data.Filtering.BinaryOperator("art_publicationWeb", True)

            xpc.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(critere, critereDate)

            ' A True result from verifTaillePhoto is reported as errors, with the message pointing
            ' the user to a file.
            If verifTaillePhoto(UnitOfWork1, xpc, False, doss, TextEditLog) Then
                MsgBox("Erreur voir fichier")
            Else
                MsgBox("tout est ok.")
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
End Class
