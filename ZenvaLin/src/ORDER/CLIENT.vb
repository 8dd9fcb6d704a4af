' Adds the behaviour of CLIENT on top of XPO's XPBaseObject: unlinking history rows on delete,
' finding the main delivery address, checking delivery and sending dates, erasing personal data,
' and generating the next client code. Both date checks share one model. A CLIENT_JOUR_LIVRAISON
' row, keyed by week number and .NET weekday number, says whether and under which week type the
' client is served. SEMAINE_PARAM gives that week type's delay and cut-off hour. Errors are logged
' with LogMsg and returned as False, except in getCodeClient, which logs and rethrows.
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Namespace ORDER
Partial Public Class CLIENT : Inherits XPBaseObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    ''' <summary>
    ''' The rows are copied to an ArrayList first because setting cli_code to Nothing removes a row
    ''' from the association collection, which would break a For Each running over that same
    ''' collection.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        '----- Supprimer les Lignes HistoCommande --------
        Dim arratoDel As New ArrayList
        For Each ligne In HISTO_COMMANDE_LIGNEs
            arratoDel.Add(ligne)
        Next
        For Each ligne As HISTO_COMMANDE_LIGNE In arratoDel
            ligne.cli_code = Nothing
        Next
        '-- Supprimer les ZTMP_HISTO_COMPARE
        Dim arratoDel2 As New ArrayList
        For Each ligne In ZTMP_HISTO_COMPAREs
            arratoDel2.Add(ligne)
        Next
        For Each ligne As ZTMP_HISTO_COMPARE In arratoDel2
            ligne.cli_code = Nothing
        Next
    End Sub
    ''' <summary>
    ''' 'retourne la livraison par defaut
    ''' </summary>
    ''' <param name="uow"></param>
    ''' <returns></returns>
    Public Function LivraisonPrincipale(ByVal uow As UnitOfWork) As CLIENT_LIVRAISON
        ' The lookup goes through the given unit of work for this client with clv_principal True.
        ' It returns Nothing when no address is flagged.
        Return uow.FindObject(Of CLIENT_LIVRAISON)(CriteriaOperator.And(New BinaryOperator("cli_code", Me), New BinaryOperator("clv_principal", True)))
    End Function
    ''' <summary>
    ''' Verfie si une livraison est planifier pour la date en argument
    ''' </summary>
    ''' <param name="uow"></param>
    ''' <param name="dateLiv"></param>
    Public Function verifDateLivFournisseur(ByVal uow As UnitOfWork, ByVal dateLiv As DateTime, ByRef strJour As String) As Boolean
        ' The result is True when the client has a row in dateLiv's week whose clj_numJour equals
        ' DayOfWeek, counted from Sunday 0 to Saturday 6; for a Wednesday that is 3. strJour is
        ' only appended to, never reset.
        Dim iNumJour As Integer = 0
        Dim isJourliv As Boolean = False
        Dim iNumSemaine As Integer = 0
        Dim xpc As XPCollection(Of CLIENT_JOUR_LIVRAISON) = Nothing
        Dim oldCriteria As CriteriaOperator = Nothing
        Try
            iNumSemaine = FonctionsDate.NumSemaine(dateLiv)
            iNumJour = dateLiv.DayOfWeek
            Debug.Print(dateLiv.DayOfWeek)
            xpc = Me.CLIENT_JOUR_LIVRAISONs
            oldCriteria = xpc.Criteria
            ' This filters the cached association collection itself, so the loop below reads only
            ' this week's rows; the previous filter is put back on leaving.
            xpc.Criteria = New BinaryOperator("clj_numSemaine", iNumSemaine)
            ' The loop reads Me.CLIENT_JOUR_LIVRAISONs, the same instance as xpc, so it sees the
            ' week filter. Every row of that week appends its clj_jour and a comma, matched or
            ' not, so labels A and B produce A,B, with a trailing comma.
            If xpc.Count > 0 Then
                For Each ligne In Me.CLIENT_JOUR_LIVRAISONs
                    If iNumJour = ligne.clj_numJour Then
                        isJourliv = True
                    End If
                    strJour = strJour & ligne.clj_jour & ","
                Next

            End If
            ' Returning inside Try still runs Finally, so the filter is restored on both the
            ' normal path and the error path.
            Return isJourliv
        Catch ex As Exception
            LogMsg(ex)
            Return False
        Finally
            If xpc IsNot Nothing Then
                xpc.Criteria = oldCriteria
            End If
        End Try
    End Function
    ''' <summary>
    ''' Verfie si une envoi est possible pour la date en argument
    ''' </summary>
    ''' <param name="uow"></param>
    ''' <param name="dateLiv"></param>
    Public Function verifDateEnvoiFournisseur(ByVal uow As UnitOfWork, ByVal dateLiv As DateTime, ByRef msg As String) As Boolean
        ' Now is read once into nowdate so both comparisons below use the same instant.
        Dim nowdate As DateTime = Now
        Dim nowDateonly = Now.Date
        Dim iNumSemaine As Integer = 0
        Dim iNumJour As Integer = 0
        Dim parametrage As CLIENT_JOUR_LIVRAISON = Nothing
        Dim semaine_param As SEMAINE_PARAM = Nothing
        Dim datelimite As DateTime = Nothing

        Dim tsCode As SEMAINE_TYPE = Nothing 'Table contenant le numero de semaine par rapport a des dates

        Try
            'trouve la semaine et le jour de la date de livraison
            iNumSemaine = FonctionsDate.NumSemaine(dateLiv)
            ' The row found for this client, week and weekday (client compared by key) supplies
            ' the week type whose parameters set the limit.
            iNumJour = dateLiv.DayOfWeek
            'trouver le client_jour_liv avec ce num semaine et ce num jour
            parametrage = uow.FindObject(Of CLIENT_JOUR_LIVRAISON)(CriteriaOperator.And(New BinaryOperator("cli_code!Key", Me), New BinaryOperator("clj_numSemaine", iNumSemaine), New BinaryOperator("clj_numJour", iNumJour)))
            ' With no client row for this week and weekday, the default week type (ts_codeScavo
            ' = 0) applies.
            If IsNothing(parametrage) Then
                tsCode = uow.FindObject(Of SEMAINE_TYPE)(New BinaryOperator("ts_codeScavo", 0)) 'cherche semaine par défaut
            Else
                tsCode = parametrage.ts_code

            End If
            ' With no SEMAINE_PARAM for that week type and weekday, sending is allowed without any
            ' limit.
            semaine_param = uow.FindObject(Of SEMAINE_PARAM)(CriteriaOperator.And(New BinaryOperator("ts_code!Key", tsCode), New BinaryOperator("numJour", iNumJour)))
            If Not IsNothing(semaine_param) Then
                ' The limit day is dateLiv shifted by delaiJourLiv days: a Friday delivery with
                ' delaiJourLiv of -2 gives Wednesday. Sending is refused once today is past that
                ' day.
                datelimite = dateLiv.AddDays(semaine_param.delaiJourLiv)
                If nowdate.Date > datelimite Then
                    msg = msg & " La date d'envoi est supérieur à la date de livraison" & vbCrLf
                    Return False
                End If
                ' DateTime.MinValue means no cut-off hour, which leaves the limit day open.
                ' Otherwise only the hour and minute are added; for a midnight dateLiv and a
                ' cut-off of 14:30, an order at 14:29 on the limit day passes and one at 14:30 is
                ' refused, because the test is strictly less than.
                If Not IsNothing(semaine_param.heureFinCde) And DateTime.MinValue <> semaine_param.heureFinCde Then
                    nowDateonly = datelimite.AddHours(semaine_param.heureFinCde.Hour)
                    nowDateonly = nowDateonly.AddMinutes(semaine_param.heureFinCde.Minute)
                    If nowdate < nowDateonly Then
                        Return True
                    Else
                        msg = msg & "Vous ne pouvez plus envoyer votre commande, le délai était jusqu'au : " & nowDateonly.ToString("dd/MM/yyyy HH:mm") & vbCrLf
                        Return False
                    End If
                Else
                    Return True
                End If

            Else
                Return True
            End If


        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Personal data is erased in place rather than deleting the client, and the key cli_code is
    ''' kept. Only uow1 is committed, so the client must be the instance loaded in uow1 for its own
    ''' field changes to be saved.
    ''' </summary>
    Public Function RgpdDroitALOubli(ByVal uow1 As UnitOfWork) As Boolean

        Try

            Me.cli_dateNaissance = Nothing
            Me.cli_facintitule = "RGPD -" & Me.cli_code
            Me.cli_facadresse1 = String.Empty
            Me.cli_facadresse2 = String.Empty
            Me.cli_facadresse3 = String.Empty
            Me.cli_facville = String.Empty
            Me.cli_faccodepostal = String.Empty
            Me.cli_fax = String.Empty

            Me.cli_telephone = String.Empty
            Me.cli_portable = String.Empty
            Me.cli_refusSMS = True
            Me.cli_interlocuteur = String.Empty
            Me.cli_email = String.Empty
            Me.cli_commentaire = String.Empty
            Me.cli_libreglement = String.Empty
            Me.cli_livintitule = String.Empty
            Me.cli_livadresse1 = String.Empty
            Me.cli_livadresse2 = String.Empty
            Me.cli_livadresse3 = String.Empty
            Me.cli_livcodepostal = String.Empty
            Me.cli_livville = String.Empty

            ' Delivery address rows come from a fresh query in uow1 on the code string. Each row
            ' loses its contact details and gets a name built from its own clv_code.
            Dim xpLivraisons As XPCollection(Of CLIENT_LIVRAISON) = New XPCollection(Of CLIENT_LIVRAISON)(uow1, New BinaryOperator("cli_code", Me.cli_code))
            For Each Livr As CLIENT_LIVRAISON In xpLivraisons
                Livr.clv_adresse1 = String.Empty
                Livr.clv_adresse2 = String.Empty
                Livr.clv_adresse3 = String.Empty
                Livr.clv_codepostal = String.Empty
                Livr.clv_ville = String.Empty
                Livr.clv_telephone = String.Empty
                Livr.clv_portable = String.Empty
                Livr.clv_interlocuteur = String.Empty
                Livr.clv_email = String.Empty
                Livr.clv_fax = String.Empty
                Livr.clv_raisonSociale = "ID Adresse " & Livr.clv_code

            Next
            ' The modified objects stay tracked by uow1 after the collection is disposed, so the
            ' commit still saves them. A failed commit is logged and returned as False.
            xpLivraisons.Dispose()
            uow1.CommitChanges()
            Return True
        Catch ex As Exception
            LogMsg(ex)
            Return False
        End Try
    End Function
    <Association("FTP_ReferencesCLIENT", GetType(FTP))>
    Public ReadOnly Property FTPs() As XPCollection(Of FTP)
        Get
            Return GetCollection(Of FTP)("FTPs")
        End Get
    End Property
    ''' <summary>
    ''' Returns the trimmed mobile number if it starts with 06 or 07, otherwise the trimmed landline
    ''' under the same test, otherwise an empty string. For example, a mobile starting 01 is skipped
    ''' and a landline starting 07 is used.
    ''' </summary>
    Public ReadOnly Property telSMS As String
        Get
            Dim tel As String = String.Empty

            If Not String.IsNullOrEmpty(cli_portable) Then
                If cli_portable.Trim.StartsWith("06") Or cli_portable.Trim.StartsWith("07") Then
                    tel = cli_portable.Trim
                End If
            End If
            If String.IsNullOrEmpty(tel) Then
                If Not String.IsNullOrEmpty(cli_telephone) Then
                    If cli_telephone.Trim.StartsWith("06") Or cli_telephone.Trim.StartsWith("07") Then
                        tel = cli_telephone.Trim
                    End If
                End If
            End If
            Return tel
        End Get
    End Property
    ''' <summary>
    '''Permet de recuperer le prochain code client
    ''' </summary>
    ''' <param name="prefixe">str caractère utilisé comme préfixe</param>
    ''' <param name="typeClient">str type de client</param>
    ''' <remarks></remarks>
    Sub initCodeClient(ByVal prefixe As String, ByVal typeClient As String)
        ' This must be called before the new client's first save, because cli_code is its key.
        cli_code = getCodeClient(prefixe, typeClient)
    End Sub
    ''' <summary>
    ''' Permet de retourner le dernier code_client incrémenté
    ''' </summary>
    ''' <param name="prefixe">string cara imposé .eg="AR"</param>
    ''' <param name="typeClient">str type client</param>
    ''' <returns>string prefix + (lastcode +1)</returns>
    ''' <remarks></remarks>
    Private Function getCodeClient(ByVal prefixe As String, ByVal typeClient As String) As String
        ' The query takes the last six characters of each code, removes dots, casts the rest to
        ' int and keeps the largest. The result is that number plus one, padded to six digits
        ' after the prefix. If those six characters are not numeric after the dots are removed,
        ' the SQL cast fails and the exception is rethrown.
        Dim str As String = ""
        Dim parametres As New QueryParameterCollection
        ' With a prefix, the search uses LIKE prefix%, where any % or _ inside the prefix also act
        ' as wildcards. Without a prefix, all codes of the type are compared.
        If Not String.IsNullOrEmpty(prefixe) Then
            str = "select top(1)  cast(REPLACE(right(cli_code, 6), '.', '') as int) as n from CLIENT " _
                & " where cli_code LIKE @p0 " _
                & " AND cli_type = @p1 " _
                & " order by cast(REPLACE(right(cli_code, 6), '.', '') as int) desc "
            parametres.Add(New OperandValue(prefixe & "%"))
            ' A Nothing type is sent as an empty string, so it matches rows whose cli_type is
            ' empty, not rows where it is NULL.
            parametres.Add(New OperandValue(If(typeClient, String.Empty)))
        Else
            str = "select top(1)  cast(REPLACE(right(cli_code, 6), '.', '') as int) as n from CLIENT " _
                & " where cli_type = @p0 " _
                & " order by cast(REPLACE(right(cli_code, 6), '.', '') as int) desc "
            parametres.Add(New OperandValue(If(typeClient, String.Empty)))
        End If
        Debug.Print("prefixe:" & prefixe)

        ' A UnitOfWork built without arguments uses XPO's default data layer, so this query does
        ' not see objects that have not yet been committed elsewhere.
        Using uow As New UnitOfWork
            Try
                Dim results As SelectedData = uow.ExecuteQuery(str, parametres)
                For Each row As SelectStatementResultRow In results.ResultSet(0).Rows
                    ' Only the first row is read; Format pads to six digits, and from 999999
                    ' onward the result has seven.
                    Return prefixe & Format(CInt(row.Values(0)) + 1, "000000")
                Next
            Catch ex As Exception
                LogMsg(ex)
                Throw
            End Try
            ' Reached when no code matches.
            Return prefixe & "000001"
        End Using
    End Function



End Class
End Namespace
