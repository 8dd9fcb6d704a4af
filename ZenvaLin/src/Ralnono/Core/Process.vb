' Generates document, client and supplier numbers and starts external programs, reading DOCENTETE,
' DOCTYPE, SITE_NUMAUTO, CLIENT and DOSSIER through an XPO UnitOfWork. NumAutoDoc picks a series
' prefix from the site settings, the custom document-type settings or a fixed prefix per type,
' filters an XPView of existing pieces to that prefix, and hands it to NumAuto. NumAuto reads the
' highest matching value and increments it until no row holds it. PrefixNumAuto and
' PrefixNumAutoSite return the bare prefix when pieces of the series exist, or the full first
' number when none do, and report the expected piece length through longPref. numAutoCliFou
' follows the same idea for CLIENT codes. Errors are logged and never rethrown.
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.Dialogs.Core
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraPrinting.Native
Imports System.Data.Common


Namespace Ralnono.Core
    ''' <summary>
    ''' Only shared members, so the class is used without an instance and holds no state between
    ''' calls.
    ''' </summary>
    Public Class Process
        ''' <summary>
        ''' Starts a program or opens a file through the shell, with arguments only when
        ''' myparameters is not empty; any failure is logged and swallowed, so the caller cannot
        ''' tell whether anything was launched.
        ''' </summary>
        Public Shared Sub Start(cmd As String, Optional myparameters As String = "")
            Try
                If myparameters.Length > 0 Then
                    System.Diagnostics.Process.Start(cmd.ToString(), myparameters.ToString())
                Else
                    System.Diagnostics.Process.Start(cmd.ToString())
                End If
            Catch ex As Exception
                ' For this one file path the whole exception is logged with the path; any other
                ' command is logged as a single string holding the command, the arguments and the
                ' message.
                If cmd = "C:\RalnonoFax\RalnonoFax.mdb" Then
                    ' c'est la que l'erreur se produit la premiere fois
                    Messaging.LogMsg(ex, cmd, NivLog.erreur)
                Else
                    Messaging.LogMsg("[" & cmd & "]-[" & myparameters & "]" & ex.Message, NivLog.erreur)
                End If
            End Try

        End Sub

        ''' <summary>
        ''' Chooses the working site: Nothing with no SITE at all, the only one when there is one,
        ''' otherwise the user's site or the principal site as below.
        ''' </summary>
        Public Shared Function initSite(UnitOfWork1 As UnitOfWork, oDossier As DOSSIER) As SITE


            Dim xpColl As XPCollection(Of SITE) = New XPCollection(Of SITE)(UnitOfWork1)
            Dim oRet As SITE = Nothing
            If xpColl.Count = 0 Then
                Return Nothing
            ElseIf xpColl.Count = 1 Then
                Return xpColl(0)
            ElseIf xpColl.Count > 1 Then
                ' With rights per site, the user's active principal UTILISATEUR_SITE for
                ' ModMain.GlobCodeUtilisateur wins, and its sit_code is returned as the SITE.
                If oDossier.soc_droitsParSite Then
                    Dim oUserSite = UnitOfWork1.FindObject(Of UTILISATEUR_SITE)(CriteriaOperator.And(New BinaryOperator("CodeUtilisateur", ModMain.GlobCodeUtilisateur), New BinaryOperator("usi_principal", True), New BinaryOperator("usi_actif", True)))
                    If Not IsNothing(oUserSite) Then
                        Return oUserSite.sit_code
                    Else
                        ' No principal link for the user: the first site flagged sit_principal is
                        ' taken, else the first site of the collection, whose order is not sorted
                        ' here.
                        For Each item As SITE In xpColl
                            If item.sit_principal Then
                                oRet = item
                                Exit For
                            End If
                        Next
                        If IsNothing(oRet) Then
                            Return xpColl(0)
                        Else
                            Return oRet
                        End If
                    End If
                Else
                    ' Without rights per site the user is ignored and the same principal-or-first
                    ' rule applies.
                    For Each item As SITE In xpColl
                        If item.sit_principal Then
                            oRet = item
                            Exit For
                        End If
                    Next
                    If IsNothing(oRet) Then
                        Return xpColl(0)
                    Else
                        Return oRet
                    End If
                End If
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Returns the next free piece number for document type m_typedoc, or an empty string after
        ''' a logged error. The site series comes first, then the custom series, then a fixed prefix
        ''' chosen by type.
        ''' </summary>
        Public Shared Function NumAutoDoc(uow As UnitOfWork, m_dossier As DOSSIER, m_typedoc As Integer, oSite As SITE) As String

            Dim pieceMax As String = ""
            Dim prefix As String = ""
            Dim longPref As Integer = 0
            Dim xpVxDoc As XPView = New XPView(uow, GetType(DOCENTETE)) 'DECLA

            Try
                ' The view is sorted by doe_piece descending, so row 0 is the highest piece;
                ' NumAuto reads that row through the alias Commande.
                xpVxDoc.AddProperty("Commande", "doe_piece", False, True, SortDirection.Descending) 'DECLA
                xpVxDoc.AddProperty("Type", "dot_code") 'DECLA
                xpVxDoc.AddProperty("doe_piece", "doe_piece")
                xpVxDoc.Sorting.Add(New SortProperty("doe_piece", DevExpress.Xpo.DB.SortingDirection.Descending))


                ' The site series is used only when sites are shown, a site is given and a
                ' SITE_NUMAUTO row exists for this site and type; otherwise control falls through
                ' to the branches below.
                If m_dossier.soc_afficheSite Then
                    If Not IsNothing(oSite) Then
                        Dim oSiteCfg = uow.FindObject(Of SITE_NUMAUTO)(CriteriaOperator.And(New BinaryOperator("sit_code", oSite), New BinaryOperator("dot_code", m_typedoc)))
                        If Not IsNothing(oSiteCfg) Then
                            prefix = PrefixNumAutoSite(oSiteCfg, uow, pieceMax, longPref)
                            ' Both the length and the prefix are filtered, so that pieces of
                            ' another width in the same series cannot become the maximum.
                            xpVxDoc.Criteria = CriteriaOperator.Parse("Len(doe_piece) = ? AND doe_piece LIKE ?", longPref, prefix & "%")
                            xpVxDoc.TopReturnedRecords = 10
                            Return NumAuto(prefix, uow, xpVxDoc, "Commande")
                        End If
                    End If
                End If

                ' PrefixNumAuto sets prefix and longPref; when no piece exists yet, prefix already
                ' is the full first number and NumAuto returns it as is.
                If m_dossier.soc_numerotationAutoPerso Then
                    prefix = PrefixNumAuto(m_typedoc, uow, pieceMax, longPref)

                    xpVxDoc.Criteria = CriteriaOperator.Parse("Len(doe_piece) = ? AND doe_piece LIKE ?", longPref, prefix & "%")
                    xpVxDoc.TopReturnedRecords = 10
                    Return NumAuto(prefix, uow, xpVxDoc, "Commande")
                Else
                    ' Fixed series: 10 ACHAT, 20 CDE, 70 APP, 100 FAC, 110 AV and any other type
                    ' DEVIS, each followed by the last two digits of the current year.
                    Select Case m_typedoc
                        Case 10

                            ' Mid from position 3 keeps the last two digits of the four-digit
                            ' year.
                            prefix = "ACHAT" & Mid(Now.Year.ToString, 3)
                            xpVxDoc.Criteria = New BinaryOperator("doe_piece", prefix & "%", BinaryOperatorType.Like)
                            xpVxDoc.TopReturnedRecords = 10
                            ' With no piece in the series the first number is the prefix plus
                            ' 00001, e.g. FAC, the two year digits and 00001; NumAuto sees the
                            ' same empty view and returns it unchanged.
                            If xpVxDoc.Count = 0 Then
                                prefix = "ACHAT" & Mid(Now.Year.ToString, 3) & "00001"
                            End If
                            Return NumAuto(prefix, uow, xpVxDoc, "Commande")


                        Case 20

                            prefix = "CDE" & Mid(Now.Year.ToString, 3)
                            xpVxDoc.Criteria = New BinaryOperator("doe_piece", prefix & "%", BinaryOperatorType.Like)
                            xpVxDoc.TopReturnedRecords = 10
                            If xpVxDoc.Count = 0 Then
                                prefix = "CDE" & Mid(Now.Year.ToString, 3) & "00001"
                            End If
                            Return NumAuto(prefix, uow, xpVxDoc, "Commande")


                        Case 70

                            prefix = "APP" & Mid(Now.Year.ToString, 3)
                            xpVxDoc.Criteria = New BinaryOperator("doe_piece", prefix & "%", BinaryOperatorType.Like)
                            xpVxDoc.TopReturnedRecords = 10
                            If xpVxDoc.Count = 0 Then
                                prefix = "APP" & Mid(Now.Year.ToString, 3) & "00001"
                            End If
                            Return NumAuto(prefix, uow, xpVxDoc, "Commande")

                        Case 100

                            prefix = "FAC" & Mid(Now.Year.ToString, 3)
                            xpVxDoc.Criteria = New BinaryOperator("doe_piece", prefix & "%", BinaryOperatorType.Like)
                            xpVxDoc.TopReturnedRecords = 10
                            If xpVxDoc.Count = 0 Then
                                prefix = "FAC" & Mid(Now.Year.ToString, 3) & "00001"
                            End If
                            Return NumAuto(prefix, uow, xpVxDoc, "Commande")

                        Case 110 ' Avoir

                            prefix = "AV" & Mid(Now.Year.ToString, 3)
                            xpVxDoc.Criteria = New BinaryOperator("doe_piece", prefix & "%", BinaryOperatorType.Like)
                            xpVxDoc.TopReturnedRecords = 10
                            If xpVxDoc.Count = 0 Then
                                prefix = "AV" & Mid(Now.Year.ToString, 3) & "00001"
                            End If
                            Return NumAuto(prefix, uow, xpVxDoc, "Commande")

                        Case Else

                            prefix = "DEVIS" & Mid(Now.Year.ToString, 3)
                            xpVxDoc.Criteria = New BinaryOperator("doe_piece", prefix & "%", BinaryOperatorType.Like)
                            xpVxDoc.TopReturnedRecords = 10
                            If xpVxDoc.Count = 0 Then
                                prefix = "DEVIS" & Mid(Now.Year.ToString, 3) & "00001"
                            End If
                            Return NumAuto(prefix, uow, xpVxDoc, "Commande")


                    End Select
                End If

            Catch ex As Exception
                ' Any error in building the view or in the prefix helpers ends here, and the
                ' caller gets an empty string.
                Messaging.LogMsg(ex)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Increments the highest value in xpVx until no row holds it. saisi is returned when the
        ''' view is empty and forced as the prefix under custom or site numbering. colonneSaisi
        ''' names the view column to read and selects art_code or doe_piece for the existence check.
        ''' </summary>
        Public Shared Function NumAuto(saisi As String, uow As UnitOfWork, xpVx As XPView, colonneSaisi As String) As String

            Dim valueMax As String = ""
            Dim prefixAlfa As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ_-."
            Dim Trouv As Boolean = False

            Try
                ' An empty view means the series is new, so saisi, already a complete number from
                ' the callers, is the result.
                If xpVx.Count = 0 Then
                    valueMax = saisi
                    Return valueMax
                Else
                    ' The value is taken in upper case, so the letter scan below matches
                    ' lower-case letters as well.
                    valueMax = xpVx(0).Item(colonneSaisi).ToString.ToUpper()

                    Dim prefixNum As String = ""
                    Dim longPrefixe As Integer = 0

                    ' The prefix is the leading run of characters from prefixAlfa, e.g. AB0099
                    ' gives AB, and a value starting with a digit gives no prefix.
                    While (prefixAlfa.Contains(valueMax.Substring(longPrefixe, 1))) 'Les alfa ne sont pas réajustés sur 6, mais change de lettre et on repart en 0001, on incerémente la lettre A > B > .. > Z
                        prefixNum &= valueMax.Substring(longPrefixe, 1)
                        longPrefixe += 1
                        ' Stops when the whole value is letters, so Substring never reads past the
                        ' end.
                        If Len(xpVx(0).Item(colonneSaisi).ToString.ToUpper()) = longPrefixe Then
                            Exit While
                        End If
                    End While

                    ' Under custom or site numbering, the prefix found by the scan is replaced by
                    ' saisi, so digits inside the prefix, such as a date, are kept and not
                    ' counted.
                    Dim oDoss = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                    If Not IsNothing(oDoss) Then
                        If oDoss.soc_numerotationAutoPerso Or oDoss.soc_afficheSite Then
                            longPrefixe = Len(saisi)
                            prefixNum = saisi
                        End If
                    End If
                    ' Each pass builds the next candidate from the previous one and checks it with
                    ' an equality criterion on the same view, ending at the first value no row
                    ' holds.
                    While Trouv = False
                        If prefixNum.Length = 0 Then
                            ' Purely numeric values run on four digits, e.g. 0041 becomes 0042,
                            ' and after 9999 the series moves to A001.
                            If CLng(valueMax) = 9999 Then
                                valueMax = "A001"
                            Else
                                valueMax = Format(CLng(valueMax) + 1, "0000")
                            End If
                            xpVx.Criteria = New BinaryOperator(If(colonneSaisi = "Article", "art_code", "doe_piece"), valueMax)
                            If xpVx.Count = 0 Then Trouv = True
                        Else
                            ' The numeric part is what follows the prefix; when the prefix is
                            ' longer than the value, 000001 is used.
                            Dim sufix As String = ""
                            If longPrefixe <= valueMax.Length Then
                                sufix = valueMax.Substring(longPrefixe)
                            Else
                                sufix = "000001"
                            End If
                            Dim nbreCaract = Len(valueMax) - Len(prefixNum)
                            If sufix = "" Then
                                sufix = 0
                            End If

                            Dim zero As Integer
                            ' zero is the first number that no longer fits the width, e.g. 10000
                            ' for four digits.
                            If nbreCaract = 0 Then
                                zero = 0
                            Else
                                zero = 10 ^ (nbreCaract)
                            End If
                            ' Worked case: AB0099 gives suffix 99 and width 4, and 10000 >= 101,
                            ' so the next value is AB0100; with AB9999 the test fails and the
                            ' branch below gives AB10000.
                            If zero >= CLng(CDbl(sufix) + 2) Then
                                valueMax = prefixNum & Format(CLng(CDbl(sufix) + 1), New String("0", nbreCaract))
                            ElseIf prefixNum.Length > 1 Then
                                ' A prefix of several characters is kept whole and the number
                                ' grows by one digit.
                                valueMax = prefixNum & Format(CLng(CDbl(sufix) + 1), New String("0", nbreCaract))
                            Else
                                ' With a one-character prefix, when the width is used up, or there
                                ' are no digits, the code moves to the next letter and restarts at
                                ' 001, e.g. A999 becomes B001.
                                valueMax = Chr(Asc(prefixNum.Substring(0)) + 1) & "001"
                            End If

                            ' The existence check uses art_code for the Article column and
                            ' doe_piece for every other column.
                            If colonneSaisi = "Article" Then
                                xpVx.Criteria = New BinaryOperator("art_code", valueMax)
                            Else
                                xpVx.Criteria = New BinaryOperator("doe_piece", valueMax)
                            End If

                            If xpVx.Count = 0 Then Trouv = True Else Trouv = False : sufix += 1
                        End If

                    End While
                    ' Reached only once a candidate is free, since the loop has no other exit.
                    Return valueMax
                End If
            Catch ex As Exception
                ' Errors are logged here; callers get an empty string.
                Messaging.LogMsg(ex)
                Return ""
            End Try

        End Function

        ''' <summary>
        ''' Builds the prefix of the custom series of docType from DOCTYPE: prefix, then the current
        ''' date formatted with the type's date format, then the width of the number. longPref gets
        ''' the full expected length and newSaisieMax the prefix followed by nines when the series
        ''' is new.
        ''' </summary>
        Public Shared Function PrefixNumAuto(docType As Integer, uow As UnitOfWork, ByRef newSaisieMax As String, ByRef longPref As Integer) As String
            Dim now1 As Date = DateTime.Now
            ' Returned as is when an error occurs, or when the document type is not found and no
            ' piece of this series exists yet.
            Dim newSaisie As String = "CDE" & now1.ToString("yy") & "00001"
            Dim tailleMax As Integer = 7
            longPref = 3 ' 'preface CDE
            Try
                ' Each setting that is present extends newSaisie and resets longPref to its
                ' length; a date format with no prefix gives the date alone.
                Dim oDocType = uow.FindObject(Of DOCTYPE)(New BinaryOperator("dot_code", docType))
                If Not IsNothing(oDocType) Then
                    If Not String.IsNullOrEmpty(oDocType.dot_numAutoPrefixe) Then
                        newSaisie = oDocType.dot_numAutoPrefixe
                        newSaisieMax = newSaisie
                        longPref = Len(newSaisie)
                    End If
                    If Not String.IsNullOrEmpty(oDocType.dot_numAutoFormatDate) Then
                        newSaisie &= now1.ToString(oDocType.dot_numAutoFormatDate)
                        newSaisieMax = newSaisie
                        longPref = Len(newSaisie)
                    End If
                    ' The width comes from the type; zero is kept unless prefix and date are both
                    ' empty.
                    Dim nbreCaract As Integer = oDocType.dot_numAutoNbreCaract
                    If String.IsNullOrEmpty(oDocType.dot_numAutoPrefixe) AndAlso String.IsNullOrEmpty(oDocType.dot_numAutoFormatDate) Then
                        ' Without prefix or date format the default series is used: CDE, the year
                        ' and, unless a width is set, five digits as in the default number.
                        newSaisie = "CDE" & now1.ToString("yy")
                        longPref = Len(newSaisie)
                        If nbreCaract = 0 Then nbreCaract = 4
                    End If

                    ' The numeric part is nbreCaract zeros plus a final digit, hence the + 1.
                    longPref += nbreCaract + 1 'longueur Prefixe + longueur du numero

                    ' A LIKE on the prefix only tells whether the series already has pieces.
                    Dim xpVxPiece As New XPView(uow, GetType(DOCENTETE)) 'DECLA
                    xpVxPiece.AddProperty("Piece", "doe_piece", False, True, SortDirection.Descending)
                    xpVxPiece.Criteria = New BinaryOperator("doe_piece", newSaisie & "%", BinaryOperatorType.Like)
                    ' When the series is new the first number is returned: width 4 after prefix P
                    ' gives P00001, i.e. four zeros then a 1, matching longPref. With width 0 the
                    ' bare prefix is returned.
                    If xpVxPiece.Count = 0 Then
                        If nbreCaract <> 0 Then
                            For ind As Integer = 1 To nbreCaract
                                newSaisie = newSaisie & "0"
                                If ind = nbreCaract Then
                                    newSaisie = newSaisie & "1"
                                End If
                                newSaisieMax = newSaisieMax & "9"
                            Next
                        End If
                    End If
                Else
                    ' Unknown type: the expected length is that of CDE, two year digits and 00001;
                    ' when such pieces exist only the prefix is returned, so NumAuto continues
                    ' from the highest.
                    longPref = Len(newSaisie)
                    Dim xpVxDefaut As New XPView(uow, GetType(DOCENTETE)) 'DECLA
                    xpVxDefaut.AddProperty("Piece", "doe_piece", False, True, SortDirection.Descending)
                    xpVxDefaut.Criteria = CriteriaOperator.Parse("Len(doe_piece) = ? AND doe_piece LIKE ?", longPref, "CDE" & now1.ToString("yy") & "%")
                    If xpVxDefaut.Count > 0 Then
                        newSaisie = "CDE" & now1.ToString("yy")
                    End If
                End If

            Catch ex As Exception
                Messaging.LogMsg(ex)
                Return newSaisie
            End Try

            Return newSaisie
        End Function
        ''' <summary>
        ''' Same rules as PrefixNumAuto, but prefix, date format and width come from the site's
        ''' SITE_NUMAUTO row. With Nothing the default number is returned and longPref stays 3.
        ''' </summary>
        Public Shared Function PrefixNumAutoSite(oSiteNum As SITE_NUMAUTO, uow As UnitOfWork, ByRef newSaisieMax As String, ByRef longPref As Integer) As String
            Dim now1 As Date = DateTime.Now
            Dim newSaisie As String = "CDE" & now1.ToString("yy") & "00001"
            Dim tailleMax As Integer = 7
            longPref = 3 ' 'preface CDE
            Try
                Dim oSiteCfg = oSiteNum
                ' With a row present, a new series gets its full first number here, as in the
                ' document-type version.
                If Not IsNothing(oSiteCfg) Then
                    If Not String.IsNullOrEmpty(oSiteCfg.sitnum_prefixe) Then
                        newSaisie = oSiteCfg.sitnum_prefixe
                        newSaisieMax = newSaisie
                        longPref = Len(newSaisie)
                    End If
                    If Not String.IsNullOrEmpty(oSiteCfg.sitnum_formatDate) Then
                        newSaisie &= now1.ToString(oSiteCfg.sitnum_formatDate)
                        newSaisieMax = newSaisie
                        longPref = Len(newSaisie)
                    End If
                    Dim nbreCaract As Integer = oSiteCfg.sitnum_NbreCaract
                    If String.IsNullOrEmpty(oSiteCfg.sitnum_prefixe) AndAlso String.IsNullOrEmpty(oSiteCfg.sitnum_formatDate) Then
                        newSaisie = "CDE" & now1.ToString("yy")
                        longPref = Len(newSaisie)
                        If nbreCaract = 0 Then nbreCaract = 4
                    End If

                    longPref += nbreCaract + 1 'longueur Prefixe + longueur du numero

                    Dim xpVxPiece As New XPView(uow, GetType(DOCENTETE)) 'DECLA
                    xpVxPiece.AddProperty("Piece", "doe_piece", False, True, SortDirection.Descending)
                    xpVxPiece.Criteria = New BinaryOperator("doe_piece", newSaisie & "%", BinaryOperatorType.Like)
                    If xpVxPiece.Count = 0 Then
                        If nbreCaract <> 0 Then
                            For ind As Integer = 1 To nbreCaract
                                newSaisie = newSaisie & "0"
                                If ind = nbreCaract Then
                                    newSaisie = newSaisie & "1"
                                End If
                                newSaisieMax = newSaisieMax & "9"
                            Next
                        End If
                    End If
                End If

            Catch ex As Exception
                Messaging.LogMsg(ex)
                Return newSaisie
            End Try

            Return newSaisie
        End Function


        ''' <summary>
        ''' Returns the next code for a client when m_type is 60 and for a supplier for any other
        ''' value. Both kinds are CLIENT rows told apart by cli_type.
        ''' </summary>
        Public Shared Function numAutoCliFou(uow As UnitOfWork, m_type As Integer) As String
            Dim l_lng As String = ""
            Dim l_cpt As String = ""
            Dim newCode As String = ""
            Dim prefixe As String = ""
            Dim oSiteCfg As SITE_NUMAUTO
            Dim codeDoc As String = ""
            'dossier
            Dim dos = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
            If Not IsNothing(dos) Then
                If dos.soc_droitsParSite Then
                    Dim user = uow.FindObject(Of UTILISATEUR)(New BinaryOperator("CodeUtilisateur", ModMain.GlobCodeUtilisateur))
                    If user IsNot Nothing Then
                        Dim userSite = uow.FindObject(Of UTILISATEUR_SITE)(CriteriaOperator.And(New BinaryOperator("usi_actif", True), New BinaryOperator("CodeUtilisateur", ModMain.GlobCodeUtilisateur), New BinaryOperator("usi_principal", True)))
                        If Not IsNothing(userSite) Then
                            oSiteCfg = uow.FindObject(Of SITE_NUMAUTO)(CriteriaOperator.And(New BinaryOperator("sit_code", userSite.sit_code), New BinaryOperator("dot_code", m_type)))
                            If Not IsNothing(oSiteCfg) Then
                                prefixe = oSiteCfg.sitnum_prefixe
                            End If
                        End If
                        ' No site prefix: the dossier's client or supplier prefix is used. If the
                        ' user is not found, prefixe stays empty here.
                        If String.IsNullOrEmpty(prefixe) Then
                            If m_type = 60 Then
                                prefixe = dos.soc_prefixeClient
                            Else
                                prefixe = dos.soc_prefixeFournisseur
                            End If

                        End If

                    End If
                Else
                    If m_type = 60 Then
                        prefixe = dos.soc_prefixeClient
                    Else
                        prefixe = dos.soc_prefixeFournisseur
                    End If
                End If
            End If

            Try
                ' Last fallback, CLI or FOU, when no setting gave a prefix.
                If String.IsNullOrEmpty(prefixe) Then
                    If m_type = 60 Then
                        prefixe = "CLI"
                    Else
                        prefixe = "FOU"
                    End If
                End If
                If m_type = 60 Then
                    codeDoc = "CLIENT"
                Else
                    codeDoc = "FOURNISSEUR"
                End If
                ' First code of a new series: the prefix then 000001.
                l_lng = prefixe & "000001"
                'get value in the database
                Dim sqlString As CriteriaOperator = New FunctionOperator("Like", New OperandProperty("cli_code"), prefixe & "%")
                Dim sqlString1 As CriteriaOperator = New BinaryOperator("cli_type", codeDoc)
                Dim xpColl As New XPCollection(Of CLIENT)(uow)
                xpColl.Sorting.Add(New SortProperty("cli_code", DevExpress.Xpo.DB.SortingDirection.Descending))
                xpColl.Criteria = CriteriaOperator.And(sqlString, sqlString1)
                ' Only codes of the same kind and prefix are read, highest first, so row 0 holds
                ' the current maximum.
                If xpColl.Count = 0 Then
                    sqlString = "" : newCode = l_lng
                Else
                    ' The number is read from the character after the prefix on.
                    If IsNumeric(xpColl(0).cli_code.Substring(prefixe.Length)) Then
                        l_cpt = CInt(xpColl(0).cli_code.Substring(prefixe.Length))
                        ' The number after the prefix is incremented and padded to six digits
                        ' behind it, e.g. CLI000041 becomes CLI000042.
                        newCode = Format(CDbl(l_cpt) + 1, prefixe & "000000")
                    Else
                        sqlString = New FunctionOperator("Like", New OperandProperty("cli_code"), prefixe & "%")
                        xpColl.Sorting.Add(New SortProperty("cli_code", DevExpress.Xpo.DB.SortingDirection.Descending))
                        xpColl.Criteria = CriteriaOperator.And(sqlString, sqlString1)
                        If xpColl.Count > 0 Then
                            l_cpt = CInt(xpColl(0).cli_code.Substring(prefixe.Length))
                            newCode = Format(CDbl(l_cpt) + 1, prefixe & "000000")
                        End If
                    End If
                End If

                Return newCode

            Catch ex As Exception
                Messaging.LogMsg(ex)
                ' Unlike the document methods, this one returns Nothing after a logged error, not
                ' an empty string.
                Return Nothing
            End Try


        End Function
    End Class
End Namespace
