' Prints sales and purchase documents with DevExpress reports, builds the list of documents to
' print, and saves the settled flag of the document chosen in the grid. ImprPiece picks a report
' class from m_typedoc and the company's weight setting. It binds that report to the header's
' printable lines and can set up automatic saving and email export before printing. getListePiece
' fills ListePiece from XpCollCommande or the grid selection and passes it to
' objParameteurEdition. All lookups and saves go through the shared UnitOfWork1.
Imports ZenvaLin.ORDER

Partial Public Class XRUCommande
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prints the header whose doe_code is codePiece and returns True unless an exception is
    ''' raised. It also returns True when the company record or the header is not found, so True
    ''' does not prove anything was printed. Types 10, 100 and 110 share the XrptCommandeAchat
    ''' reports and differ only in the Nomedition label. Each pair of classes picks the weight
    ''' variant when dos_gestionPoids is True.
    ''' </summary>
    Public Function ImprPiece(codePiece As Integer) As Boolean
        Debug.Print(Now & "::" & codePiece)
        Dim objSociete As DOSSIER
        Dim gestionPoid As Boolean
        Dim XpCollDocLigne As New DevExpress.Xpo.XPCollection(Of DOCLIGNE)(UnitOfWork1)
        Dim Report As DevExpress.XtraReports.UI.XtraReport = Nothing
        Dim Nomedition As String = ""
        Try
            ' Company settings always come from the DOSSIER with dos_code 1, whatever document is
            ' printed.
            objSociete = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 1))
            If Not IsNothing(objSociete) Then
                gestionPoid = objSociete.dos_gestionPoids
                Select Case m_typedoc
                    Case 20
                        If gestionPoid = True Then
                            Report = New XrptCommande(objSociete.soc_imprCodeBarre)
                        Else
                            Report = New XrptCommande_sansPoid(objSociete.soc_imprCodeBarre)
                        End If
                        Nomedition = "Bon de commande"
                    Case 10
                        If gestionPoid = True Then
                            Report = New XrptCommandeAchat(objSociete.soc_imprCodeBarre)
                        Else
                            Report = New XrptCommandeAchat_sansPoid(objSociete.soc_imprCodeBarre)
                        End If
                        Nomedition = "Bon de commande"
                    Case 100
                        If gestionPoid = True Then
                            Report = New XrptCommandeAchat(objSociete.soc_imprCodeBarre)
                        Else
                            Report = New XrptCommandeAchat_sansPoid(objSociete.soc_imprCodeBarre)
                        End If
                        Nomedition = "Facture"
                    Case 110
                        If gestionPoid = True Then
                            Report = New XrptCommandeAchat(objSociete.soc_imprCodeBarre)
                        Else
                            Report = New XrptCommandeAchat_sansPoid(objSociete.soc_imprCodeBarre)
                        End If
                        Nomedition = "Avoir"
                    ' Any other type, including 0, falls through to the quote reports, which
                    ' receive the whole DOSSIER instead of only the barcode flag.
                    Case Else
                        If gestionPoid = True Then
                            Report = New XrptDevis(objSociete)
                        Else
                            Report = New XrptDevis_sansPoid(objSociete)
                        End If
                        Nomedition = "Devis"
                End Select

                If Not (IsNothing(Report)) Then
                    Dim objDoc As DOCENTETE
                    objDoc = UnitOfWork1.FindObject(Of DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", codePiece))

                    If Not (IsNothing(objDoc)) Then

                        If Not IsNothing(objSociete) Then
                            ' The logo is set only when the image file exists on disk and the
                            ' report declares a ParamLogo parameter; otherwise the report keeps
                            ' its own value.
                            If IO.File.Exists(objSociete.soc_CheminImage) Then
                                If Not IsNothing(Report.Parameters("ParamLogo")) Then Report.Parameters("ParamLogo").Value = objSociete.soc_CheminImage
                            End If
                        End If

                        ' Only lines of this header flagged dol_imprimer are bound, so lines
                        ' marked not to print never reach the report.
                        XpCollDocLigne.Criteria = DevExpress.Data.Filtering.CriteriaOperator.And(
                        New DevExpress.Data.Filtering.BinaryOperator("doe_code", objDoc.doe_code),
                        New DevExpress.Data.Filtering.BinaryOperator("dol_imprimer", True))

                        Report.DataSource = XpCollDocLigne
                        'ajout d'un code supplémentaire pour la sauvegarde automatique
                        If Not String.IsNullOrEmpty(objSociete.soc_repertoireSauvEdition) Then
                            ' Applied only when a save folder is configured; the export name joins
                            ' label and number, e.g. "Facture" and piece FA12 give "Facture n°
                            ' FA12".
                            With Report
                                .ExportOptions.PrintPreview.ActionAfterExport = DevExpress.XtraPrinting.ActionAfterExport.None
                                .ExportOptions.PrintPreview.DefaultDirectory = objSociete.soc_repertoireSauvEdition
                                .ExportOptions.PrintPreview.DefaultFileName = Nomedition & " n° " & objDoc.doe_piece
                                ' With the default path, no options dialog and no action after
                                ' export, an export from the preview writes straight to the
                                ' configured folder under the default name without prompting or
                                ' opening the file.
                                .ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingDefaultPath
                                .ExportOptions.PrintPreview.ShowOptionsBeforeExport = False

                                ' When the customer has no email, the recipient fields are set to
                                ' empty strings, but the subject is still filled in.
                                If Not String.IsNullOrEmpty(objDoc.doe_tiers.cli_email) Then
                                    .ExportOptions.Email.RecipientAddress = objDoc.doe_tiers.cli_email
                                    .ExportOptions.Email.RecipientName = objDoc.doe_tiers.cli_facintitule
                                    .ExportOptions.Email.Subject = Nomedition & " n° " & objDoc.doe_piece
                                Else
                                    .ExportOptions.Email.RecipientAddress = ""
                                    .ExportOptions.Email.RecipientName = ""
                                    .ExportOptions.Email.Subject = Nomedition & " n° " & objDoc.doe_piece
                                End If
                            End With
                        End If
                        ' The document pages are built first, then sent to print.
                        Report.CreateDocument()
                        Report.Print("")
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            Call Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        Finally
            ' Runs on success and on failure, so the report created by this call is always
            ' released.
            If Not IsNothing(Report) Then Report.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Builds the company contact block: address and postcode/city, a blank line, phone and fax on
    ''' one line, a blank line, then email. The phone, fax and email parts are dropped when their
    ''' field is empty. An exception inside the Try gives "".
    ''' </summary>
    Private Function getEditionAdresse(odossier As DOSSIER) As String
        Dim EditAdresse As String = odossier.soc_adresse & " - " & odossier.soc_cpville
        Dim EditTel As String = "Tél : " & odossier.soc_tel
        Dim EditFax As String = " - Fax : " & odossier.soc_fax
        Dim EditMail As String = "Email : " & odossier.soc_mail
        Dim retour As String = ""

        Try
            If EditAdresse = "" Then EditAdresse = ""
            If odossier.soc_tel = "" Then EditTel = ""
            If odossier.soc_fax = "" Then EditFax = ""
            If odossier.soc_mail = "" Then EditMail = ""

            ' Example: phone "01", empty fax and email give the address, a blank line, "Tél : 01",
            ' a blank line and nothing after. The line breaks stay even when their parts are
            ' empty.
            retour = EditAdresse _
                & vbCrLf _
                & vbCrLf _
                & EditTel _
                & EditFax _
                & vbCrLf _
                & vbCrLf _
                & EditMail

            Return retour
        Catch ex As Exception
            Call Ralnono.Core.Messaging.LogMsg(ex)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Resolves the site for the dossier, then asks NumAutoDoc for the next number of that document
    ''' type, using the same unit of work for both.
    ''' </summary>
    Private Function getNewPiece(m_dossier As ORDER.DOSSIER, m_typeDoc As Integer) As String
        Dim oSite As SITE = Ralnono.Core.Process.initSite(UnitOfWork1, m_dossier)
        Return Ralnono.Core.Process.NumAutoDoc(UnitOfWork1, m_dossier, m_typeDoc, oSite)
    End Function
    ''' <summary>
    ''' Collects the doe_code values to print into ListePiece. The list is not cleared before the
    ''' collection's codes are added, so codes from earlier calls remain unless the selection branch
    ''' clears it.
    ''' </summary>
    Public Sub getListePiece()
        Dim m_rowhandle As Integer = 0
        Dim codeCommande As Integer = 0
        ' on recupere la liste des pièces à imprimer
        If XpCollCommande.Count > 0 Then
            For Each pCommande As DOCENTETE In XpCollCommande
                ListePiece.Add(pCommande.doe_code)
            Next
        End If
        'Cas multi-sélection de lignes, propre à Prestashop
        If globPrestashop = True Then
            ' When the flag is set and grid rows are selected, the selected rows' codes replace
            ' the whole list; with no selection the collection's codes are kept.
            If GrvCommande.GetSelectedRows.Count > 0 Then
                ListePiece.Clear()
                For i As Integer = 0 To GrvCommande.GetSelectedRows.Count - 1
                    m_rowhandle = GrvCommande.GetSelectedRows(i)
                    codeCommande = CInt(GrvCommande.GetRowCellValue(m_rowhandle, "doe_code"))
                    ListePiece.Add(codeCommande)
                Next
            End If
        End If

        ' Passes the list itself, not a copy, and only when it holds codes, so an empty result
        ' leaves the previous m_ListeCodePiece in place.
        If ListePiece.Count > 0 Then objParameteurEdition.m_ListeCodePiece = ListePiece
    End Sub

    Private Sub RptChkRegle_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RptChkRegle.EditValueChanging
        Dim rchk As DevExpress.XtraEditors.CheckEdit = TryCast(sender, DevExpress.XtraEditors.CheckEdit)
        Try
            If Not IsNothing(GrvCommande.GetFocusedRowCellValue(coldoe_code)) Then
                Dim codePiece As Integer = CInt(GrvCommande.GetFocusedRowCellValue(coldoe_code))
                Dim enteteODOC As DOCENTETE = UnitOfWork1.FindObject(Of DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", GrvCommande.GetFocusedRowCellValue(coldoe_code)))
                If Not IsNothing(enteteODOC) Then
                End If
            End If
        Catch ex As Exception
            Call Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the checkbox state into doe_regle of the header in the focused grid row and commits
    ''' at once, so each toggle is saved on its own. When no row is focused or no header matches,
    ''' nothing changes. Errors are logged and not rethrown.
    ''' </summary>
    Private Sub RptChkRegle_CheckedChanged(sender As Object, e As EventArgs) Handles RptChkRegle.CheckedChanged
        'ajout regle
        Dim enteteODOC As DOCENTETE
        Dim rchk As DevExpress.XtraEditors.CheckEdit = TryCast(sender, DevExpress.XtraEditors.CheckEdit)
        Try
            If Not IsNothing(GrvCommande.GetFocusedRowCellValue(coldoe_code)) Then
                enteteODOC = UnitOfWork1.FindObject(Of DOCENTETE)(New DevExpress.Data.Filtering.BinaryOperator("doe_code", GrvCommande.GetFocusedRowCellValue(coldoe_code)))
                If Not IsNothing(enteteODOC) Then
                    enteteODOC.doe_regle = rchk.Checked
                    UnitOfWork1.CommitChanges()
                End If
            End If
        Catch ex As Exception
            Call Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub
End Class
