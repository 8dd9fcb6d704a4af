' Builds an EDIFACT ORDERS message for one purchase order, writes it as an .edi file in the
' supplier's local FTP folder, uploads that folder through MyFTP and, on success, marks the order
' as sent and commits. A DOSSIER with dos_code at least 1 and an FTP record matching the order's
' tiers are both required. Order lines become LIN/QTY/PAC groups from each article's
' ARTICLE_FOURNISSEUR data, and NbreLIn keeps the segment count that UNT needs. Every outcome is
' reported through WaitForm and a message box, except an exception, which is only logged.
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Namespace Ralnono.Core
    Public Class Export


        Public Shared Sub exportEnvoiFournisseur(ByVal uow As DevExpress.Xpo.UnitOfWork, oEntete As ORDER.DOCENTETE, form As Form)


            Dim contenuFic As String = ""
            Dim n As Integer = 1
            Dim pcb As Integer = 0
            Dim dol_qte As Decimal = 0D
            Dim nbrligne As Integer = 0
            Dim oArtFou As ORDER.ARTICLE_FOURNISSEUR
            Dim Connect As MyFTP
            Dim oDos As ORDER.DOSSIER

            ' Ouvre le fichier en mode ecriture
            Dim strCheminFic As String = ""
            Dim strCheminFicErreur As String
            Dim oFTP As ORDER.FTP
            Dim ErrorMsg As String = ""
            Dim NbreLIn As Integer = 0
            Dim dol_qtepcb As Decimal = 0
            Dim nblignedtl As Integer = 0
            Try
                ' Without any matching dossier the method returns before the wait indicator is
                ' shown, so nothing is displayed to the user.
                oDos = uow.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
                If IsNothing(oDos) Then
                    Exit Sub
                End If

                ' From here on, the branches below close the wait indicator before showing their
                ' own message.
                WaitForm.ShowWait(form, "Envoi du fichier fournisseur...")
                If Not IsNothing(oEntete) Then

                    ' The FTP settings are chosen by the order's tiers. That same tiers object
                    ' also supplies every GLN and party code in the header.
                    oFTP = uow.FindObject(Of ORDER.FTP)(New DevExpress.Data.Filtering.BinaryOperator("ftp_fournisseur", oEntete.doe_tiers))
                    If Not IsNothing(oFTP) Then
                        ' The folder is appended directly, so ftp_repertoireLocal must already end
                        ' with a path separator.
                        strCheminFic = oFTP.ftp_repertoireLocal + "Commandes\"
                        If Not IO.Directory.Exists(strCheminFic) Then
                            IO.Directory.CreateDirectory(strCheminFic)
                        End If

                        'nom du ficher
                        strCheminFicErreur = strCheminFic + "export_" + oEntete.doe_piece + "_" + Now.ToString("_yyyyMMdd_hhmmss") + ".edi"


                        'Entete UNB

                        contenuFic = "UNA:+.?'" + Chr(13) + Chr(10)
                        ' UNB gives sender and recipient GLNs with qualifier 14 and interchange
                        ' reference 1, which UNZ repeats. Neither UNA nor UNB is counted in UNT.
                        contenuFic += "UNB+UNOC:3+" + oEntete.doe_tiers.EDI_GLNClient + ":14+" + oEntete.doe_tiers.EDI_GLNFournisseur + ":14+" + oEntete.doe_date.ToString("yyMMdd:HHmm") + "+1'" + Chr(13) + Chr(10)

                        'Entete UNH
                        contenuFic += "UNH+1+ORDERS:D:96A:UN:EAN008'" + Chr(13) + Chr(10)

                        ' BGM 220 is an order, and function 9 is an original message.
                        contenuFic += "BGM+220+" + oEntete.doe_piece + "+9'" + Chr(13) + Chr(10)

                        'Date document, date de livraison 
                        contenuFic += "DTM+137:" + oEntete.doe_date.ToString("yyyyMMddHHmm") + ":203'" + Chr(13) + Chr(10)
                        ' The delivery date and the delivery time come from two separate fields.
                        ' They are joined into 12 digits to fit qualifier 203 (CCYYMMDDHHMM).
                        contenuFic += "DTM+2:" + oEntete.doe_datelivraison.ToString("yyyyMMdd") + oEntete.doe_heurelivraison.ToString("HHmm") + ":203'" + Chr(13) + Chr(10)


                        'Donneur d'ordre
                        contenuFic += "NAD+BY+" + oEntete.doe_tiers.EDI_CommandePar + "::9'" + Chr(13) + Chr(10)

                        ' The supplier party reuses the GLN sent as the UNB recipient.
                        contenuFic += "NAD+SU+" + oEntete.doe_tiers.EDI_GLNFournisseur + "::9'" + Chr(13) + Chr(10)

                        'Lieu de livraison 
                        contenuFic += "NAD+DP+" + oEntete.doe_tiers.EDI_LivrePar + "::9'" + Chr(13) + Chr(10)

                        ' Seven counted segments so far: UNH, BGM, two DTM and three NAD.
                        NbreLIn = 7


                        ' A line is written only when its quantity is positive, it has an article,
                        ' and that article has an ARTICLE_FOURNISSEUR record. Skipped lines do not
                        ' advance the LIN number n.
                        If oEntete.DOCLIGNEs.Count > 0 Then
                            For Each _detail As ORDER.DOCLIGNE In oEntete.DOCLIGNEs
                                If _detail.dol_quantite > 0 Then
                                    If Not IsNothing(_detail.art_code) Then
                                        ' The filter is on the article key alone, not on the
                                        ' order's supplier, so the first matching supplier-article
                                        ' record is used.
                                        oArtFou = uow.FindObject(Of ORDER.ARTICLE_FOURNISSEUR)(New DevExpress.Data.Filtering.BinaryOperator("art_code!Key", _detail.art_code))
                                        If Not IsNothing(oArtFou) Then
                                            contenuFic += "LIN+" + n.ToString + "++" + oArtFou.Ean13 + ":EN::9'" + Chr(13) + Chr(10)
                                            NbreLIn = NbreLIn + 1
                                            ' pcb drives only the PAC carton count. A non-numeric
                                            ' Pcb or the value "99" counts as 1, yet QTY+59 below
                                            ' still sends the raw Pcb text.
                                            If Not IsNumeric(oArtFou.Pcb) Then
                                                pcb = 1
                                            Else
                                                If oArtFou.Pcb = "99" Then
                                                    pcb = 1
                                                Else
                                                    ' CInt rounds to the nearest whole number, so a Pcb
                                                    ' of "12" gives 12.
                                                    pcb = CInt(ConvertirChaineDec(oArtFou.Pcb))
                                                End If

                                            End If

                                            dol_qte = _detail.dol_quantite
                                            'gestion du cas ou l'article est vendu au poids
                                            If Not IsNothing(_detail.art_code.art_unite) Then
                                                If Not String.IsNullOrEmpty(_detail.art_code.art_unite.aru_libelle) Then
                                                    ' Units whose label starts with "K" are sent by
                                                    ' weight. A weight of 2.5 becomes
                                                    ' "QTY+21:2.500:KGM'".
                                                    If _detail.art_code.art_unite.aru_libelle.StartsWith("K") Then
                                                        ' InvariantCulture keeps "." as the decimal mark
                                                        ' declared in the UNA line, whatever the machine's
                                                        ' culture is.
                                                        contenuFic += "QTY+21:" + _detail.dol_qtepoids.ToString("0.000", System.Globalization.CultureInfo.InvariantCulture)
                                                        contenuFic += ":KGM'" + Chr(13) + Chr(10)
                                                    Else
                                                        ' Piece quantities are formatted with no decimals,
                                                        ' so any fraction is rounded away.
                                                        contenuFic += "QTY+21:" + dol_qte.ToString("0", System.Globalization.CultureInfo.InvariantCulture)
                                                        contenuFic += ":PCE'" + Chr(13) + Chr(10)
                                                    End If
                                                    NbreLIn = NbreLIn + 1
                                                End If

                                            End If
                                            'on exprime la qte en pcb
                                            contenuFic += "QTY+59:" + oArtFou.Pcb + "'" + Chr(13) + Chr(10)
                                            ' Each emitted article adds 3 or 4 counted segments,
                                            ' depending on whether the QTY+21 was written.
                                            NbreLIn = NbreLIn + 1


                                            ' Cartons = quantity / pcb, and any result up to 1
                                            ' becomes 1. Example: 5 units with pcb 12 gives 0.42,
                                            ' sent as 1. 40 units with pcb 12 gives 3.33, printed
                                            ' as 3.
                                            dol_qtepcb = 0
                                            ' A Pcb that parses to 0 leaves dol_qtepcb at 0, so
                                            ' PAC is sent as 0 cartons.
                                            If pcb > 0 Then
                                                dol_qtepcb = _detail.dol_quantite / pcb
                                                If dol_qtepcb >= 0 And dol_qtepcb <= 1 Then
                                                    dol_qtepcb = 1
                                                End If
                                            End If

                                            ' PAC gives the carton count with type CT, identified
                                            ' by the article's Duan14 code.
                                            contenuFic += "PAC+" + dol_qtepcb.ToString("0", System.Globalization.CultureInfo.InvariantCulture) + "++CT::9:" + oArtFou.Duan14 + "'" + Chr(13) + Chr(10)
                                            NbreLIn = NbreLIn + 1

                                            ' n numbers only the lines actually written, so LIN
                                            ' numbers stay consecutive when lines are skipped.
                                            n = n + 1
                                            nbrligne = nbrligne + 3
                                        End If

                                    End If

                                End If

                            Next
                        End If
                        ' Cloture de fichier
                        contenuFic += "UNS+S'" + Chr(13) + Chr(10)
                        ' The 2 covers UNS and UNT themselves, so UNT holds the count from UNH to
                        ' UNT inclusive. One article line with a unit gives 7 + 4 + 2 = 13.
                        NbreLIn = NbreLIn + 2
                        ' Message reference 1 matches the one in UNH.
                        contenuFic += "UNT+" + NbreLIn.ToString + "+1'" + Chr(13) + Chr(10)
                        ' UNZ declares one message and repeats the interchange reference 1 from
                        ' UNB.
                        contenuFic += "UNZ+1+1'" + Chr(13) + Chr(10)
                        ' An existing file with the same name is overwritten. WriteLine adds one
                        ' more line break after the last segment.
                        Dim fs As New IO.StreamWriter(strCheminFicErreur)
                        fs.WriteLine(contenuFic)
                        fs.Close()
                        fs.Dispose()

                        If (IO.File.Exists(strCheminFicErreur)) Then
                            Connect = New MyFTP(oFTP.ftp_hote, oFTP.ftp_port, oFTP.ftp_user, oFTP.ftp_mdp, oFTP.ftp_ttl, oFTP.ftp_ssh)
                            ' The transfer receives the Commandes folder rather than the single
                            ' file path.
                            If Not Connect.transfertLocalVersFtp(oFTP, strCheminFic, ErrorMsg, Nothing) Then
                                ' A failure without an error text falls through this If without
                                ' any message.
                                If Not String.IsNullOrEmpty(ErrorMsg) Then

                                    ' The error text is saved next to the export, with the same
                                    ' order number and time stamp pattern.
                                    Dim strCheminFicErreurr = strCheminFic + "erreurEnvoiCommande_Num_" + oEntete.doe_piece + "_" + Now.ToString("_yyyyMMdd_hhmmss") + ".txt"
                                    Dim fer As New IO.StreamWriter(strCheminFicErreurr)
                                    fer.WriteLine(ErrorMsg)
                                    fer.Close()
                                    fer.Dispose()

                                    WaitForm.CloseWait(form)

                                    DevExpress.XtraEditors.XtraMessageBox.Show("Erreur d'envoi de votre commande au fournisseur " + oEntete.doe_tiers.cli_facintitule, "Export et envoi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                End If
                            Else
                                ' The order is changed and committed only after a successful
                                ' transfer. Each resend raises doe_nbreDenvoi and rewrites the
                                ' internal comment, so "(2)" marks a second send.
                                oEntete.doe_envoiFournisseur = True
                                oEntete.doe_nbreDenvoi = oEntete.doe_nbreDenvoi + 1
                                oEntete.doe_commentaireInterne = "Commande envoyée au fournisseur ( " + CStr(oEntete.doe_nbreDenvoi) + ")"
                                uow.CommitChanges()
                                WaitForm.CloseWait(form)

                                DevExpress.XtraEditors.XtraMessageBox.Show("Commande  envoyée au fournisseur " + oEntete.doe_tiers.cli_facintitule, "Export et envoi", MessageBoxButtons.OK, MessageBoxIcon.Information)

                            End If
                        Else
                            WaitForm.CloseWait(form)
                            DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier de commande n'est pas exporté.", "Export et envoi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        End If

                    Else
                        WaitForm.CloseWait(form)
                        DevExpress.XtraEditors.XtraMessageBox.Show("Aucun FTP paramètré", "Export et envoi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    WaitForm.CloseWait(form)
                    DevExpress.XtraEditors.XtraMessageBox.Show("Aucun commande passée en paramètre", "Export et envoi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Catch ex As Exception
                ' An exception closes the indicator and is logged, but no message box is shown.
                WaitForm.CloseWait(form)
                Messaging.LogMsg(ex)

            End Try
        End Sub
    End Class
End Namespace
