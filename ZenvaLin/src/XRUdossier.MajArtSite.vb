' Menu and check-box handlers on the dossier form. One adds missing article-per-site rows, one
' shows the installed printers in a memo, one hides or shows the twelve month fields, and one
' recalculates every unclosed document header. The two long-running handlers show a wait form and
' report progress through it. They close it both on success and in their Catch block, where the
' exception is logged and not rethrown. Article-site work runs in the form's UnitOfWork1, while
' the recalculation creates its own UnitOfWork and disposes of it in a Finally block.
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils

Partial Public Class XRUdossier
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Événement Maj Articles Sites"
    ''' <summary>
    ''' Runs only when oDoss exists and its soc_optArtSite flag is True. Some articles have fewer
    ''' ARTICLE_SITE rows than there are sites. For each one, it gathers the site codes already
    ''' linked, filters the site collection to the remaining sites, and creates one row per missing
    ''' site. Example: with sites A, B and C and an article linked only to A, rows for B and C are
    ''' added.
    ''' </summary>
    Private Sub BarBtnMajArtSite_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnMajArtSite.ItemClick

        Dim oArtSit As ARTICLE_SITE
        Dim ListSite As ArrayList = New ArrayList
        Dim i As Integer = 0
        Dim k As Integer = 0

        Try
            If Not IsNothing(oDoss) Then

                If oDoss.soc_optArtSite = True Then

                    Ralnono.Core.waitForm.ShowWait(Me, "")

                    Dim xpsite As XPCollection(Of SITE) = New XPCollection(Of SITE)(UnitOfWork1)
                    ' i holds the unfiltered site total, taken before any criteria are set. Later
                    ' criteria change xpsite.Count, but i stays the full count used as the
                    ' threshold.
                    i = xpsite.Count

                    Dim xpArt As XPCollection(Of ARTICLE) = New XPCollection(Of ARTICLE)(UnitOfWork1)


                    If xpArt.Count > 0 Then

                        For Each itemArt As ARTICLE In xpArt
                            ' k starts at 0 and counts processed articles, so the first message
                            ' reads "Article : 0 / 50" when there are 50 articles.
                            Ralnono.Core.waitForm.UpdateMessage("Article : " & k & " / " & xpArt.Count)

                            ' An article already linked to at least as many sites as exist is
                            ' skipped entirely.
                            If itemArt.ARTICLE_SITEs.Count < i Then

                                For Each itemArtSit As ARTICLE_SITE In itemArt.ARTICLE_SITEs
                                    ListSite.Add(itemArtSit.codeSite)
                                Next

                                ' The negated In criterion makes xpsite enumerate only the sites
                                ' whose sit_code is not yet linked to this article.
                                xpsite.Criteria = Not New InOperator("sit_code", ListSite)

                                If xpsite.Count > 0 Then

                                    For Each itemSit As SITE In xpsite
                                        oArtSit = New ARTICLE_SITE(UnitOfWork1)
                                        oArtSit.art_code = itemArt
                                        oArtSit.codeSite = itemSit.sit_code
                                        ' Changes are committed after each new row, so rows
                                        ' created before a failure remain saved.
                                        UnitOfWork1.CommitChanges()
                                    Next
                                End If

                                ' The list is shared across iterations, so clearing it keeps the
                                ' next article's filter limited to that article's own codes.
                                ListSite.Clear()
                            End If

                            k = k + 1
                        Next
                    End If

                End If
            End If

            Ralnono.Core.waitForm.CloseWait(Me)
            ' The completion message is shown even when nothing ran because oDoss is missing or
            ' the flag is off.
            DevExpress.XtraEditors.XtraMessageBox.Show("Maj terminée.", "MAJ", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

#End Region

#Region "Imprimantes"
    ''' <summary>
    ''' The layout item holding the memo is made always visible, then s is written into the memo.
    ''' </summary>
    Private Sub BarBtnListeImp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnListeImp.ItemClick
        Dim s As String = ""
        Ralnono.Core.Print.PopulateInstalledPrintersCombo(s)

        Me.LayoutCtlListePrinters.Visibility = LayoutVisibility.Always
        Me.MemoEdit1.EditValue = s

    End Sub
#End Region

#Region "Changement fin de mois"
    ''' <summary>
    ''' Checking hides all twelve month items. Unchecking sets them to OnlyInCustomization, so they
    ''' appear only in layout customization mode and stay off the normal form.
    ''' </summary>
    Private Sub CheckFinMois_CheckedChanged(sender As Object, e As EventArgs) Handles CheckFinMois.CheckedChanged
        If Me.CheckFinMois.Checked Then
            Me.ItemForsoc_janvier.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_fevrier.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_mars.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_avril.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_mai.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_juin.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_juillet.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_aout.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_septembre.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_octobre.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_novembre.Visibility = LayoutVisibility.Never
            Me.ItemForsoc_decembre.Visibility = LayoutVisibility.Never
        Else
            Me.ItemForsoc_janvier.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_fevrier.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_mars.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_avril.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_mai.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_juin.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_juillet.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_aout.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_septembre.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_octobre.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_novembre.Visibility = LayoutVisibility.OnlyInCustomization
            Me.ItemForsoc_decembre.Visibility = LayoutVisibility.OnlyInCustomization
        End If

    End Sub
#End Region

#Region "recalcul commande interne"
    Private Sub BarBtnMajComInterneLabo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnMajComInterneLabo.ItemClick

        Try


            ' Only a Yes answer proceeds. Any other answer returns without showing the wait form.
            Dim Reponse As Windows.Forms.DialogResult = Ralnono.Core.Messaging.ShowQuestionMsg("Voulez vous Mettre à jour les commandes non cloturées?", "confirmation")

            If Reponse = Windows.Forms.DialogResult.Yes Then

                Ralnono.Core.waitForm.ShowWait(Me, "")
                Dim worker As New UnitOfWork

                ' The doe_cloture = False criterion limits the collection to unclosed document
                ' headers.
                Dim xpDocEnTete As XPCollection(Of DOCENTETE) = New XPCollection(Of DOCENTETE)(worker, New BinaryOperator("doe_cloture", False))
                Try

                    If xpDocEnTete.Count > 0 Then

                        For Each ItemEnt As DOCENTETE In xpDocEnTete

                            Ralnono.Core.waitForm.UpdateMessage("Recalcul pièce " & ItemEnt.doe_piece & " ...")

                            ' Every header is recalculated through majMontantHT with the same
                            ' worker, so all changes go through one unit of work.
                            ItemEnt.majMontantHT(worker, False)

                        Next

                    End If

                Finally
                    ' Disposal sits in Finally so the collection and unit of work are released
                    ' even when a recalculation throws. The outer Catch then closes the wait form
                    ' and logs the error.
                    xpDocEnTete.Dispose()
                    worker.Dispose()
                End Try

                Ralnono.Core.waitForm.CloseWait(Me)
                MsgBox("Maj terminée")
            End If

        Catch ex As Exception
            Ralnono.Core.waitForm.CloseWait(Me)
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
#End Region

End Class
