' Handles the toolbar of a document list whose document type is set by m_typedoc. Each button
' works on the focused or selected rows of GrvCommande through UnitOfWork1: it creates, deletes,
' recodes, closes, sends SMS, exports or turns an invoice into a credit note. Actualiser rebuilds
' the XpCollCommande filter from the toolbar check items. Handlers that open another form put up
' waitForm first and close it afterwards, and most of them reload XpCollCommande so the grid shows
' what changed.
Imports System.Drawing.Text
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.skin
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.DataAccess.Native
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.XtraMessageBox
Imports DevExpress.XtraPivotGrid.PivotTable.PivotGridXmlCommandReader
Imports DevExpress.XtraTreeList.Internal
Imports DevExpress.XtraVerticalGrid.Rows
Imports com.esendex.sdk
Imports System.Windows.Forms

Imports ZenvaLin.Ralnono.Core.Messaging
Partial Public Class XRUCommande
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens a new document form with id 0 for the current type, but only if a new piece number can
    ''' be obtained and its lock can be taken. The file settings come from the DOSSIER whose
    ''' dos_code is "1".
    ''' </summary>
    Private Sub BarBtnAjouter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Dim ndos As ORDER.DOSSIER
        ndos = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", "1"))

        Dim NCde As String = ""
        NCde = getNewPiece(ndos, m_typedoc)
        If Not String.IsNullOrEmpty(NCde) Then
            ' The lock key is the type and the new number joined by an underscore, so type 20 with
            ' piece "C0012" locks "20_C0012". Nothing opens if the lock check returns False.
            If Ralnono.Core.Verrouillage.CheckVerrou(m_typedoc & "_" & NCde) Then

                ' Type 10 reads the "Achat" touch-screen setting. Types 100 and 110 always open
                ' the standard form. Every other type reads the "Vente" setting to choose between
                ' the touch-screen form and the standard form.
                If m_typedoc = 10 Then
                    If ndos.ecranTactil(UnitOfWork1, "Achat") Then
                        ' The wait form stays up while the child form is built and shown. Setting
                        ' MdiParent to this form's parent opens the child as a sibling in the same
                        ' MDI container.
                        waitForm.ShowWait(Me, String.Empty)
                        Dim F As New XRUCommandeFicheTactileV3(0, m_typedoc)
                        F.MdiParent = MdiParent
                        F.Show()
                        waitForm.CloseWait(Me)

                    Else
                        waitForm.ShowWait(Me, String.Empty)
                        Dim F As New XRUCommandeFiche(0, m_typedoc)
                        F.MdiParent = MdiParent
                        F.Show()
                        waitForm.CloseWait(Me)
                    End If
                ElseIf m_typedoc = 100 Then
                    waitForm.ShowWait(Me, String.Empty)
                    Dim F As New XRUCommandeFiche(0, m_typedoc)
                    F.MdiParent = MdiParent
                    F.Show()
                    waitForm.CloseWait(Me)
                ElseIf m_typedoc = 110 Then
                    waitForm.ShowWait(Me, String.Empty)
                    Dim F As New XRUCommandeFiche(0, m_typedoc)
                    F.MdiParent = MdiParent
                    F.Show()
                    waitForm.CloseWait(Me)
                Else
                    If ndos.ecranTactil(UnitOfWork1, "Vente") Then
                        waitForm.ShowWait(Me, String.Empty)
                        Dim F As New XRUCommandeFicheTactileV3(0, m_typedoc)
                        F.MdiParent = MdiParent
                        F.Show()

                        waitForm.CloseWait(Me)
                    Else
                        waitForm.ShowWait(Me, String.Empty)
                        Dim F As New XRUCommandeFiche(0, m_typedoc)
                        F.MdiParent = MdiParent
                        F.Show()
                        waitForm.CloseWait(Me)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the focused document after confirmation. Type-specific rules decide whether deletion
    ''' is allowed. If it is, the lines, footer and payment schedule are removed first, then the
    ''' header, after its source document has been unlinked.
    ''' </summary>
    Private Sub BarBtnSupprimer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim doecode As Integer
        Dim commande As ORDER.DOCENTETE
        Dim commandeC As ORDER.DOCENTETE
        Dim CoFTR As ORDER.DOCENTETE
        Dim ok As Boolean = False
        Dim msg As String = ""
        ' Stops when no data row is focused, because the grid then returns Nothing for doe_code.
        If IsNothing(GrvCommande.GetFocusedRowCellValue("doe_code")) Then Exit Sub
        doecode = CInt(GrvCommande.GetFocusedRowCellValue("doe_code").ToString)

        commande = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", doecode))
        If Not commande Is Nothing Then
            If XtraMessageBox.Show("Voulez-vous supprimer la commande " & commande.doe_piece & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Try
                    ' For types 100 and 110, an unvalidated document can be deleted only if it
                    ' carries the top doe_piece of its type under a descending sort. With pieces
                    ' "F0009" and "F0010", only "F0010" passes.
                    If m_typedoc = 100 Or m_typedoc = 110 Then
                        If commande.doe_estDocValide = False Then
                            Dim Xpcollfacture As DevExpress.Xpo.XPCollection(Of ORDER.DOCENTETE) = New DevExpress.Xpo.XPCollection(Of ORDER.DOCENTETE)((UnitOfWork1), New DevExpress.Data.Filtering.BinaryOperator("dot_code!Key", m_typedoc), New DevExpress.Xpo.SortProperty() {})
                            Xpcollfacture.Sorting.Add(New DevExpress.Xpo.SortProperty("doe_piece", DevExpress.Xpo.DB.SortingDirection.Descending))
                            Dim FTRmax As String = Xpcollfacture.Item(0).doe_piece
                            If Xpcollfacture.Item(0).doe_piece = commande.doe_piece Then
                                ok = True
                            Else
                                ok = False
                                msg = "Vous ne pouvez pas supprimer ce document."

                            End If
                        Else
                            ok = False
                            msg = "Vous ne pouvez pas supprimer ce document.Il est validé."
                        End If
                    ElseIf m_typedoc = 20 Then
                        If commande.doe_estDocValide = False Then
                            If commande.doe_cloture = False Then

                                ok = True

                            Else
                                ok = False
                                msg = "Vous ne pouvez pas supprimer ce document. Il est clôturé."
                            End If

                        Else
                            ok = False
                            msg = "Vous ne pouvez pas supprimer ce document.Il est validé."
                        End If

                    Else
                        ' Any other type is deletable with no check.
                        ok = True
                    End If


                    If ok = True Then
                        ' Each child collection is deleted, purged and committed in its own step.
                        ' A failure in a later step leaves the earlier deletions committed, since
                        ' the Catch below only logs.
                        Dim xpCollDocligne As DevExpress.Xpo.XPCollection(Of ORDER.DOCLIGNE) = New DevExpress.Xpo.XPCollection(Of ORDER.DOCLIGNE)(UnitOfWork1, New BinaryOperator("doe_code", doecode), New DevExpress.Xpo.SortProperty() {})
                        If xpCollDocligne.Count > 0 Then
                            UnitOfWork1.Delete(xpCollDocligne)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        End If
                        Dim xpCollDocpied As DevExpress.Xpo.XPCollection(Of ORDER.DOCPIED) = New DevExpress.Xpo.XPCollection(Of ORDER.DOCPIED)(UnitOfWork1, New BinaryOperator("doe_code", doecode), New DevExpress.Xpo.SortProperty() {})
                        If xpCollDocpied.Count > 0 Then
                            UnitOfWork1.Delete(xpCollDocpied)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        End If
                        Dim xpCollDocechean As DevExpress.Xpo.XPCollection(Of ORDER.DOCECHEANCIER) = New DevExpress.Xpo.XPCollection(Of ORDER.DOCECHEANCIER)(UnitOfWork1, New BinaryOperator("doe_code", doecode), New DevExpress.Xpo.SortProperty() {})
                        If xpCollDocechean.Count > 0 Then
                            UnitOfWork1.Delete(xpCollDocechean)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        End If
                        ' A positive doe_devis points to the header this document was built from.
                        ' That header's doe_cdeVente flag is cleared and committed before the
                        ' document itself is deleted.
                        If commande.doe_devis > 0 Then
                            commandeC = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", commande.doe_devis))
                            If Not commandeC Is Nothing Then
                                commandeC.doe_cdeVente = False
                                UnitOfWork1.CommitChanges()
                            End If

                            UnitOfWork1.Delete(commande)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()

                        ElseIf commande.doe_cde > 0 Then
                            If m_typedoc = 100 Then
                                CoFTR = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", commande.doe_cde))
                                If Not CoFTR Is Nothing Then
                                    CoFTR.doe_factureVente = False
                                    CoFTR.doe_estDocValide = False
                                    CoFTR.doe_cloture = False

                                    UnitOfWork1.CommitChanges()
                                End If
                            End If

                            UnitOfWork1.Delete(commande)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        Else

                            UnitOfWork1.Delete(commande)
                            UnitOfWork1.PurgeDeletedObjects()
                            UnitOfWork1.CommitChanges()
                        End If
                    Else
                        ' Reached only when a rule refused the deletion. msg holds the reason set
                        ' by that rule.
                        XtraMessageBox.Show(msg, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Catch ex As Exception
                    ' Errors are only logged. The user gets no message, and steps already
                    ' committed stay in place.
                    Messaging.LogMsg(ex)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Any change to the "show all" check item refilters the list at once.
    ''' </summary>
    Private Sub BarCheckAfficheAllCde_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarCheckAfficheAllCde.EditValueChanged
        Actualiser()


    End Sub

    ''' <summary>
    ''' Sets XpCollCommande.Criteria. The check item on shows every document of the type. The check
    ''' item off hides type 20 documents that are closed and, for other types, those already
    ''' transferred to accounting. filtreSite is always ANDed in. Example: type 20, check off, web
    ''' item on gives dot_code=20 AND doe_cloture=False AND filtreSite AND doe_CdeWeb=True.
    ''' </summary>
    Public Sub Actualiser()
        Try
            If CType(BarCheckAfficheAllCde.EditValue, Boolean) = True Then
                XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc), filtreSite)

                ' The caption changes only in the "show all" branch. With the item off, the last
                ' caption stays as it was.
                If m_typedoc = 20 Or m_typedoc = 10 Or m_typedoc = 70 Or m_typedoc = 30 Then
                    BarCheckAfficheAllCde.Caption = "Toutes les commandes"
                ElseIf m_typedoc = 100 Then
                    BarCheckAfficheAllCde.Caption = "Toutes les factures"
                Else
                    BarCheckAfficheAllCde.Caption = "Tous les avoirs"
                End If

            Else
                If m_typedoc = 20 Then
                    XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc), New BinaryOperator("doe_cloture", False), filtreSite)
                ElseIf m_typedoc = 100 Then
                    ' The type 100 branch and the fallback branch build the same criteria.
                    XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc), New BinaryOperator("doe_estTransfertComptable", False), filtreSite)
                Else
                    XpCollCommande.Criteria = CriteriaOperator.And(New BinaryOperator("dot_code", m_typedoc), New BinaryOperator("doe_estTransfertComptable", False), filtreSite)

                End If
            End If
            ' The web filter is ANDed onto whichever criteria the branches above produced, so it
            ' narrows both the all and the pending views.
            If CType(BarEditItemCmdWeb.EditValue, Boolean) = True Then
                XpCollCommande.Criteria = CriteriaOperator.And(XpCollCommande.Criteria, New BinaryOperator("doe_CdeWeb", True))

            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one SMS per selected row after a single confirmation. For each row it reads the piece,
    ''' the client code and the delivery date and time from the grid, then looks up the client. The
    ''' outcome text is written into the header's doe_actionSMS and committed row by row.
    ''' </summary>
    Private Sub BarBtnSms_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSms.ItemClick
        Dim num As String
        Dim tel As String
        Dim msg As String
        Dim msg2 As String = ""

        Dim client As ORDER.CLIENT
        Dim Rownum As Integer
        Dim codecde As Integer
        Dim numcom As String = ""
        Dim libErr As String = ""
        Dim Dcde As ORDER.DOCENTETE
        Dim Cpt As Integer = 1
        Dim dateliv As Date = Nothing
        Dim heureliv As Date = Nothing

        Try
            If GrvCommande.GetSelectedRows.Count > 0 Then
                If XtraMessageBox.Show(" Voulez vous envoyer le(s) " & GrvCommande.GetSelectedRows.Count & " SMS ?", "SMS", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    For i = 0 To GrvCommande.GetSelectedRows.Count - 1
                        ' Cpt counts the rows handled so far and feeds the progress text, e.g.
                        ' "Envoi SMS 2 / 5".
                        waitForm.ShowWait(Me, "Envoi SMS " & Cpt & " / " & GrvCommande.GetSelectedRows.Count)
                        Rownum = GrvCommande.GetSelectedRows(i)

                        codecde = CInt(GrvCommande.GetRowCellValue(Rownum, "doe_code"))
                        numcom = CStr((GrvCommande.GetRowCellValue(Rownum, "doe_piece")))
                        num = ((GrvCommande.GetRowCellValue(Rownum, "doe_tiers.cli_code")).ToString())
                        dateliv = CDate((GrvCommande.GetRowCellValue(Rownum, "doe_datelivraison")))
                        heureliv = CDate((GrvCommande.GetRowCellValue(Rownum, "doe_heurelivraison")))
                        client = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_code", num))

                        If Not IsNothing(client) Then
                            ' With both the mobile and the phone number empty, no SMS is sent. A
                            ' line naming the piece and the client is added to libErr instead.
                            If String.IsNullOrEmpty(client.cli_portable) And String.IsNullOrEmpty(client.cli_telephone) Then
                                libErr = libErr & "Commande N° " & numcom & " : Le numéro de portable ou de téléphone n'est pas renseigné dans la fiche client de " & client.cli_facintitule & vbCrLf

                            Else
                                ' The number actually used is client.telSMS, passed through
                                ' FormatTEL.
                                tel = FormatTEL(client.telSMS)
                                msg = "Bonjour " & client.cli_facintitule & ", Votre commande " & numcom & " est prête!"
                                ' A non-empty soc_optMemoSMS template replaces the default text.
                                ' @client becomes the billing name and @commande the piece.
                                ' @dateliv becomes the delivery date as dd/MM/yyyy, a space, and
                                ' the delivery time as HH:mm.
                                If Not String.IsNullOrEmpty(oDossier.soc_optMemoSMS) Then
                                    msg = oDossier.soc_optMemoSMS
                                    msg = msg.Replace("@client", client.cli_facintitule)
                                    msg = msg.Replace("@commande", numcom)
                                    msg = msg.Replace("@dateliv", dateliv.ToString("dd/MM/yyyy") & " " & heureliv.ToString("HH:mm"))
                                End If
                                ' Messages over 140 characters are cut to their first 140. A
                                ' 150-character text loses its last 10.
                                If msg.Length > 140 Then
                                    msg = msg.Substring(0, 140)
                                End If
                                ' Sends with the dossier's SMS login and password. The client code
                                ' in num goes along with the message and the number.
                                If send(oDossier.soc_loginSMS, oDossier.soc_mdpSMS, msg, tel, num) Then
                                    libErr = "Envoi réussi"
                                Else
                                    libErr = "Echec de l'envoi"
                                End If
                            End If
                            ' The header is looked up again by doe_code so the outcome can be
                            ' stored on the persistent object.
                            Dcde = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", codecde))

                            If Not IsNothing(Dcde) Then
                                Dcde.doe_actionSMS = libErr
                                ' A failed commit closes the wait form and logs. The loop then
                                ' goes on, and the next row shows the wait form again.
                                Try
                                    UnitOfWork1.CommitChanges()
                                Catch ex As Exception
                                    waitForm.CloseWait(Me)
                                    LogMsg(ex)
                                End Try
                            End If
                        End If
                        Cpt = Cpt + 1

                    Next

                End If

            End If
            ' Also runs when no row is selected or the user answers No, so CloseWait may be called
            ' when no wait form is open.
            waitForm.CloseWait(Me)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the XRUDateADate dialog for the current type. The wait form stays up until the modal
    ''' dialog returns. The reload then shows any documents the dialog changed.
    ''' </summary>
    Private Sub BarBtnCloture_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnCloture.ItemClick

        Try

            waitForm.ShowWait(Me, String.Empty)

            Dim F As New XRUDateADate

            F.m_typeDoc = m_typedoc

            F.StartPosition = FormStartPosition.CenterScreen
            F.ShowDialog()

            waitForm.CloseWait(Me)
            XpCollCommande.Reload()

        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the XRUCommandeRemiseDouchette dialog modally. The list is reloaded before the wait
    ''' form closes.
    ''' </summary>
    Private Sub BarBtnRemiseDouchette_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnRemiseDouchette.ItemClick
        Try

            waitForm.ShowWait(Me, String.Empty)
            Dim frm As New XRUCommandeRemiseDouchette
            frm.ShowDialog()
            XpCollCommande.Reload()
            waitForm.CloseWait(Me)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnRecodifier_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnRecodifier.ItemClick
        ' No action is taken while no data row or the auto-filter row is focused. Any other handle,
        ' including row 0, goes ahead.
        If IsNothing(GrvCommande.GetFocusedRowCellValue("doe_code")) Then Exit Sub
        If Not GrvCommande.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            Dim piececde As String = (GrvCommande.GetFocusedRowCellValue("doe_piece")).ToString
            Dim doecode As Integer = CInt(GrvCommande.GetFocusedRowCellValue("doe_code"))

            ' The input box is prefilled with the current piece. An unchanged or empty answer does
            ' nothing.
            Dim num As String = XtraInputBox.Show("Voulez vous recodifier la commande " & (GrvCommande.GetFocusedRowCellValue("doe_piece")).ToString & " ?", "Confirmation recodification", (GrvCommande.GetFocusedRowCellValue("doe_piece")).ToString)
            If num <> piececde Then
                If Not String.IsNullOrEmpty(num) Then
                    ' The header is updated with a parameterised new piece. OptimisticLockField is
                    ' raised, so any object XPO loaded with the old lock value fails its next
                    ' save. The lines are renamed only when exactly one header row changed, and
                    ' their row count is not checked.
                    Dim res As Integer = UnitOfWork1.ExecuteNonQuery("UPDATE DOCENTETE SET  doe_piece=@p0, OptimisticLockField=OptimisticLockField+1 WHERE doe_code='" & doecode & "'", New DevExpress.Xpo.DB.QueryParameterCollection(New OperandValue(num)))
                    If res = 1 Then
                        res = UnitOfWork1.ExecuteNonQuery("UPDATE DOCLIGNE SET doe_piece=@p0,  OptimisticLockField=OptimisticLockField+1 WHERE doe_code='" & doecode & "'", New DevExpress.Xpo.DB.QueryParameterCollection(New OperandValue(num)))

                        ' The reload makes the grid show the new piece, since the update went
                        ' around the objects held by the unit of work.
                        XpCollCommande.Reload()
                        XtraMessageBox.Show("Recodification terminée pour  " & piececde, "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show("Echec lors de la recodification de " & piececde, "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the accounting-transfer dialog modally, then reloads the list, which can hide
    ''' documents that were transferred.
    ''' </summary>
    Private Sub BarBtnTransfertCompta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnTransfertCompta.ItemClick
        Try

            waitForm.ShowWait(Me, String.Empty)
            Dim F As New XRUTransfertComptable
            F.StartPosition = FormStartPosition.CenterScreen
            F.ShowDialog()
            XpCollCommande.Reload()
            waitForm.CloseWait(Me)
        Catch ex As Exception
            waitForm.CloseWait(Me)
            LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Exports the grid as it is shown to a file named ListeCommandes.xls through the skin helper.
    ''' </summary>
    Private Sub BarBtnExport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnExport.ItemClick
        Ralnono.skin.GridView.ExportExcel(GrvCommande, "ListeCommandes.xls")
    End Sub

    Private Sub BarBtnFermer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()

    End Sub



    ''' <summary>
    ''' Creates a type 110 document from the focused validated document. Its lines are recalculated
    ''' first, then TransfererDoc runs with the date picked in displayDateDoc.
    ''' </summary>
    Private Sub BarBtnAvoir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAvoir.ItemClick
        Dim docFTR As ORDER.DOCENTETE
        Dim dateDoc As Date = Nothing
        Try
            ' An unvalidated document is refused with a message, because it can still be edited
            ' directly.
            If CBool(GrvCommande.GetFocusedRowCellValue(coldoe_estDocValide)) Then

                docFTR = UnitOfWork1.FindObject(Of ORDER.DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", GrvCommande.GetFocusedRowCellValue(coldoe_code)))
                If Not IsNothing(docFTR) Then
                    dateDoc = Messaging.displayDateDoc(110, docFTR)
                    ' A returned DateTime.MinValue, which is also what Date = Nothing holds in
                    ' Visual Basic, skips the transfer. Only a real chosen date goes ahead.
                    If Not IsNothing(dateDoc) And DateTime.MinValue <> dateDoc Then
                        docFTR.recalculLigne(UnitOfWork1)
                        docFTR.TransfererDoc(UnitOfWork1, Me, docFTR.doe_code, 110, dateDoc)
                    End If
                Else
                    XtraMessageBox.Show("La facture n'existe pas.", "Avoir", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                XtraMessageBox.Show("Cette facture n'est pas validée. Vous pouvez la modifier.", "Avoir", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
End Class
