' Builds, previews, prints, exports to PDF or hands to a mail dialog the documents and article
' lists of the order data. The layout comes either from a stored edition (repx) or from a report
' class built into the program. ImprimerDocument and ImprimerMultiDocument read the first DOSSIER
' and use its dos_editionRepx flag to pick the repx functions or the built-in ones. Each route
' gets an XtraReport, fills its company parameters with getParamEntete, adjusts bands and
' subreports with optionControle, binds an XPO collection as DataSource, then outputs it. Work
' runs in the caller's UnitOfWork; errors go to LogMsg and become False or an empty result.
#Region "Imports"

Imports System.Data.SqlClient
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraDataProcessing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports System.Math

#End Region

Namespace Ralnono.Core
''' <summary>
''' Only Shared members and no fields, so nothing is kept between calls. All state travels through
''' the UnitOfWork, the DOSSIER, the EDITION and the XtraReport passed as arguments.
''' </summary>
Public Class Imprimer

#Region "Manage XtraReport"

    ''' <summary>
    ''' Turns an EDITION row into a loaded report layout, or Nothing when no layout can be found or
    ''' loading fails. Every repx path calls this and treats Nothing as "no repx file" before going
    ''' further.
    ''' </summary>
    Public Shared Function getXtraReport(oEdition As ZenvaLin.ORDER.EDITION) As XtraReport
        Dim monReport As XtraReport = Nothing
        Try
            ' A stored file code takes priority over the path. For fic_code 12, the layout is read
            ' from GlobHashFichier("E12") and edi_cheminFichier is never looked at. Only a code of
            ' 0 or less falls back to the file system.
            If oEdition.fic_code > 0 Then
                monReport = XtraReport.FromStream(GlobHashFichier("E" & oEdition.fic_code), True)
                Return monReport
            Else
                ' The path is checked before loading, so a missing file returns Nothing quietly.
                ' Only a file that exists but fails to load reaches the Catch.
                If IO.File.Exists(oEdition.edi_cheminFichier) Then
                    monReport = XtraReport.FromFile(oEdition.edi_cheminFichier, True)
                    Return monReport
                Else
                    Return Nothing
                End If
            End If

        Catch ex As Exception
            ' Any load failure is logged and mapped to Nothing, so callers only need the Nothing
            ' check and never see the exception.
            LogMsg(ex)
            Return Nothing
        End Try

    End Function

#End Region

#Region "LApage "

#End Region

#Region "Multi Document"
    ''' <summary>
    ''' Entry point for printing several pieces at once. It reads the dossier and hands the list of
    ''' piece codes to the repx or the built-in multi-piece printer. The result is False only when
    ''' no dossier exists or an exception is caught here.
    ''' </summary>
    Public Shared Function ImprimerMultiDocument(UnitOfWork1 As UnitOfWork, ByVal m_typedoc As Integer, ByVal CodePiece As Integer, ByVal envoiMail As Boolean, ByVal m_ListeCodePiece As ArrayList, ByVal nomEdition As String, ByVal fen As XtraForm, Optional ByVal cheminPDF As String = "", Optional ByVal ImpressionDirecte As Boolean = False) As Boolean
        ' The criterion "1=1" matches every row, so whichever DOSSIER the store returns first is
        ' used as the dossier of the whole run.
        Dim oDossier As ZenvaLin.ORDER.DOSSIER = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOSSIER)(CriteriaOperator.Parse("1=1"))
        Try
            If IsNothing(oDossier) = False Then
                ' dos_editionRepx picks stored editions over built-in report classes. Only the
                ' repx branch receives ImpressionDirecte; the built-in branch always previews or
                ' exports.
                If oDossier.dos_editionRepx Then
                    ImprimeRepxMulti(UnitOfWork1, oDossier, m_typedoc, nomEdition, m_ListeCodePiece, fen, cheminPDF, ImpressionDirecte)
                Else
                    ImprimeMultiReport(UnitOfWork1, oDossier, m_typedoc, m_ListeCodePiece, nomEdition, fen, cheminPDF)
                End If
            Else
                XtraMessageBox.Show("Aucun dossier reconnu", "Envoi par mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prints a list of pieces with one stored edition. With edi_Multi set, each piece is rendered
    ''' on its own and the pages are merged into one report. Without it, a single report is bound to
    ''' the lines of all the pieces. It closes the wait form of fen on every return path it takes,
    ''' including errors.
    ''' </summary>
    Public Shared Function ImprimeRepxMulti(ByVal uow As UnitOfWork, odoss As DOSSIER, m_typedoc As Integer, ByVal nomEdition As String, ByVal listeCodePiece As ArrayList, ByVal fen As XtraForm, Optional ByVal cheminPDF As String = "", Optional ByVal ImpressionDirecte As Boolean = False) As Boolean
        Dim monReport As XtraReport = Nothing
        Try
            ' The first lookup also matches edi_user against the machine name, so a workstation
            ' can hold its own variant of an edition under the same type, weight flag and name.
            Dim oEdition As EDITION = uow.FindObject(Of EDITION)(CriteriaOperator.And(
                                    New BinaryOperator("edi_typeEdition", m_typedoc),
                                    New BinaryOperator("edi_poid", odoss.dos_gestionPoids),
                                    New BinaryOperator("edi_nomEdition", nomEdition),
                                    New BinaryOperator("edi_user", System.Environment.MachineName)
                                                ))
            If IsNothing(oEdition) Then
                ' Fallback without the machine filter. Any edition of that type, weight flag and
                ' name is then accepted, so a workstation without its own variant still prints.
                oEdition = uow.FindObject(Of EDITION)(CriteriaOperator.And(
                             New BinaryOperator("edi_typeEdition", m_typedoc),
                             New BinaryOperator("edi_poid", odoss.dos_gestionPoids),
                             New BinaryOperator("edi_nomEdition", nomEdition)
                                         ))

            End If
            If IsNothing(oEdition) = False Then
                Dim NewXtraReport As New XtraReport
                ' edi_Multi decides between one render per piece, with pages concatenated into
                ' NewXtraReport, and a single render over all pieces at once.
                If oEdition.edi_Multi Then
                    If listeCodePiece.Count > 0 Then
                        Dim criteria As CriteriaOperator = New InOperator("doe_code!Key", listeCodePiece)
                        ' For type 40 the layout is loaded once, before the loop, because every
                        ' piece only adds cloned lines to ListeOfObjetsToPrint. That single report
                        ' is rendered after the loop.
                        If oEdition.edi_typeEdition = 40 Then
                            monReport = getXtraReport(oEdition)
                            If IsNothing(monReport) Then
                                waitForm.CloseWait(fen)
                                XtraMessageBox.Show("Aucun fichier repx trouvé.", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return False
                            End If
                        End If
                        If IsNothing(odoss) = False Then
                            Dim ListeOfObjetsToPrint As New ArrayList()
                            ' Label copies are made in a unit of work of their own that is never
                            ' committed, so the commits on uow (majMontantHT of the next piece)
                            ' do not save them as new lines.
                            Dim uowEtiquettes As UnitOfWork = If(oEdition.edi_typeEdition = 40, New UnitOfWork(uow.DataLayer), Nothing)
                            Dim oDocEntete As DOCENTETE
                            ' Piece codes that match no DOCENTETE are skipped silently, so the
                            ' output can hold fewer pieces than the list.
                            For Each codePiece As Integer In listeCodePiece

                                oDocEntete = uow.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", codePiece))
                                If oDocEntete IsNot Nothing Then
                                    ' The header amounts are refreshed before the lines are read
                                    ' and the report is rendered, so the printed totals match the
                                    ' current lines.
                                    oDocEntete.majMontantHT(uow)

                                    If oEdition.edi_typeEdition <> 40 Then
                                        ' Other types reload the layout for every piece. Each
                                        ' piece is then rendered from a fresh report whose
                                        ' parameters and subreports are set only for that piece,
                                        ' before its pages are copied out.
                                        monReport = getXtraReport(oEdition)
                                        If IsNothing(monReport) Then
                                            waitForm.CloseWait(fen)
                                            XtraMessageBox.Show("Aucun fichier repx trouvé.", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            Return False
                                        End If
                                    End If


                                    ' The header block takes the contact data of the piece's own
                                    ' site when the dossier allows it (see getParamEntete).
                                    getParamEntete(uow, odoss, "", oDocEntete.doe_site, monReport)
                                    optionControle(uow, monReport, odoss, m_typedoc, oDocEntete)
                                    Dim xpcollLigne As XPCollection(Of DOCLIGNE)
                                    ' edi_autorizeQteZero keeps every line of the piece. Otherwise
                                    ' only lines whose quantity is not 0 are kept, so negative
                                    ' quantities still print.
                                    If oEdition.edi_autorizeQteZero = True Then
                                        xpcollLigne = New XPCollection(Of DOCLIGNE)(uow, CriteriaOperator.And(
                                                                                       New BinaryOperator("doe_code", codePiece)))
                                    Else
                                        xpcollLigne = New XPCollection(Of DOCLIGNE)(uow, CriteriaOperator.And(
                                                                              New BinaryOperator("doe_code", codePiece),
                                                                              New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual)
                                                                              ))
                                    End If
                                    ' A piece whose filter leaves no line adds neither pages nor
                                    ' labels.
                                    If xpcollLigne.Count > 0 Then
                                        If oEdition.edi_typeEdition = 40 Then
                                            Debug.Print(oDocEntete.doe_piece & " nbEtiquette: " & oDocEntete.doe_nbEtiquette)
                                            ' Label count rule: the piece's own doe_nbEtiquette if
                                            ' above 0, else the dossier's soc_nbEtiquette if above
                                            ' 0, else 1. For example, 0 on the piece and 3 on the
                                            ' dossier gives 3 copies.
                                            If oDocEntete.doe_nbEtiquette <= 0 Then
                                                oDocEntete.doe_nbEtiquette = odoss.soc_nbEtiquette
                                                If oDocEntete.doe_nbEtiquette <= 0 Then
                                                    oDocEntete.doe_nbEtiquette = 1
                                                End If
                                            End If
                                            ' Each copy repeats every kept line. A piece with 2
                                            ' lines and 3 labels adds 6 clones, in copy order:
                                            ' copy 1 with both lines, then copy 2, then copy 3.
                                            For index = 1 To oDocEntete.doe_nbEtiquette
                                                For Each oDocLigne As DOCLIGNE In xpcollLigne
                                                    ' The line is fetched again by its key inside
                                                    ' uowEtiquettes before cloning, so the clone belongs
                                                    ' to that separate unit of work and not to uow.
                                                    Dim oDocLigneClone As DOCLIGNE = uowEtiquettes.GetObjectByKey(Of DOCLIGNE)(oDocLigne.dol_code).clone()
                                                    ' The tag joins the piece number and the copy index.
                                                    ' Piece P12 gives P12_1, P12_2 and so on, which lets
                                                    ' the layout tell the copies apart.
                                                    oDocLigneClone.tagEdition = oDocEntete.doe_piece & "_" & index.ToString
                                                    Debug.Print(oDocEntete.doe_piece & " " & oDocLigne.dol_designation & " " & oDocLigne.tagEdition)
                                                    ListeOfObjetsToPrint.Add(oDocLigneClone)
                                                Next
                                            Next
                                        Else

                                            ' The collection is bound and rendered at once, and
                                            ' the resulting pages are appended to NewXtraReport
                                            ' before the next piece replaces monReport.
                                            monReport.DataSource = xpcollLigne

                                            monReport.CreateDocument()

                                            NewXtraReport.Pages.AddRange(monReport.Pages)

                                        End If
                                    End If
                                End If

                            Next

                            ' All labels of all pieces are rendered in one pass here, after the
                            ' loop, from the clones gathered above.
                            If oEdition.edi_typeEdition = 40 Then
                                monReport.DataSource = ListeOfObjetsToPrint
                                monReport.CreateDocument()
                                ' The unit of work that owns the clones is released only after
                                ' CreateDocument has read them.
                                uowEtiquettes.Dispose()


                                NewXtraReport.Pages.AddRange(monReport.Pages)
                            End If


                            ' A dossier printer name overrides the default printer, for both Print
                            ' and preview.
                            If String.IsNullOrEmpty(odoss.soc_imprimanteWeb) = False Then

                                NewXtraReport.PrinterName = odoss.soc_imprimanteWeb

                            End If
                            ' Without a PDF path, the merged report is printed directly or
                            ' previewed. With a path, it is always written there as PDF and, when
                            ' ImpressionDirecte is set, printed as well.
                            If String.IsNullOrEmpty(cheminPDF) Then
                                If ImpressionDirecte Then
                                    NewXtraReport.Print()
                                Else
                                    NewXtraReport.ShowRibbonPreview()
                                End If
                            Else
                                NewXtraReport.ExportToPdf(cheminPDF)
                                If ImpressionDirecte Then
                                    NewXtraReport.Print()
                                End If
                            End If
                            ' The wait form is closed here only after output; a failure while
                            ' closing is retried once and logged rather than turned into a False
                            ' result.
                            Try
                                waitForm.CloseWait(fen)

                            Catch ex As Exception


                                waitForm.CloseWait(fen)
                                LogMsg(ex)
                            End Try

                        End If
                    End If
                Else
                    ' Single-render branch: one layout and one collection cover every piece in the
                    ' list, selected through the XPO "doe_code!Key" reference key.
                    If listeCodePiece.Count > 0 Then
                        monReport = getXtraReport(oEdition)

                        If IsNothing(monReport) Then
                            waitForm.CloseWait(fen)
                            XtraMessageBox.Show("Aucun fichier repx trouvé.", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        End If
                        If IsNothing(odoss) = False Then

                            ' No site is passed, so the header always uses the dossier's own
                            ' contact data, whatever the sites of the pieces.
                            getParamEntete(uow, odoss, "", Nothing, monReport)

                            Dim xpcollLigne As XPCollection(Of DOCLIGNE) = New XPCollection(Of DOCLIGNE)(uow)

                            ' Same quantity rule as the per-piece branch. Zero-quantity lines are
                            ' kept only when the edition allows them.
                            If oEdition.edi_autorizeQteZero Then
                                xpcollLigne.Criteria = CriteriaOperator.And(
                                       New InOperator("doe_code!Key", listeCodePiece))
                            Else
                                xpcollLigne.Criteria = CriteriaOperator.And(
                                       New InOperator("doe_code!Key", listeCodePiece),
                                           New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual)
                                       )
                            End If
                            If String.IsNullOrEmpty(odoss.soc_imprimanteWeb) = False Then

                                monReport.PrinterName = odoss.soc_imprimanteWeb

                            End If

                            ' The collection is filtered lazily, so the lines are loaded when
                            ' CreateDocument reads them.
                            monReport.DataSource = xpcollLigne
                            monReport.CreateDocument()
                            If ImpressionDirecte Then
                                monReport.Print()
                            Else

                                monReport.ShowRibbonPreview()
                            End If

                            waitForm.CloseWait(fen)

                        End If

                    End If
                End If
            Else
                ' Reached when neither the machine-specific nor the generic lookup found an
                ' edition.
                waitForm.CloseWait(fen)
                XtraMessageBox.Show("Aucune Edition repx trouvée. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True
        Catch ex As Exception
            waitForm.CloseWait(fen)
            LogMsg(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prints several pieces with the report classes built into the program. It makes one new
    ''' report per piece, fills and renders it, appends its pages to NewXtraReport, and finally
    ''' previews the result or writes it to cheminPDF.
    ''' </summary>
    Public Shared Function ImprimeMultiReport(UnitOfWork1 As UnitOfWork, odoss As DOSSIER, m_typedoc As Integer, ByVal listeCodePiece As ArrayList, ByVal nomEdition As String, ByVal fen As XtraForm, Optional cheminPDF As String = "") As Boolean
        ' One collection is shared by all pieces. Only its Criteria changes per piece, which is
        ' why each report must render before the loop moves on.
        Dim xpcollLigne As XPCollection(Of DOCLIGNE) = New XPCollection(Of DOCLIGNE)(UnitOfWork1)
        Dim titre As String = ""
        Dim Strentete As String = ""
        Dim monReport As XtraReport = Nothing
        Dim NewXtraReport As XtraReport
        Dim xpcollDoc As XPCollection(Of DOCENTETE) = New XPCollection(Of DOCENTETE)(UnitOfWork1)
        Try

            ' An empty list builds nothing and still returns True.
            If listeCodePiece.Count > 0 Then
                NewXtraReport = New XtraReport

                Dim oDocEntete As DOCENTETE
                For i As Integer = 0 To listeCodePiece.Count - 1
                    oDocEntete = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", listeCodePiece(i)))
                    If IsNothing(oDocEntete) = False Then
                        ' The type selects both the report class and the line filter. Types 50 and
                        ' 40 get no dol_imprimer condition, while types 30, 20 and 10 also require
                        ' dol_imprimer True.
                        Select Case m_typedoc

                            Case 50
                                monReport = New XrptCommandeEtiquette
                                ' Type 50 keeps every line of the piece, whatever its quantity.
                                xpcollLigne.Criteria = New BinaryOperator("doe_code", listeCodePiece(i))
                                getParamEntete(UnitOfWork1, odoss, "", oDocEntete.doe_site, monReport)
                                monReport.DataSource = xpcollLigne
                            Case 40

                                ' The exact edition name "Etiquette - 105mm-57mm" selects
                                ' XrptEtiquette; any other name falls back to XrptEtiquette1.
                                If nomEdition = "Etiquette - 105mm-57mm" Then
                                    monReport = New XrptEtiquette
                                Else
                                    monReport = New XrptEtiquette1
                                End If

                                xpcollLigne.Criteria = CriteriaOperator.And(
                                       New BinaryOperator("doe_code!Key", listeCodePiece(i)),
                                           New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual)
                                       )
                                getParamEntete(UnitOfWork1, odoss, "", oDocEntete.doe_site, monReport)
                                monReport.DataSource = xpcollLigne
                            Case 30

                                ' dos_gestionPoids picks between a class and its "_sansPoid" twin.
                                ' The same choice is repeated for types 20 and 10.
                                If odoss.dos_gestionPoids Then
                                    monReport = New XrptDevis(odoss)
                                Else
                                    monReport = New XrptDevis_sansPoid(odoss)
                                End If


                                xpcollLigne.Criteria = CriteriaOperator.And(
                                       New BinaryOperator("doe_code!Key", listeCodePiece(i)),
                                       New BinaryOperator("dol_imprimer", True),
                                           New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual)
                                       )
                                getParamEntete(UnitOfWork1, odoss, "", oDocEntete.doe_site, monReport)
                                monReport.DataSource = xpcollLigne

                            Case 20

                                If odoss.dos_gestionPoids Then
                                    monReport = New XrptCommande(odoss.soc_imprCodeBarre)
                                Else
                                    monReport = New XrptCommande_sansPoid(odoss.soc_imprCodeBarre)
                                End If


                                xpcollLigne.Criteria = CriteriaOperator.And(
                                        New BinaryOperator("doe_code!Key", listeCodePiece(i)),
                                        New BinaryOperator("dol_imprimer", True),
                                            New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual)
                                        )
                                getParamEntete(UnitOfWork1, odoss, "", oDocEntete.doe_site, monReport)
                                monReport.DataSource = xpcollLigne


                            Case 10

                                If odoss.dos_gestionPoids Then
                                    monReport = New XrptCommandeAchat(odoss.soc_imprCodeBarre)
                                Else
                                    monReport = New XrptCommandeAchat_sansPoid(odoss.soc_imprCodeBarre)
                                End If

                                xpcollLigne.Criteria = CriteriaOperator.And(
                                        New BinaryOperator("doe_code!Key", listeCodePiece(i)),
                                        New BinaryOperator("dol_imprimer", True),
                                            New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual)
                                        )
                                getParamEntete(UnitOfWork1, odoss, "", oDocEntete.doe_site, monReport)
                                monReport.DataSource = xpcollLigne

                        End Select


                        ' optionControle runs after the DataSource is set and before
                        ' CreateDocument, so band visibility and subreport sources are in place
                        ' when the pages are built.
                        optionControle(UnitOfWork1, monReport, odoss, m_typedoc, oDocEntete)
                        ' CreateDocument reads xpcollLigne with this piece's criteria; the next
                        ' iteration replaces that criteria, so rendering cannot be postponed.
                        monReport.CreateDocument()

                        ' The rendered pages are copied into the merged report, so the per-piece
                        ' report can be replaced on the next pass.
                        NewXtraReport.Pages.AddRange(monReport.Pages)
                    End If

                Next
                ' An empty cheminPDF means preview; otherwise the merged document is only
                ' exported, never shown.
                If String.IsNullOrEmpty(cheminPDF) Then
                    NewXtraReport.ShowRibbonPreview()
                Else
                    NewXtraReport.ExportToPdf(cheminPDF)
                End If

            End If
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function
#End Region

#Region "UnitOfWork"
    ''' <summary>
    ''' Main entry point for one piece or a preparation print. With repx editions, a Nothing piece
    ''' list goes to ImprimeRepx and a list goes to ImprimeRepxMulti. Without repx editions, the
    ''' document type picks a built-in report class, which ImprimeReport fills and outputs.
    ''' </summary>
    Public Shared Sub ImprimerDocument(UnitOfWork1 As UnitOfWork, ByVal m_typedoc As Integer, ByVal CodePiece As Integer, ByVal envoiMail As Boolean, imprimer As Boolean, ByVal m_ListeCodePiece As ArrayList, ByVal nomEdition As String, ByVal fen As XtraForm, filtrePrepa As CriteriaOperator, StrCritPrepa As String)
        Dim oDossier As ZenvaLin.ORDER.DOSSIER = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOSSIER)(CriteriaOperator.Parse("1=1"))
        Try
            If IsNothing(oDossier) = False Then
                If oDossier.dos_editionRepx Then
                    ' A Nothing list is the single-piece or filter-based case. An empty but
                    ' non-Nothing list still goes to the multi printer, which then prints nothing.
                    If IsNothing(m_ListeCodePiece) Then
                        ImprimeRepx(UnitOfWork1, oDossier, m_typedoc, CodePiece, envoiMail, imprimer, nomEdition, fen, filtrePrepa, StrCritPrepa)
                    Else
                        ' The multi route is called without PDF path or direct-print flag, so it
                        ' always ends in a ribbon preview.
                        ImprimeRepxMulti(UnitOfWork1, oDossier, m_typedoc, nomEdition, m_ListeCodePiece, fen)
                    End If
                Else
                    ' Each built-in case builds the report object and passes it to ImprimeReport,
                    ' which does the filtering, options and output.
                    Select Case m_typedoc
                        Case 30

                            If oDossier.dos_gestionPoids Then
                                Dim monReport As New XrptDevis(oDossier)
                                ImprimeReport(UnitOfWork1, oDossier, m_typedoc, CodePiece, monReport, envoiMail, imprimer, fen)
                            Else
                                Dim monReport As New XrptDevis_sansPoid(oDossier)
                                ImprimeReport(UnitOfWork1, oDossier, m_typedoc, CodePiece, monReport, envoiMail, imprimer, fen)
                            End If


                        Case 20
                            If oDossier.dos_gestionPoids Then
                                Dim monReport As New XrptCommande(oDossier.soc_imprCodeBarre)
                                ImprimeReport(UnitOfWork1, oDossier, m_typedoc, CodePiece, monReport, envoiMail, imprimer, fen)
                            Else
                                Dim monReport As New XrptCommande_sansPoid(oDossier.soc_imprCodeBarre)
                                ImprimeReport(UnitOfWork1, oDossier, m_typedoc, CodePiece, monReport, envoiMail, imprimer, fen)
                            End If

                        Case 10
                            If oDossier.dos_gestionPoids Then
                                Dim monReport As New XrptCommandeAchat(oDossier.soc_imprCodeBarre)
                                ImprimeReport(UnitOfWork1, oDossier, m_typedoc, CodePiece, monReport, envoiMail, imprimer, fen)
                            Else
                                Dim monReport As New XrptCommandeAchat_sansPoid(oDossier.soc_imprCodeBarre)
                                ImprimeReport(UnitOfWork1, oDossier, m_typedoc, CodePiece, monReport, envoiMail, imprimer, fen)
                            End If

                        ' Type 40 has an empty case: it neither prints nor shows the Case Else
                        ' message.
                        Case 40
                        Case 50
                            Dim monReport As New XrptCommandeEtiquette
                            ImprimeReport(UnitOfWork1, oDossier, m_typedoc, CodePiece, monReport, envoiMail, imprimer, fen)
                        ' Any type without a built-in report shows its number to the user; no
                        ' report is built.
                        Case Else

                            waitForm.CloseWait(fen)
                            XtraMessageBox.Show("Aucune édition pour le type N° " & m_typedoc, "Edition", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                End If
            Else
                waitForm.CloseWait(fen)
                XtraMessageBox.Show("Aucun dossier reconnu", "Edition", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            waitForm.CloseWait(fen)
            LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints one piece, or a filtered set of lines when codePiece is 0, through a stored edition.
    ''' It picks the edition (asking the user when several fit a mail or print request), loads its
    ''' layout, binds lines, label clones or recipe rows, and then mails, prints or previews. Its
    ''' result is True when output was started, and False on any missing edition, layout, piece or
    ''' data.
    ''' </summary>
    Public Shared Function ImprimeRepx(UnitOfWork1 As UnitOfWork, odoss As ZenvaLin.ORDER.DOSSIER, ByVal m_typedoc As Integer, ByVal codePiece As Integer, ByVal envoiMail As Boolean, ByVal imprimer As Boolean, ByVal nomEdition As String, ByVal fen As XtraForm, filtrePrepa As CriteriaOperator, ByVal strCritPrepa As String) As Boolean
        Dim xpcollEditions As XPCollection(Of ZenvaLin.ORDER.EDITION) = New XPCollection(Of ZenvaLin.ORDER.EDITION)(UnitOfWork1)
        Dim xpcollLigne As XPCollection(Of DOCLIGNE) = New XPCollection(Of DOCLIGNE)(UnitOfWork1)
        Dim monReport As XtraReport
        Dim strTitreDoc As String = ""
        Dim oTypeDoc As DOCTYPE
        Dim oEdition As EDITION
        Dim titre As String = ""

        Dim exportOptions As ExportOptions
        Dim printingSystem As PrintingSystemBase
        Dim EnvoiMailOK As Boolean = False
        Dim crit As CriteriaOperator = Nothing
        Dim nbEtiquette = 1
        Dim oDocEntete As DOCENTETE = Nothing
        Dim oListEntete As ArrayList = New ArrayList

        Try

            ' The document type gives the title prefix used in export file names and mail
            ' subjects. Title "X" gives "X n° "; an unknown type gives just "n° ".
            oTypeDoc = UnitOfWork1.FindObject(Of DOCTYPE)(New BinaryOperator("dot_code", m_typedoc))

            If IsNothing(oTypeDoc) = False Then
                strTitreDoc = oTypeDoc.dot_titre & " n° "
            Else
                strTitreDoc = "n° "
            End If
            Dim oDocLigneClone As DOCLIGNE

            Dim listeTypeEdi As ArrayList = New ArrayList
            ' A positive type restricts editions to that type. A type of 0 or below accepts any of
            ' the six preparation types of SuiviProdEnum.TypeDoc, which is the list the selection
            ' dialog also receives.
            If m_typedoc > 0 Then
                listeTypeEdi.Add(m_typedoc)
                crit = New BinaryOperator("edi_typeEdition", m_typedoc)
            Else
                listeTypeEdi.Add(SuiviProdEnum.TypeDoc.PreparationArticle)
                listeTypeEdi.Add(SuiviProdEnum.TypeDoc.PreparationCde)
                listeTypeEdi.Add(SuiviProdEnum.TypeDoc.PreparationClient)
                listeTypeEdi.Add(SuiviProdEnum.TypeDoc.PreparationBarquette)
                listeTypeEdi.Add(SuiviProdEnum.TypeDoc.PreparationLabo)
                listeTypeEdi.Add(SuiviProdEnum.TypeDoc.PreparationRecette)
                crit = New InOperator("edi_typeEdition", listeTypeEdi)
            End If

            ' For mail or print, the edition name is ignored and editions are searched only by
            ' type and weight flag. Otherwise nomEdition must match.
            If envoiMail Or imprimer Then
                xpcollEditions.Criteria = CriteriaOperator.And(
                                       crit,
                                       New BinaryOperator("edi_poid", odoss.dos_gestionPoids),
                                       New BinaryOperator("edi_user", System.Environment.MachineName)
                                           )
                ' Machine-specific editions are preferred; only when none exists does the search
                ' widen to all machines.
                If xpcollEditions.Count = 0 Then
                    xpcollEditions.Criteria = CriteriaOperator.And(
                                       crit,
                                       New BinaryOperator("edi_poid", odoss.dos_gestionPoids)
                                           )
                End If
                ' When several editions fit, the wait form is closed so the selection dialog can
                ' be used, and it is reopened afterwards. Whatever the dialog leaves in oEdition,
                ' including Nothing, is used.
                If xpcollEditions.Count > 1 Then
                    waitForm.CloseWait(fen)
                    Dim frmPreview As XRUListeEditions = New XRUListeEditions(True, listeTypeEdi, odoss.dos_gestionPoids)
                    frmPreview.StartPosition = FormStartPosition.CenterScreen
                    frmPreview.ShowDialog()

                    oEdition = frmPreview.oEdition
                    waitForm.ShowWait(fen, "Impression du document")
                ElseIf xpcollEditions.Count = 1 Then
                    ' The single match is read again by edi_code through FindObject, so oEdition
                    ' comes from the unit of work's own lookup rather than from the collection.
                    oEdition = UnitOfWork1.FindObject(Of EDITION)(New BinaryOperator("edi_code", xpcollEditions(0).edi_code))
                Else
                    oEdition = Nothing
                End If
            Else
                ' Preview path: same machine-first, then generic, lookup as ImprimeRepxMulti, with
                ' the name included.
                oEdition = UnitOfWork1.FindObject(Of EDITION)(CriteriaOperator.And(
                                   crit,
                                   New BinaryOperator("edi_poid", odoss.dos_gestionPoids),
                                   New BinaryOperator("edi_nomEdition", nomEdition),
                                   New BinaryOperator("edi_user", System.Environment.MachineName)
                                           ))
                If IsNothing(oEdition) Then
                    oEdition = UnitOfWork1.FindObject(Of EDITION)(CriteriaOperator.And(
                                   crit,
                                   New BinaryOperator("edi_poid", odoss.dos_gestionPoids),
                                   New BinaryOperator("edi_nomEdition", nomEdition)
                                           ))
                End If
            End If

            If IsNothing(oEdition) = False Then
                ' The chosen edition's own type replaces the requested one, so a call with type 0
                ' continues with the concrete preparation type in optionControle and reportMail.
                m_typedoc = oEdition.edi_typeEdition
                monReport = getXtraReport(oEdition)
                If IsNothing(monReport) Then
                    waitForm.CloseWait(fen)
                    XtraMessageBox.Show("Aucun fichier repx trouvé.", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' A positive codePiece prints that piece's lines; otherwise filtrePrepa from the
                ' caller decides which lines are printed.
                If codePiece > 0 Then

                    oDocEntete = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", codePiece))
                    If IsNothing(oDocEntete) = False Then
                        ' Header amounts are refreshed before options and parameters read the
                        ' piece.
                        oDocEntete.majMontantHT(UnitOfWork1)
                        If IsNothing(odoss) = False Then
                            optionControle(UnitOfWork1, monReport, odoss, m_typedoc, oDocEntete)
                            getParamEntete(UnitOfWork1, odoss, strCritPrepa, oDocEntete.doe_site, monReport)
                        End If
                        ' Here the quantity rule uses Greater than 0, so without
                        ' edi_autorizeQteZero negative lines are dropped as well as zero ones.
                        ' Both variants require dol_imprimer True.
                        If oEdition.edi_autorizeQteZero Then
                            xpcollLigne.Criteria = CriteriaOperator.And(
                               New BinaryOperator("doe_code", oDocEntete.doe_code),
                               New BinaryOperator("dol_imprimer", True))
                        Else
                            xpcollLigne.Criteria = CriteriaOperator.And(
                               New BinaryOperator("doe_code", oDocEntete.doe_code),
                               New BinaryOperator("dol_imprimer", True),
                               New BinaryOperator("dol_quantite", 0, BinaryOperatorType.Greater))
                        End If

                        ' When the save directory exists, exports started from the preview go
                        ' straight into it. The file is named title plus piece number, and no
                        ' options dialog or post-export action follows.
                        If System.IO.Directory.Exists(odoss.soc_repertoireSauvEdition) Then
                            printingSystem = monReport.PrintingSystem
                            exportOptions = printingSystem.ExportOptions
                            exportOptions.PrintPreview.ActionAfterExport = ActionAfterExport.None
                            exportOptions.PrintPreview.DefaultDirectory = odoss.soc_repertoireSauvEdition
                            exportOptions.PrintPreview.DefaultFileName = strTitreDoc & oDocEntete.doe_piece
                            exportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
                            exportOptions.PrintPreview.ShowOptionsBeforeExport = False

                        End If
                    Else
                        waitForm.CloseWait(fen)
                        XtraMessageBox.Show("Aucune Commande trouvée. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False

                    End If
                Else
                    If oEdition.edi_autorizeQteZero Then
                    Else
                        ' Unless the edition allows zero quantities, the caller's filter is
                        ' narrowed to lines whose quantity is not 0. The same narrowed filter is
                        ' later reused for the recipe view.
                        filtrePrepa = CriteriaOperator.And(filtrePrepa, New BinaryOperator("dol_quantite", 0, BinaryOperatorType.NotEqual))
                    End If

                    xpcollLigne.Criteria = filtrePrepa

                    ' For type 40, every line of the filter is cloned as many times as its own
                    ' header asks. Lines from different pieces therefore get different counts.
                    If oEdition.edi_typeEdition = 40 Then

                        If xpcollLigne.Count > 0 Then
                            For Each oDocLigne As DOCLIGNE In xpcollLigne
                                If IsNothing(oDocLigne.doe_code) = False Then

                                    Debug.Print(oDocLigne.doe_piece & " nbEtiquette: " & oDocLigne.doe_code.doe_nbEtiquette)
                                    ' Same fallback as the multi path: the header count, else the
                                    ' dossier's soc_nbEtiquette, else 1. A header with 2 gives 2
                                    ' copies even if the dossier says 5.
                                    nbEtiquette = oDocLigne.doe_code.doe_nbEtiquette
                                    If nbEtiquette <= 0 Then
                                        nbEtiquette = odoss.soc_nbEtiquette
                                        If nbEtiquette <= 0 Then
                                            nbEtiquette = 1
                                        End If
                                    End If

                                    For index = 1 To nbEtiquette


                                        ' Unlike ImprimeRepxMulti, the clone is made from the line
                                        ' as loaded in UnitOfWork1, not in a separate unit of
                                        ' work.
                                        oDocLigneClone = oDocLigne.Clone()
                                        oDocLigneClone.tagEdition = oDocLigne.doe_piece & "_" & index.ToString
                                        Debug.Print(oDocLigne.doe_piece & " " & oDocLigne.dol_designation & " " & oDocLigne.tagEdition)
                                        oListEntete.Add(oDocLigneClone)
                                    Next

                                End If
                            Next
                        End If
                    End If
                    ' In the filter case no single header is known, so oDocEntete is still Nothing
                    ' here. getParamEntete gets no site, so the dossier's own contact data is
                    ' used.
                    optionControle(UnitOfWork1, monReport, odoss, m_typedoc, oDocEntete)
                    getParamEntete(UnitOfWork1, odoss, strCritPrepa, Nothing, monReport)
                End If

                ' The data source is chosen by edition type: the label clones for 40, the
                ' VUE_PREPA_RECETTE view for 120, and the filtered lines otherwise. Each one stops
                ' with a message when it is empty.
                If oEdition.edi_typeEdition = 40 Then
                    If oListEntete.Count = 0 Then

                        waitForm.CloseWait(fen)
                        XtraMessageBox.Show("Aucune ligne trouvée. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    Else
                        monReport.DataSource = oListEntete
                    End If
                Else
                    ' Type 120 reads the recipe view with filtrePrepa, so that filter must use
                    ' field names valid for VUE_PREPA_RECETTE.
                    If oEdition.edi_typeEdition = 120 Then
                        Dim xpcollRecette As XPCollection(Of VUE_PREPA_RECETTE) = New XPCollection(Of VUE_PREPA_RECETTE)(UnitOfWork1, filtrePrepa)
                        If xpcollRecette.Count = 0 Then

                            waitForm.CloseWait(fen)
                            XtraMessageBox.Show("Aucune ligne trouvée. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        Else
                            monReport.DataSource = xpcollRecette
                        End If


                    Else
                        If xpcollLigne.Count = 0 Then

                            waitForm.CloseWait(fen)
                            XtraMessageBox.Show("Aucune ligne trouvée. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return False
                        Else
                            monReport.DataSource = xpcollLigne
                        End If
                    End If
                End If

                ' Mail takes priority over print. reportMail renders and exports the report
                ' itself, so CreateAndFormalizeDocument is not called on this path.
                If envoiMail Then
                    EnvoiMailOK = reportMail(UnitOfWork1, oDocEntete, odoss, monReport, strTitreDoc, m_typedoc, fen)
                    waitForm.CloseWait(fen)
                    Return EnvoiMailOK
                Else
                    ' Print goes through ReportPrintTool's print dialog; otherwise the ribbon
                    ' preview is shown. Both render through CreateAndFormalizeDocument, which
                    ' applies the page-width scaling.
                    If imprimer Then
                        CreateAndFormalizeDocument(monReport)
                        Dim reportTool As New ReportPrintTool(monReport, False)
                        reportTool.PrintDialog()
                        waitForm.CloseWait(fen)
                        Return True
                    Else
                        CreateAndFormalizeDocument(monReport)
                        monReport.ShowRibbonPreview()
                        waitForm.CloseWait(fen)
                        Return True
                    End If

                End If

            Else
                waitForm.CloseWait(fen)
                XtraMessageBox.Show("Aucune Edition repx trouvée. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            waitForm.CloseWait(fen)
            LogMsg(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Renders a report and applies its page-width scaling. The report parameter
    ''' ParamPageMiseEchelle gives the number of pages the content must fit across; 0 or a missing
    ''' parameter means no scaling. The function declares no return type and assigns no value, so
    ''' callers only use its effect on xrpt.
    ''' </summary>
    Public Shared Function CreateAndFormalizeDocument(xrpt As XtraReport)
        Dim m_MiseEchelle As Integer = 0
        If IsNothing(xrpt.Parameters("ParamPageMiseEchelle")) = False Then
            m_MiseEchelle = CType(xrpt.Parameters("ParamPageMiseEchelle").Value, Integer)
        End If

        ' For example, ParamPageMiseEchelle = 1 renders with CreateDocument(False) and then sets
        ' AutoFitToPagesWidth to 1, fitting the content to one page wide; 0 takes the plain
        ' CreateDocument call.
        If m_MiseEchelle = 0 Then
            xrpt.CreateDocument()
        Else
            xrpt.CreateDocument(False)
            xrpt.PrintingSystem.Document.AutoFitToPagesWidth = m_MiseEchelle
        End If
    End Function
    ''' <summary>
    ''' Fills and outputs a built-in report for one piece: header parameters, line data, options,
    ''' export defaults, and then mail, print dialog or preview. It returns False when the dossier
    ''' or piece is missing or an exception is caught.
    ''' </summary>
    Public Shared Function ImprimeReport(UnitOfWork1 As UnitOfWork, odoss As DOSSIER, ByVal m_typedoc As Integer, ByVal codePiece As Integer, ByVal xrpt As XtraReport, ByVal EnvoiMail As Boolean, ByVal imprimer As Boolean, ByVal fen As XtraForm) As Boolean
        Dim xpcollLigne As XPCollection(Of DOCLIGNE) = New XPCollection(Of DOCLIGNE)(UnitOfWork1)
        Dim strNomPdf As String = ""
        Dim oTypeDoc As DOCTYPE
        Dim strTitreDoc As String = ""
        Dim EnvoiMailOK As Boolean = False
        ' This lookup also requires the piece to carry type m_typedoc. Only when it does are its
        ' amounts refreshed, and this happens before the Try, outside its error handling.
        Dim oDocEntete As DOCENTETE = UnitOfWork1.FindObject(Of DOCENTETE)(CriteriaOperator.And(
                                                                           New BinaryOperator("dot_code", m_typedoc),
                                                                           New BinaryOperator("doe_code", codePiece)
                                                                               ))
        If oDocEntete IsNot Nothing Then oDocEntete.majMontantHT(UnitOfWork1)

        Try
            If IsNothing(odoss) = False Then
                ' The piece is read again by code alone, so printing goes ahead even when its type
                ' differs from m_typedoc; in that case the amounts are simply not refreshed.
                Dim oDocEnteteClt As DOCENTETE = UnitOfWork1.FindObject(Of DOCENTETE)(New BinaryOperator("doe_code", codePiece))
                If IsNothing(oDocEnteteClt) = False Then
                    getParamEntete(UnitOfWork1, odoss, "", oDocEnteteClt.doe_site, xrpt)
                    ' Only lines marked dol_imprimer with a quantity above 0 are printed; this
                    ' path has no setting for keeping zero quantities.
                    xpcollLigne.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code", oDocEnteteClt.doe_code),
                                                                   New BinaryOperator("dol_imprimer", True),
                                                                   New BinaryOperator("dol_quantite", 0, BinaryOperatorType.Greater))
                    xrpt.DataSource = xpcollLigne
                    optionControle(UnitOfWork1, xrpt, odoss, m_typedoc, oDocEnteteClt)

                    oTypeDoc = UnitOfWork1.FindObject(Of DOCTYPE)(New BinaryOperator("dot_code", m_typedoc))
                    If IsNothing(oTypeDoc) = False Then
                        strTitreDoc = oTypeDoc.dot_titre & " n° "
                    Else
                        strTitreDoc = "n° "
                    End If

                    ' Export defaults are set only when the save directory exists. The preview
                    ' then saves into it under title plus piece number, without dialogs.
                    If System.IO.Directory.Exists(odoss.soc_repertoireSauvEdition) Then
                        xrpt.ExportOptions.PrintPreview.ActionAfterExport = ActionAfterExport.None
                        xrpt.ExportOptions.PrintPreview.DefaultDirectory = odoss.soc_repertoireSauvEdition
                        xrpt.ExportOptions.PrintPreview.DefaultFileName = strTitreDoc & oDocEnteteClt.doe_piece
                        xrpt.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingDefaultPath
                        xrpt.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        ' The preview's mail export is pre-addressed to the client when the client
                        ' has an email; otherwise recipient fields are blanked, and the subject is
                        ' set in both cases.
                        If String.IsNullOrEmpty(oDocEnteteClt.doe_tiers.cli_email) = False Then
                            xrpt.ExportOptions.Email.RecipientAddress = oDocEnteteClt.doe_tiers.cli_email
                            xrpt.ExportOptions.Email.RecipientName = oDocEnteteClt.doe_tiers.cli_facintitule
                            xrpt.ExportOptions.Email.Subject = strTitreDoc & oDocEnteteClt.doe_piece
                        Else
                            xrpt.ExportOptions.Email.RecipientAddress = ""
                            xrpt.ExportOptions.Email.RecipientName = ""
                            xrpt.ExportOptions.Email.Subject = strTitreDoc & oDocEnteteClt.doe_piece
                        End If
                    End If
                    Dim clt_factintitule As String = ""
                    Dim soc_email As String = ""
                    Dim soc_RaisonSociale As String = ""
                    Dim strNomCommande As String = ""
                    Dim cheminEnvoiPDF As String = odoss.soc_repertoireSauvEdition & strTitreDoc & oDocEnteteClt.doe_piece & ".pdf"
                    Dim oList As ArrayList = New ArrayList
                    Dim oListFile As ArrayList = New ArrayList
                    ' Same output order as ImprimeRepx: mail first, then print dialog, else
                    ' preview, with the wait form closed after each.
                    If EnvoiMail Then
                        EnvoiMailOK = reportMail(UnitOfWork1, oDocEnteteClt, odoss, xrpt, strTitreDoc, m_typedoc, fen)
                        waitForm.CloseWait(fen)
                        Return EnvoiMailOK
                    Else
                        If imprimer Then
                            CreateAndFormalizeDocument(xrpt)
                            Dim reportTool As New ReportPrintTool(xrpt, False)
                            reportTool.PrintDialog()
                            waitForm.CloseWait(fen)
                            Return True
                        Else
                            CreateAndFormalizeDocument(xrpt)
                            xrpt.ShowRibbonPreview()
                            waitForm.CloseWait(fen)
                            Return True
                        End If
                    End If
                Else
                    waitForm.CloseWait(fen)
                    XtraMessageBox.Show("Le numéro de pièce n'existe pas. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Else
                waitForm.CloseWait(fen)
                XtraMessageBox.Show("Le dossier n'existe pas. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            waitForm.CloseWait(fen)
            LogMsg(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prints a set of articles through a stored edition of type m_typedoc. The edition is picked
    ''' like in ImprimeRepx, but without the weight flag, and filtreArt decides which ARTICLE rows
    ''' are bound. The output is always a ribbon preview, even when envoiMail was used to pick the
    ''' edition.
    ''' </summary>
    Public Shared Function ImprimerRepxArticle(UnitOfWork1 As UnitOfWork, ByVal m_typedoc As Integer, ByVal nomEdition As String, ByVal envoiMail As Boolean, ByVal fen As XtraForm, ByVal filtreArt As CriteriaOperator) As Boolean
        Dim crit As CriteriaOperator = Nothing
        Dim xpcollEditions As XPCollection(Of ZenvaLin.ORDER.EDITION) = New XPCollection(Of ZenvaLin.ORDER.EDITION)(UnitOfWork1)
        Dim oEdition As EDITION
        Dim monReport As XtraReport
        Dim xpcollArticle As XPCollection(Of ARTICLE) = New XPCollection(Of ARTICLE)(UnitOfWork1)
        Dim listeTypeEdi As ArrayList = New ArrayList
        Try
            listeTypeEdi.Add(m_typedoc)
            crit = New BinaryOperator("edi_typeEdition", m_typedoc)
            ' With envoiMail, the name is ignored, machine-specific editions are preferred, and
            ' the user chooses among several matches in XRUListeEditions. Without it, the edition
            ' is looked up by name.
            If envoiMail Then
                xpcollEditions.Criteria = CriteriaOperator.And(crit, New BinaryOperator("edi_user", System.Environment.MachineName))
                If xpcollEditions.Count = 0 Then
                    xpcollEditions.Criteria = crit
                End If
                If xpcollEditions.Count > 1 Then
                    waitForm.CloseWait(fen)

                    Dim frmPreview As XRUListeEditions = New XRUListeEditions(envoiMail, listeTypeEdi, False)
                    frmPreview.StartPosition = FormStartPosition.CenterScreen
                    frmPreview.ShowDialog()

                    oEdition = frmPreview.oEdition
                    waitForm.ShowWait(fen, "Impression des articles")

                ElseIf xpcollEditions.Count = 1 Then
                    oEdition = UnitOfWork1.FindObject(Of EDITION)(New BinaryOperator("edi_code", xpcollEditions(0).edi_code))
                Else
                    oEdition = Nothing
                End If
            Else
                oEdition = UnitOfWork1.FindObject(Of EDITION)(CriteriaOperator.And(
                                       crit,
                                       New BinaryOperator("edi_nomEdition", nomEdition),
                                       New BinaryOperator("edi_user", System.Environment.MachineName)
                                               ))
                If IsNothing(oEdition) Then
                    oEdition = UnitOfWork1.FindObject(Of EDITION)(CriteriaOperator.And(
                                       crit,
                                       New BinaryOperator("edi_nomEdition", nomEdition)
                                               ))
                End If
            End If
            If IsNothing(oEdition) = False Then
                m_typedoc = oEdition.edi_typeEdition
                monReport = getXtraReport(oEdition)

                ' The first dossier with dos_code of at least 1 supplies the header parameters;
                ' without such a dossier the report keeps its own defaults.
                Dim oDossier As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                If IsNothing(oDossier) = False Then
                    getParamEntete(UnitOfWork1, oDossier, "", Nothing, monReport)
                End If

                If IsNothing(monReport) Then
                    waitForm.CloseWait(fen)
                    XtraMessageBox.Show("Aucun fichier repx trouvé.", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' An empty article selection stops with a message instead of previewing an empty
                ' report.
                xpcollArticle.Criteria = filtreArt
                If xpcollArticle.Count = 0 Then
                    waitForm.CloseWait(fen)
                    XtraMessageBox.Show("Aucun Article trouvé. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                Else
                    monReport.DataSource = xpcollArticle
                End If

                monReport.CreateDocument()
                monReport.ShowRibbonPreview()
                waitForm.CloseWait(fen)
                Return True

            Else
                waitForm.CloseWait(fen)
                XtraMessageBox.Show("Aucune Edition repx trouvée. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

        Catch ex As Exception
            waitForm.CloseWait(fen)
            LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Previews articles with the built-in XrptFicheArticle class. Only filtreArt and fen affect
    ''' the result; an empty selection shows a message and returns without output.
    ''' </summary>
    Public Shared Sub ImprimerArticle(UnitOfWork1 As UnitOfWork, ByVal m_typedoc As Integer, ByVal nomEdition As String, ByVal envoiMail As Boolean, ByVal fen As XtraForm, ByVal filtreArt As CriteriaOperator)
        Dim xpcollArticle As XPCollection(Of ARTICLE) = New XPCollection(Of ARTICLE)(UnitOfWork1)
        Try

            Dim monReport As New XrptFicheArticle
            xpcollArticle.Criteria = filtreArt
            If xpcollArticle.Count = 0 Then

                waitForm.CloseWait(fen)
                XtraMessageBox.Show("Aucun Article trouvé. ", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                monReport.DataSource = xpcollArticle
            End If

            monReport.CreateDocument()
            monReport.ShowRibbonPreview()
            waitForm.CloseWait(fen)
            Exit Sub
        Catch ex As Exception
            waitForm.CloseWait(fen)
            LogMsg(ex)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Builds a multi-line company address block from the dossier. Empty phone, fax or mail values
    ''' drop their label too. For tel "01" and empty fax and mail, the result is address, two line
    ''' breaks, "Tél : 01", two line breaks and nothing more.
    ''' </summary>
    Public Shared Function getEditionAdresse(odossier As DOSSIER) As String
        Dim soc_adresse = odossier.soc_adresse + " - " + odossier.soc_cpville
        Dim soc_tel As String = "Tél : " + odossier.soc_tel
        Dim soc_fax As String = " - Fax : " + odossier.soc_fax
        Dim soc_email As String = "Email : " + odossier.soc_mail
        Dim strResult As String = ""
        Try
            If soc_adresse = "" Then
                soc_adresse = ""
            End If

            If odossier.soc_tel = "" Then
                soc_tel = ""
            End If

            If odossier.soc_fax = "" Then
                soc_fax = ""
            End If

            If odossier.soc_mail = "" Then
                soc_email = ""
            End If
            ' Phone and fax share one line, with the fax part carrying its own " - Fax : " prefix,
            ' and blank lines separate the three parts.
            strResult = soc_adresse + vbCrLf + vbCrLf + soc_tel + soc_fax + vbCrLf + vbCrLf + soc_email
            Return strResult
        Catch ex As Exception
            LogMsg(ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Copies company identity and formatting settings into the report's parameters, but only into
    ''' those the layout defines, so any layout can declare just the parameters it shows. The
    ''' contact data comes from the site or the dossier; the legal and formatting values always come
    ''' from the dossier. Errors are logged and leave the parameters set so far in place.
    ''' </summary>
    Public Shared Sub getParamEntete(uow As UnitOfWork, odoss As DOSSIER, ByVal StrCritPrepa As String, oSite As SITE, ByRef oReport As XtraReport)
        Dim strSoc_RaisonSociale As String = ""
        Dim strSoc_Adresse As String = ""
        Dim strSoc_CpVille As String = ""
        Dim strSoc_Tel As String = ""
        Dim strSoc_Fax As String = ""
        Dim strSoc_Mail As String = ""
        Dim strSoc_SiteInternet As String = ""
        Dim strSoc_CheminImage As String = ""
        Dim strAdresse As String = ""
        Try
            ' The site's data is used only when soc_afficheSite is on and a site is given; with
            ' the flag off, or with a Nothing site, the dossier's own data is used.
            If odoss.soc_afficheSite Then

                If IsNothing(oSite) = False Then

                    strSoc_RaisonSociale = oSite.sit_raisonsociale
                    strSoc_Adresse = oSite.sit_adresse
                    strSoc_CpVille = oSite.sit_cpville
                    strSoc_Tel = oSite.sit_tel
                    strSoc_Fax = oSite.sit_fax
                    strSoc_Mail = oSite.sit_mail
                    strSoc_SiteInternet = oSite.sit_siteinternet
                    strSoc_CheminImage = oSite.sit_CheminImage
                Else
                    strSoc_RaisonSociale = odoss.soc_raisonsociale
                    strSoc_Adresse = odoss.soc_adresse
                    strSoc_CpVille = odoss.soc_cpville
                    strSoc_Tel = odoss.soc_tel
                    strSoc_Fax = odoss.soc_fax
                    strSoc_Mail = odoss.soc_mail
                    strSoc_SiteInternet = odoss.soc_siteinternet
                    strSoc_CheminImage = odoss.soc_CheminImage
                End If
            Else
                strSoc_RaisonSociale = odoss.soc_raisonsociale
                strSoc_Adresse = odoss.soc_adresse
                strSoc_CpVille = odoss.soc_cpville
                strSoc_Tel = odoss.soc_tel
                strSoc_Fax = odoss.soc_fax
                strSoc_Mail = odoss.soc_mail
                strSoc_SiteInternet = odoss.soc_siteinternet
                strSoc_CheminImage = odoss.soc_CheminImage
            End If

            ' Unlike getEditionAdresse, no labels are added and empty parts are not removed.
            ' Address "1 rue A", city "75000 X", tel "01", fax "02" and mail "m" give "1 rue A -
            ' 75000 X", two line breaks, "0102", two line breaks, "m".
            strAdresse = strSoc_Adresse & " - " & strSoc_CpVille & vbCrLf & vbCrLf & strSoc_Tel & strSoc_Fax & vbCrLf & vbCrLf & strSoc_Mail

            ' Each parameter is looked up by name and skipped when the layout lacks it, so a
            ' layout with no parameters stays unchanged.
            If IsNothing(oReport.Parameters("ParamSociete")) = False Then
                oReport.Parameters("ParamSociete").Value = strSoc_RaisonSociale
            End If
            If IsNothing(oReport.Parameters("ParamAdresse")) = False Then
                oReport.Parameters("ParamAdresse").Value = strSoc_Adresse
            End If
            If IsNothing(oReport.Parameters("ParamCpVille")) = False Then
                oReport.Parameters("ParamCpVille").Value = strSoc_CpVille
            End If
            If IsNothing(oReport.Parameters("ParamTel")) = False Then
                oReport.Parameters("ParamTel").Value = strSoc_Tel

            End If
            If IsNothing(oReport.Parameters("ParamFax")) = False Then
                oReport.Parameters("ParamFax").Value = strSoc_Fax
            End If
            If IsNothing(oReport.Parameters("ParamMail")) = False Then
                oReport.Parameters("ParamMail").Value = strSoc_Mail
            End If
            If IsNothing(oReport.Parameters("ParamSiteInternet")) = False Then
                oReport.Parameters("ParamSiteInternet").Value = strSoc_SiteInternet
            End If

            ' The logo path is passed only when the file exists; otherwise ParamLogo keeps the
            ' value stored in the layout.
            If IO.File.Exists(strSoc_CheminImage) Then

                If IsNothing(oReport.Parameters("ParamLogo")) = False Then
                    oReport.Parameters("ParamLogo").Value = strSoc_CheminImage
                End If
            End If

            If IsNothing(oReport.Parameters("ParamNbrDecimal")) = False Then
                oReport.Parameters("ParamNbrDecimal").Value = odoss.soc_nbreDecimal
            End If

            If IsNothing(oReport.Parameters("ParamPiedPageVisible")) = False Then
                oReport.Parameters("ParamPiedPageVisible").Value = odoss.dos_gestionCartouchePied
            End If


            If IsNothing(oReport.Parameters("ParamStrAdresse")) = False Then
                oReport.Parameters("ParamStrAdresse").Value = strAdresse
            End If

            If IsNothing(oReport.Parameters("ParamCodeBarre")) = False Then
                oReport.Parameters("ParamCodeBarre").Value = odoss.soc_imprCodeBarre
            End If

            If IsNothing(oReport.Parameters("ParamZoneFacture")) = False Then
                oReport.Parameters("ParamZoneFacture").Value = odoss.soc_zoneFacture
            End If

            If IsNothing(oReport.Parameters("ParamIdent")) = False Then
                oReport.Parameters("ParamIdent").Value = odoss.soc_ident
            End If

            If IsNothing(oReport.Parameters("ParamCapital")) = False Then
                oReport.Parameters("ParamCapital").Value = odoss.soc_capital
            End If

            If IsNothing(oReport.Parameters("ParamDomBancaire")) = False Then
                oReport.Parameters("ParamDomBancaire").Value = odoss.soc_dombancaire
            End If

            If IsNothing(oReport.Parameters("ParamSiret")) = False Then
                oReport.Parameters("ParamSiret").Value = odoss.soc_siret
            End If

            If IsNothing(oReport.Parameters("ParamRCS")) = False Then
                oReport.Parameters("ParamRCS").Value = odoss.soc_rcs
            End If


            ' ParamCritere receives the caller's text describing the preparation filter; the
            ' single-piece and multi paths pass an empty string.
            If IsNothing(oReport.Parameters("ParamCritere")) = False Then
                oReport.Parameters("ParamCritere").Value = StrCritPrepa
            End If

        Catch ex As Exception
            LogMsg(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the article codes of a piece's top-level lines whose article is marked allergen.
    ''' optionControle uses this list to filter the allergen subreport.
    ''' </summary>
    Private Shared Function getListeArticleAllergene(UnitOfWork1 As UnitOfWork, numCde As Integer) As ArrayList

        Dim xpcollLigneCde As XPCollection(Of DOCLIGNE) = New XPCollection(Of DOCLIGNE)(UnitOfWork1)
        Dim listeArt As ArrayList = New ArrayList

        Try
            ' Only lines at component level 0 count, so components listed under a parent line are
            ' not checked. An article on two lines is added twice, which does not change an In
            ' filter.
            xpcollLigneCde.Criteria = CriteriaOperator.And(New BinaryOperator("doe_code!Key", numCde), New BinaryOperator("dol_niveaucomposant", 0))
            If xpcollLigneCde.Count > 0 Then
                For Each oDocLigne As DOCLIGNE In xpcollLigneCde
                    If oDocLigne.art_code.art_estAllergene = True Then
                        listeArt.Add(oDocLigne.art_code.art_code)
                    End If
                Next
            End If

            ' On an exception the codes gathered so far are returned, so the caller may get a
            ' partial list but never Nothing.
            Return listeArt
        Catch ex As Exception
            LogMsg(ex)
            Return listeArt
        End Try

    End Function
    ''' <summary>
    ''' Adjusts a report's bands and subreports to the dossier settings and the document type before
    ''' it is rendered. It walks every band and looks for fixed band, subband and control names;
    ''' layouts without those names are left as they are. Any exception is logged and ends the walk,
    ''' leaving later bands unchanged.
    ''' </summary>
    Public Shared Sub optionControle(uow As UnitOfWork, oReport As XtraReport, odoss As DOSSIER, m_typedoc As Integer, oDocEntete As DOCENTETE)
        ' A single ascending group on dol_code; it replaces the first grouping of "GroupHeader2"
        ' when per-type display is off.
        Dim GroupField1 As DevExpress.XtraReports.UI.GroupField = New DevExpress.XtraReports.UI.GroupField("dol_code", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)
        Dim listeArt As ArrayList = Nothing
        Dim CritAllerg As CriteriaOperator = Nothing
        Dim CritAccess As CriteriaOperator = Nothing
        Dim boolAccess As Boolean = False
        Dim sshtControl As XRControl = Nothing

        Try

            For Each item As Band In oReport.Bands

                ' Expand a group if the band is a group header band.
                If item.Name = "GroupHeader2" Then
                    ' With dos_afficheParType off, the band's first group field is replaced by the
                    ' dol_code group and the band is hidden. Since each line has its own dol_code,
                    ' every line forms its own group.
                    If odoss.dos_afficheParType = False Then
                        Dim band2 As GroupHeaderBand = CType(item, GroupHeaderBand)
                        If band2.GroupFields.Count > 0 Then
                            band2.GroupFields.Remove(band2.GroupFields(0))
                        End If
                        band2.GroupFields.Add(GroupField1)
                        band2.Visible = False
                    End If
                End If

                For Each subband As SubBand In item.SubBands

                    ' For types 10 and 20, SubBand4 and SubBand2 follow dos_gestionCartouchePied;
                    ' other types leave their layout visibility untouched.
                    If subband.Name = "SubBand4" Or subband.Name = "SubBand2" Then
                        If m_typedoc = 10 Or m_typedoc = 20 Then

                            If odoss.dos_gestionCartouchePied Then
                                subband.Visible = True
                            Else
                                subband.Visible = False
                            End If
                        End If
                    End If

                    ' For type 20 with accessories enabled, SubBand1 shows an accessory subreport
                    ' limited to rows created for the current Windows user. getAccessoire refills
                    ' those rows before the criteria is set.
                    If subband.Name = "SubBand1" Then
                        If m_typedoc = 20 Then
                            If odoss.dos_afficheAccessoire Then
                                subband.Visible = True
                                For Each controle As XRControl In subband.Controls
                                    If controle.Name = "XrSubAccessoire" Then
                                        ' getAccessoire deletes and rebuilds this user's
                                        ' ZTMP_ACCESSOIRE rows and commits each step; False means
                                        ' no accessory exists, and the subband is then hidden.
                                        boolAccess = getAccessoire(uow)
                                        If boolAccess = True Then
                                            CritAccess = New BinaryOperator("user_creation", System.Environment.UserName)
                                            Dim oSsEtatAcc As XrptSsEtatAccessoire = New XrptSsEtatAccessoire
                                            oSsEtatAcc.XpCollAccessoire.Criteria = CritAccess
                                            CType(controle, XRSubreport).ReportSource = oSsEtatAcc
                                        Else

                                            subband.Visible = False
                                        End If
                                    End If
                                Next
                            Else

                                subband.Visible = False
                            End If

                        End If

                    End If

                    ' SubBand2 gets the same accessory treatment through the XrSubAcc2 control.
                    ' Here, when no accessory exists, the band stays visible without a new source.
                    If subband.Name = "SubBand2" Then

                        If m_typedoc = 20 Then

                            If odoss.dos_afficheAccessoire Then
                                subband.Visible = True
                                For Each controle As XRControl In subband.Controls
                                    If controle.Name = "XrSubAcc2" Then
                                        boolAccess = getAccessoire(uow)
                                        If boolAccess = True Then
                                            CritAccess = New BinaryOperator("user_creation", System.Environment.UserName)
                                            Dim oSsEtatAcc As XrptSsEtatAccessoire = New XrptSsEtatAccessoire
                                            oSsEtatAcc.XpCollAccessoire.Criteria = CritAccess
                                            CType(controle, XRSubreport).ReportSource = oSsEtatAcc

                                        End If

                                    End If
                                Next
                            Else

                                subband.Visible = False
                            End If

                        End If

                    End If

                    ' For type 20, SubBand3 shows the page-info subreport when soc_affichePageInfo
                    ' is set and is hidden otherwise.
                    If subband.Name = "SubBand3" Then
                        If m_typedoc = 20 Then
                            If odoss.soc_affichePageInfo Then
                                subband.Visible = True
                                For Each controle As XRControl In subband.Controls
                                    If controle.Name = "XrSubPageInfo" Then

                                        Dim oSsEtatPageInfo As XrptSsEtatPageInfo = New XrptSsEtatPageInfo

                                        CType(controle, XRSubreport).ReportSource = oSsEtatPageInfo
                                    End If
                                Next
                            Else

                                subband.Visible = False
                            End If

                        End If

                    End If


                Next

                ' Subreport controls placed directly in the band are matched by name: allergens,
                ' footer lines and payment schedule.
                For Each controle As XRControl In item.Controls
                    If TypeOf controle Is XRSubreport Then
                        If controle.Name = "XrSubAllergene" Then
                            If odoss.dos_afficheAllergene Then
                                Dim xrpt1 As XrptSsEtatAllergene = New XrptSsEtatAllergene
                                ' The allergen subreport gets a new source only when the piece has
                                ' allergen articles; with none, the control stays visible and its
                                ' ReportSource is not changed.
                                listeArt = getListeArticleAllergene(uow, oDocEntete.doe_code)
                                If listeArt.Count > 0 Then
                                    CritAllerg = New InOperator("art_code!Key", listeArt)
                                    xrpt1.XpCollArtAllerg.Criteria = CritAllerg
                                    CType(controle, XRSubreport).ReportSource = xrpt1
                                End If
                            Else
                                controle.Visible = False
                            End If
                        End If

                        If controle.Name = "XSsDocPied" Then
                            ' A type 101 edition for this machine replaces the built-in XSsDocPied
                            ' footer subreport; without one, the built-in class is filtered on the
                            ' piece and used.
                            Dim oEdition As EDITION = uow.FindObject(Of EDITION)(CriteriaOperator.And(
                                                               New BinaryOperator("edi_typeEdition", 101),
                                                               New BinaryOperator("edi_user", System.Environment.MachineName)
                                                                       ))
                            If IsNothing(oEdition) Then
                                Dim newSSEtatDocPied As XSsDocPied = New XSsDocPied
                                newSSEtatDocPied.XpCollDocPied.Criteria = New BinaryOperator("doe_code!Key", oDocEntete.doe_code)
                                CType(controle, XRSubreport).ReportSource = newSSEtatDocPied
                            Else
                                Dim oMonReport As XtraReport = Nothing
                                ' Same load rule as getXtraReport: stored file code first, then
                                ' the file path. This one uses LoadLayout on a new report, and the
                                ' control is hidden when neither source exists.
                                If oEdition.fic_code > 0 Then
                                    oMonReport = XtraReport.FromStream(GlobHashFichier("E" & oEdition.fic_code), True)
                                Else
                                    If IO.File.Exists(oEdition.edi_cheminFichier) Then
                                        oMonReport = New XtraReport
                                        oMonReport.LoadLayout(oEdition.edi_cheminFichier)
                                    End If
                                End If
                                If IsNothing(oMonReport) = False Then
                                    Dim xpcollDocLigne As XPCollection(Of DOCPIED) = New XPCollection(Of DOCPIED)(uow, New BinaryOperator("doe_code!Key", oDocEntete.doe_code))
                                    oMonReport.DataSource = xpcollDocLigne
                                    CType(controle, XRSubreport).ReportSource = oMonReport
                                Else
                                    controle.Visible = False
                                End If

                            End If
                        End If

                        ' The payment subreport follows the same pattern with edition type 102 and
                        ' the built-in XSsReglement, filtered on the piece's DOCECHEANCIER rows.
                        If controle.Name = "XSsReglement" Then

                            Dim oEditionReg As EDITION = uow.FindObject(Of EDITION)(CriteriaOperator.And(
                                                            New BinaryOperator("edi_typeEdition", 102),
                                                            New BinaryOperator("edi_user", System.Environment.MachineName)
                                                                                ))
                            If IsNothing(oEditionReg) Then

                                Dim newSSEtatDocReglement As XSsReglement = New XSsReglement
                                newSSEtatDocReglement.XpCollEcheancier.Criteria = New BinaryOperator("doe_code!Key", oDocEntete.doe_code)
                                ' In the built-in case, the condition label of the first schedule
                                ' row goes into ParamLibCondition of the main report, not the
                                ' subreport. Only the first row's condition is used.
                                If newSSEtatDocReglement.XpCollEcheancier.Count > 0 Then
                                    Dim ocmd As CONDITION_MODELE = uow.FindObject(Of CONDITION_MODELE)(New BinaryOperator("cmd_code", newSSEtatDocReglement.XpCollEcheancier(0).cmd_code))

                                    If IsNothing(ocmd) = False Then

                                        If IsNothing(oReport.Parameters("ParamLibCondition")) = False Then
                                            oReport.Parameters("ParamLibCondition").Value = ocmd.cmd_libelle
                                        End If
                                    End If
                                End If
                                CType(controle, XRSubreport).ReportSource = newSSEtatDocReglement
                            Else
                                Dim oMonReportReg As XtraReport = Nothing
                                If oEditionReg.fic_code > 0 Then
                                    oMonReportReg = XtraReport.FromStream(GlobHashFichier("E" & oEditionReg.fic_code), True)
                                Else
                                    If IO.File.Exists(oEditionReg.edi_cheminFichier) Then
                                        oMonReportReg = New XtraReport
                                        oMonReportReg.LoadLayout(oEditionReg.edi_cheminFichier)
                                    End If
                                End If
                                ' With a custom layout, the label is written to the subreport's
                                ' own ParamLibCondition instead, and the control is hidden when no
                                ' layout could be loaded.
                                If IsNothing(oMonReportReg) = False Then
                                    Dim xpcollDocLigne As XPCollection(Of DOCECHEANCIER) = New XPCollection(Of DOCECHEANCIER)(uow, New BinaryOperator("doe_code!Key", oDocEntete.doe_code))
                                    oMonReportReg.DataSource = xpcollDocLigne
                                    CType(controle, XRSubreport).ReportSource = oMonReportReg

                                    If xpcollDocLigne.Count > 0 Then
                                        Dim ocmd As CONDITION_MODELE = uow.FindObject(Of CONDITION_MODELE)(New BinaryOperator("cmd_code", xpcollDocLigne(0).cmd_code))
                                        If IsNothing(ocmd) = False Then

                                            If IsNothing(oMonReportReg.Parameters("ParamLibCondition")) = False Then
                                                oMonReportReg.Parameters("ParamLibCondition").Value = ocmd.cmd_libelle
                                            End If
                                        End If


                                    End If
                                Else
                                    controle.Visible = False

                                End If

                            End If
                        End If


                    End If
                Next
            Next


        Catch ex As Exception
            LogMsg(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the current Windows user's ZTMP_ACCESSOIRE rows from ACCESSOIRES, padded with empty
    ''' rows up to a multiple of 4. It returns True when at least one accessory exists, and False
    ''' when there are none or an error occurs.
    ''' </summary>
    Public Shared Function getAccessoire(uow As UnitOfWork) As Boolean
        Dim xpCollAccessoire As XPCollection(Of ACCESSOIRES) = New XPCollection(Of ACCESSOIRES)(uow)
        Dim xpCollztmp_Acc As XPCollection(Of ZTMP_ACCESSOIRE) = New XPCollection(Of ZTMP_ACCESSOIRE)(uow)
        Dim newAccessoire As ZTMP_ACCESSOIRE
        Dim boolAccess As Boolean = True
        Dim x As Integer = 0


        Try
            ' Earlier rows of this user are deleted, purged and committed first, so repeated calls
            ' never stack copies; other users' rows are untouched.
            xpCollztmp_Acc.Criteria = New BinaryOperator("user_creation", System.Environment.UserName)

            If xpCollztmp_Acc.Count > 0 Then
                uow.Delete(xpCollztmp_Acc)
                uow.PurgeDeletedObjects()
                uow.CommitChanges()
            End If

            ' The count is a multiple of 4 only when dividing by 4 gives a whole number. For 8,
            ' 8/4 = 2 and CInt gives 2, so no padding is needed; for 6, 6/4 = 1.5 and CInt gives
            ' 2, which differs, so padding is needed.
            If CInt(xpCollAccessoire.Count / 4) = xpCollAccessoire.Count / 4 Then
                boolAccess = True
            Else
                boolAccess = False
            End If


            ' Each copied row takes the label and order of its accessory and is committed on its
            ' own, so a failure part way keeps the rows already written.
            If xpCollAccessoire.Count > 0 Then
                For Each oAccessoire As ACCESSOIRES In xpCollAccessoire
                    newAccessoire = New ZTMP_ACCESSOIRE(uow)
                    With newAccessoire
                        .ztmp_accessoire = oAccessoire.acc_libelle
                        .ztmp_ordre = oAccessoire.acc_ordre
                        .user_creation = System.Environment.UserName
                    End With

                    uow.CommitChanges()
                Next

                x = xpCollAccessoire.Count

                ' Empty rows continue the order after the last accessory until the total is a
                ' multiple of 4. For 6 accessories, rows 7 and 8 are added and the loop stops at
                ' 8.
                While boolAccess = False
                    x = x + 1
                    newAccessoire = New ZTMP_ACCESSOIRE(uow)
                    With newAccessoire
                        .ztmp_accessoire = ""
                        .ztmp_ordre = x
                        .user_creation = System.Environment.UserName
                    End With

                    uow.CommitChanges()

                    If CInt(x / 4) = x / 4 Then
                        boolAccess = True
                    Else
                        boolAccess = False
                    End If

                End While

                ' An empty ACCESSOIRES table returns False after the old rows are cleared, even
                ' though a count of 0 counts as a multiple of 4.
                Return True
            Else

                Return False
            End If

        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try


    End Function

#Region "Envoi Email"
    ''' <summary>
    ''' Renders the report to PDF in the save directory and opens the XRUEnvoiParMail dialog, with
    ''' the client as recipient, a subject, a body and the PDF attached. The sender and mail server
    ''' settings come from the piece's site or from the dossier. True means the dialog was shown;
    ''' every failed check closes the wait form, shows a message and returns False.
    ''' </summary>
    Public Shared Function reportMail(UnitOfWork1 As UnitOfWork, ocom As DOCENTETE, oDossier As DOSSIER, oReport As XtraReport, ByVal titre As String, ByVal m_typeDoc As Integer, fen As XtraForm) As Boolean

        Dim oSiteMail As SITE_MAIL
        Dim clt_email As String = ""
        Dim NomCommande As String = ""
        Dim strNomCommande As String = ""
        Dim strBody As String = ""
        Dim strSignature As String = ""
        ' The directory, title and piece are joined with no separator added. A directory "D:\E\",
        ' title "n° " and piece "123" give "D:\E\n° 123.pdf", so the stored directory must end
        ' with a separator.
        Dim Fichier As String = oDossier.soc_repertoireSauvEdition & titre & ocom.doe_piece & ".pdf"

        Dim oListMail As ArrayList = New ArrayList
        Dim oListFile As ArrayList = New ArrayList
        Dim soc_RaisonSociale As String = ""
        Dim soc_email As String = ""
        Dim num As Integer = 0
        Dim soc_hote As String = ""
        Dim bool_auth As Boolean = True
        Dim bool_envois As Boolean = True
        Dim bool_AvecOption As Boolean = False
        Dim user_smpt As String = ""
        Dim mdp As String = ""
        Dim bool_OptionOK As Boolean = False
        Dim clientId As String = ""
        Dim clientSecret As String = ""
        Try
            Dim optOauth As Boolean

            ' A SITE_MAIL row for the piece's site supplies every sender and server setting.
            ' Without a site, or without such a row, all of them come from the dossier. The raison
            ' sociale, however, comes from the site whenever its mail row exists.
            If IsNothing(ocom.doe_site) = False Then

                oSiteMail = UnitOfWork1.FindObject(Of SITE_MAIL)(New BinaryOperator("sit_code", ocom.doe_site))
                If IsNothing(oSiteMail) = False Then


                    soc_RaisonSociale = ocom.doe_site.sit_raisonsociale
                    soc_email = oSiteMail.sitm_mail
                    soc_hote = oSiteMail.sitm_hote
                    num = oSiteMail.sitm_port
                    bool_auth = oSiteMail.sitm_authentification
                    bool_envois = oSiteMail.sitm_envoiSecurise
                    bool_AvecOption = oSiteMail.sitm_sansOptSecurite
                    user_smpt = oSiteMail.sitm_smptUser
                    mdp = oSiteMail.sitm_smptMdp
                    strSignature = oSiteMail.sitm_signature
                    bool_OptionOK = oSiteMail.sitm_MailAvecSignature
                    optOauth = oSiteMail.sitm_optOauth2
                    clientSecret = oSiteMail.sitm_cleSecret
                    clientId = oSiteMail.sitm_clientId
                Else
                    soc_RaisonSociale = oDossier.soc_raisonsociale
                    soc_email = oDossier.soc_mail
                    soc_hote = oDossier.soc_hote
                    num = oDossier.soc_port
                    bool_auth = oDossier.soc_authentification
                    bool_envois = oDossier.soc_envoiSecurise
                    bool_AvecOption = oDossier.soc_sansOptSecurite
                    user_smpt = oDossier.soc_smptUser
                    mdp = oDossier.soc_smptMdp
                    strSignature = oDossier.soc_signature
                    bool_OptionOK = oDossier.soc_mailAvecSignature
                    clientId = oDossier.soc_clientId
                    clientSecret = oDossier.soc_cleSecret
                    optOauth = oDossier.soc_optOauth2
                End If

            Else
                soc_RaisonSociale = oDossier.soc_raisonsociale
                soc_email = oDossier.soc_mail
                soc_hote = oDossier.soc_hote
                num = oDossier.soc_port
                bool_auth = oDossier.soc_authentification

                bool_envois = oDossier.soc_envoiSecurise
                bool_AvecOption = oDossier.soc_sansOptSecurite
                user_smpt = oDossier.soc_smptUser
                mdp = oDossier.soc_smptMdp
                strSignature = oDossier.soc_signature
                bool_OptionOK = oDossier.soc_mailAvecSignature
                clientId = oDossier.soc_clientId
                clientSecret = oDossier.soc_cleSecret
                optOauth = oDossier.soc_optOauth2
            End If


            ' Checks run in order: sender mail and host present, sender mail valid, client mail
            ' present, client mail valid, save directory present. Each check has its own message.
            If String.IsNullOrEmpty(soc_email) = False And IsNothing(num) = False And String.IsNullOrEmpty(soc_hote) = False Then
                If Mail.EmailValide(soc_email) Then
                    If String.IsNullOrEmpty(ocom.doe_tiers.cli_email) = False Then
                        If Mail.EmailValide(ocom.doe_tiers.cli_email) Then
                            ' The document is rendered and exported to the same path held in
                            ' Fichier; the attachment is added only if that file really exists
                            ' afterwards.
                            If System.IO.Directory.Exists(oDossier.soc_repertoireSauvEdition) Then
                                oReport.CreateDocument()
                                oReport.ExportToPdf(oDossier.soc_repertoireSauvEdition & titre & ocom.doe_piece & ".pdf")
                                If System.IO.File.Exists(Fichier) Then
                                    oListFile.Add(New pieceJointe(UnitOfWork1, Fichier))
                                End If
                            Else
                                waitForm.CloseWait(fen)
                                XtraMessageBox.Show("le répertoire de sauvegarde n'existe pas.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return False
                            End If

                            clt_email = ocom.doe_tiers.cli_email

                            ' Mail.ajouter is asked before the recipient is added, so the address
                            ' enters oListMail only when it approves.
                            If Mail.ajouter(clt_email, oListMail) = True Then
                                oListMail.Add(New destinataire(UnitOfWork1, clt_email))
                            End If

                            ' Types 30, 100 and 110 get their own subject prefix; every other type
                            ' uses the "Bon de commande N " wording.
                            Select Case m_typeDoc
                                Case 30
                                    NomCommande = "Devis N "
                                Case 100
                                    NomCommande = "Facture N "
                                Case 110
                                    NomCommande = "Avoir N "
                                Case Else
                                    NomCommande = "Bon de commande N "
                            End Select

                            strNomCommande = NomCommande & ocom.doe_piece

                            ' A dossier template takes priority over the built-in body; its
                            ' "@client" and "@commande" markers are replaced with the client's
                            ' billing name and the piece number.
                            If String.IsNullOrEmpty(oDossier.soc_optMemoEmail) = False Then

                                strBody = oDossier.soc_optMemoEmail.Replace("@client", ocom.doe_tiers.cli_facintitule)
                                strBody = strBody.Replace("@commande", ocom.doe_piece)


                            Else
                                ' Without a template, the signature option picks an HTML body with
                                ' <br> breaks; otherwise a plain-text body with CR-LF breaks is
                                ' used.
                                If bool_OptionOK = True Then
                                    strBody = "Bonjour, <br>Vous retrouvez ci-joint votre " & NomCommande & ocom.doe_piece & "<br>Cordialement<br>" & soc_RaisonSociale & "<br>"

                                Else
                                    strBody = "Bonjour," & vbCrLf & "Vous retrouvez ci-joint votre " & NomCommande & ocom.doe_piece & vbCrLf & "Cordialement" & vbCrLf & soc_RaisonSociale & vbCrLf

                                End If

                            End If
                            ' Sending is left to the dialog, which receives the server settings,
                            ' the attachment list and the recipient list built above; this
                            ' function does not know whether a mail went out.
                            Dim frmPreview As XRUEnvoiParMail = New XRUEnvoiParMail(UnitOfWork1, soc_email, strNomCommande, oListFile, strBody, oListMail, soc_hote, num, bool_auth, bool_envois, user_smpt, mdp, clientId, clientSecret, optOauth, bool_OptionOK, bool_AvecOption)
                            frmPreview.StartPosition = FormStartPosition.CenterScreen
                            frmPreview.ShowDialog()
                            waitForm.CloseWait(fen)
                            Return True

                        Else
                            waitForm.CloseWait(fen)
                            XtraMessageBox.Show("Le mail n'est pas valide dans la fiche du client " & ocom.doe_tiers.cli_facintitule & ".", "Envoi par mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If

                    Else
                        waitForm.CloseWait(fen)
                        XtraMessageBox.Show("Aucun mail n'est saisi dans la fiche du client " & ocom.doe_tiers.cli_facintitule & ".", "Envoi par mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If

                Else
                    waitForm.CloseWait(fen)
                    XtraMessageBox.Show("Le mail du dossier n'est pas valide", "Envoi par mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

            Else
                waitForm.CloseWait(fen)
                XtraMessageBox.Show("Données manquantes dans la rubrique mail du dossier. ", "Envoi par mail", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If


        Catch ex As Exception
            waitForm.CloseWait(fen)
            LogMsg(ex)
            Return False
        End Try


    End Function

#End Region
End Class
End Namespace
