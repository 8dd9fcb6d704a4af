' Part of an order form that picks a default site for the current order, sends the order to the
' supplier after a prompt and a check, moves the record lock when the document number is edited,
' and recalculates lines when the external-service check box is validated. initSite writes the
' chosen site to both LkpSite and ocom.doe_site, so ocom must already exist when it runs. The
' handlers all work through UnitOfWork1 and the order ocom. The send button first reloads ocom
' from the current record of XpCollCommande's binding.
Imports ZenvaLin.ORDER
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.ModMain
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering

Partial Public Class XRUCommandeFiche
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

    ''' <summary>
    ''' Site choice works like this: with no sites, nothing is set, and with one site, that site is
    ''' used. With several sites and per-site rights on, the user's active principal site wins, then
    ''' the first site flagged sit_principal, then the first site in the collection. Example: sites
    ''' A, B (principal) and C, with no user site, give B.
    ''' </summary>
    Sub initSite()
        If XpCollSite.Count = 0 Then Exit Sub

        If XpCollSite.Count = 1 Then
            Me.LkpSite.EditValue = CType(XpCollSite.Object(0), SITE).sit_code
            Me.ocom.doe_site = CType(XpCollSite.Object(0), SITE)
        End If

        If Me.XpCollSite.Count > 1 Then
            If oDossier.soc_droitsParSite Then
                ' Looks up the current user's site link that is both flagged principal and active.
                Dim oSiteUser As UTILISATEUR_SITE = Me.UnitOfWork1.FindObject(Of UTILISATEUR_SITE)(CriteriaOperator.[And]({New DevExpress.Data.Filtering.BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur), New DevExpress.Data.Filtering.BinaryOperator("usi_principal", True), New DevExpress.Data.Filtering.BinaryOperator("usi_actif", True)}))
                If Not IsNothing(oSiteUser) Then
                    Me.LkpSite.EditValue = oSiteUser.sit_code.sit_code
                    Me.ocom.doe_site = oSiteUser.sit_code
                Else

                    For Each element As SITE In Me.XpCollSite
                        If element.sit_principal Then
                            If Not IsNothing(element) Then
                                Me.LkpSite.EditValue = element.sit_code
                                Me.ocom.doe_site = element
                                Exit For
                            End If
                        End If
                    Next
                End If
                ' This fallback runs only while doe_site is still empty. So a site already on the
                ' order before the call is kept when no principal site is found.
                If IsNothing(Me.ocom.doe_site) Then
                    Me.LkpSite.EditValue = CType(XpCollSite.Object(0), SITE).sit_code
                    Me.ocom.doe_site = CType(XpCollSite.Object(0), SITE)
                End If

            Else
                For Each element As SITE In Me.XpCollSite
                    If element.sit_principal Then
                        If Not IsNothing(element) Then
                            Me.LkpSite.EditValue = element.sit_code
                            Me.ocom.doe_site = element
                            Exit For
                        End If
                    End If
                Next

                If IsNothing(Me.ocom.doe_site) Then
                    Me.LkpSite.EditValue = CType(XpCollSite.Object(0), SITE).sit_code
                    Me.ocom.doe_site = CType(XpCollSite.Object(0), SITE)
                End If
            End If

        End If
    End Sub


    Private Sub BarBtnEnvoiFournisseur_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnEnvoiFournisseur.ItemClick
        Dim strErreur As String = ""
        Dim oTiers As CLIENT
        ' When the export option is off, the click does nothing and shows no message.
        If oDossier.soc_optExportCdeFourn Then
            If Not IsNothing(LkpClient.EditValue) Then
                oTiers = Me.UnitOfWork1.FindObject(Of CLIENT)(New DevExpress.Data.Filtering.BinaryOperator("cli_code", LkpClient.EditValue))
                If Not IsNothing(oTiers) Then
                    ' Takes the order from the binding's current record, so the order sent is the
                    ' one on screen.
                    ocom = TryCast(Me.BindingContext.Item(XpCollCommande), CurrencyManager).Current
                    If Not IsNothing(ocom) Then
                        If XtraMessageBox.Show("Voulez-vous envoyer votre commande à votre fournisseur : " & oTiers.cli_facintitule, "Envoyer commande", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            ' An empty result means the order may be exported. Otherwise the
                            ' result holds the error text shown to the user.
                            strErreur = ocom.isValideEnvoiFournisseur(UnitOfWork1)
                            If String.IsNullOrEmpty(strErreur) Then
                                Export.exportEnvoiFournisseur(UnitOfWork1, ocom, Me)
                            Else
                                XtraMessageBox.Show("Erreur(s) : " & vbCrLf & strErreur, "Envoi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                Else
                    XtraMessageBox.Show("Le fournisseur n'existe pas", "Envoi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                XtraMessageBox.Show("Le fournisseur n'est pas sélectionné", "Envoi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub doe_pieceTextEdit_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles doe_pieceTextEdit.EditValueChanging
        ' Releases the lock keyed on the old document number and takes one on the new number. Keys
        ' join the document type, an underscore and the number; for example, type CF and number 12
        ' give CF_12.
        Verrouillage.supprimerVerrou(m_typedoc & "_" & e.OldValue)
        Verrouillage.CheckVerrou(m_typedoc & "_" & e.NewValue)
    End Sub


    Private Sub doe_prestaExterieurCheckEdit_Validated(sender As Object, e As EventArgs) Handles doe_prestaExterieurCheckEdit.Validated
        Try
            waitForm.ShowWait(Me, String.Empty)
            If Not IsNothing(ocom) Then
                If Not IsNothing(ocom.doe_tiers) Then
                    ' Saves pending edits so recalculLigne works on stored data, then commits
                    ' again to keep the recalculated lines. This is skipped when the order has no
                    ' third party.
                    Me.UnitOfWork1.CommitChanges()
                    ocom.recalculLigne(UnitOfWork1)
                    Me.UnitOfWork1.CommitChanges()
                End If
            End If
            waitForm.CloseWait(Me)
        Catch ex As Exception
            ' The wait form is closed on both paths, and the error is logged rather than rethrown.
            waitForm.CloseWait(Me)
            Messaging.LogMsg(ex)
        End Try
    End Sub


    Private Sub XRUCommandeFiche_Click(sender As Object, e As EventArgs) Handles Me.Click

    End Sub


End Class
