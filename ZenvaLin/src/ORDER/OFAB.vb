' Maps an OFAB record with its label, closed flag, initial and current launch and due dates,
' comment and client. Its collections of lines, load rows, anomalies, production entries and order
' links are reached through named XPO associations. MajTempsProd sums PRODUCTION time per
' operation into OFAB_LIGNE rows, and per operation and week into OFAB_LIGNE_CHARGE rows, creating
' any rows that are missing. CalculCharge walks the lines from the highest ofl_ordre down and
' calls VentileCharge on each with a running date that starts at the due date. Both methods work
' in the caller's unit of work and commit it.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core

Namespace ORDER
Public Class OFAB
    Inherits XPBaseObject

    Private fof_code As String
    Private fof_libelle As String
    Private fof_cloture As Boolean
    Private fof_dateLancementInitial As Date
    Private fof_dateLancement As Date
    Private fof_datedelaiInitial As Date
    Private fof_datedelai As Date
    Private fof_commentaire As String
    Private fcli_code As CLIENT

    ''' <summary>
    ''' Key() without True means of_code is not generated; it must be set, at most 30 characters,
    ''' before the first save.
    ''' </summary>
    <Key()>
    <Size(30)>
    Public Property of_code() As String
        Get
            Return fof_code
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("of_code", fof_code, value)
        End Set
    End Property

    Public Property of_libelle() As String
        Get
            Return fof_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("of_libelle", fof_libelle, value)
        End Set
    End Property

    Public Property of_cloture() As Boolean
        Get
            Return fof_cloture
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("of_cloture", fof_cloture, value)
        End Set
    End Property

    ''' <summary>
    ''' The Initial dates sit beside of_dateLancement and of_datedelai. Nothing in this class copies
    ''' one into the other, so keeping the first values is up to callers.
    ''' </summary>
    Public Property of_dateLancementInitial() As Date
        Get
            Return fof_dateLancementInitial
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("of_dateLancementInitial", fof_dateLancementInitial, value)
        End Set
    End Property

    Public Property of_dateLancement() As Date
        Get
            Return fof_dateLancement
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("of_dateLancement", fof_dateLancement, value)
        End Set
    End Property

    Public Property of_datedelaiInitial() As Date
        Get
            Return fof_datedelaiInitial
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("of_datedelaiInitial", fof_datedelaiInitial, value)
        End Set
    End Property

    Public Property of_datedelai() As Date
        Get
            Return fof_datedelai
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("of_datedelai", fof_datedelai, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property of_commentaire() As String
        Get
            Return fof_commentaire
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("of_commentaire", fof_commentaire, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(30) sizes the column that stores the client's key. XPO pairs this end with the CLIENT
    ''' side by the association name.
    ''' </summary>
    <Size(30)>
    <Association("OFABReferencesCLIENT")>
    Public Property cli_code() As CLIENT
        Get
            Return fcli_code
        End Get
        Set(ByVal value As CLIENT)
            SetPropertyValue(Of CLIENT)("cli_code", fcli_code, value)
        End Set
    End Property

    <Association("COMMANDE_OFAB_ASSOCIATIONReferencesOFAB", GetType(COMMANDE_OFAB_ASSOCIATION))>
    Public ReadOnly Property COMMANDE_OFAB_ASSOCIATIONs() As XPCollection(Of COMMANDE_OFAB_ASSOCIATION)
        Get
            Return GetCollection(Of COMMANDE_OFAB_ASSOCIATION)("COMMANDE_OFAB_ASSOCIATIONs")
        End Get
    End Property

    <Association("OFAB_ANOMALIEReferencesOFAB", GetType(OFAB_ANOMALIE))>
    Public ReadOnly Property OFAB_ANOMALIEs() As XPCollection(Of OFAB_ANOMALIE)
        Get
            Return GetCollection(Of OFAB_ANOMALIE)("OFAB_ANOMALIEs")
        End Get
    End Property

    <Association("OFAB_LIGNEReferencesOFAB", GetType(OFAB_LIGNE))>
    Public ReadOnly Property OFAB_LIGNEs() As XPCollection(Of OFAB_LIGNE)
        Get
            Return GetCollection(Of OFAB_LIGNE)("OFAB_LIGNEs")
        End Get
    End Property

    <Association("OFAB_LIGNE_CHARGEReferencesOFAB", GetType(OFAB_LIGNE_CHARGE))>
    Public ReadOnly Property OFAB_LIGNE_CHARGEs() As XPCollection(Of OFAB_LIGNE_CHARGE)
        Get
            Return GetCollection(Of OFAB_LIGNE_CHARGE)("OFAB_LIGNE_CHARGEs")
        End Get
    End Property

    <Association("PRODUCTIONReferencesOFAB", GetType(PRODUCTION))>
    Public ReadOnly Property PRODUCTIONs() As XPCollection(Of PRODUCTION)
        Get
            Return GetCollection(Of PRODUCTION)("PRODUCTIONs")
        End Get
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez placer ici le code d'initialisation
    End Sub

    ''' <summary>
    ''' Recomputes production time from PRODUCTION rows. A grouped XPView yields one row per
    ''' ope_code holding sum(pro_temps), and a second view splits each operation by year and week.
    ''' For example, entries for operation A of 3, 2 and 4 give A = 9 on A's line. If the first two
    ''' entries fall in week 10 and the last in week 11 of year Y, the weekly rows are (A, Y, 10) =
    ''' 5 and (A, Y, 11) = 4.
    ''' </summary>
    Public Sub MajTempsProd(uow1 As UnitOfWork, codeope As String)
        Dim xView As New XPView(uow1, GetType(PRODUCTION))
        xView.AddProperty("ope_code", "ope_code", True, True, SortDirection.Ascending)
        ' This aggregate column is not grouped; because ope_code above is a grouping column, the
        ' sum is computed per operation.
        xView.AddProperty("TempsProd", "sum(pro_temps)", False, True, SortDirection.None)
        Try
            Dim cpt1 As Integer
            Dim ofLigne As OFAB_LIGNE

            ' An empty or Nothing codeope means every operation of this OFAB; otherwise only that
            ' operation is recomputed and the other lines are left untouched.
            If String.IsNullOrEmpty(codeope) Then
                xView.Criteria = New BinaryOperator("of_code", of_code)
                Dim lignes As New XPCollection(Of OFAB_LIGNE)(uow1, New BinaryOperator("of_code", of_code))
                ' Zeroing first matters because the view loop only touches operations that still
                ' have production. Without it, a line whose entries were removed would keep a
                ' stale time.
                For Each ofLigne In lignes
                    ofLigne.ofl_tempsProd = 0
                Next
                lignes.Dispose()
            Else
                ' The single-operation case also drops zero-time entries. The all-operations case
                ' keeps them, which does not change any sum.
                xView.Criteria = CriteriaOperator.And(New BinaryOperator("of_code", of_code), New BinaryOperator("ope_code", codeope), New BinaryOperator("pro_temps", 0, BinaryOperatorType.NotEqual))
            End If

                ' One pass per operation group. The sum goes into the OFAB_LIGNE for this OFAB and
                ' operation, which is created when it is missing.
                For cpt1 = 0 To xView.Count - 1
                ofLigne = uow1.FindObject(Of OFAB_LIGNE)(CriteriaOperator.And(New BinaryOperator("of_code", of_code), New BinaryOperator("ope_code", xView(cpt1)("ope_code"))))
                If Not IsNothing(ofLigne) Then
                    ofLigne.ofl_tempsProd = xView(cpt1)("TempsProd")
                Else
                    ' A new line gets today as its start and end date, the operation's label and
                    ' ofl_ordre 900, so it sorts after planned lines. It is committed before the
                    ' charge loop below reads ofLigne.ofl_code.
                    ofLigne = New OFAB_LIGNE(uow1)
                    ofLigne.of_code = Me
                    ofLigne.ofl_dateDemarrage = Now.Date
                    ofLigne.ope_code = uow1.FindObject(Of OPERATION)(New BinaryOperator("ope_code", xView(cpt1)("ope_code")))
                    ofLigne.ofl_libelle = ofLigne.ope_code.ope_libelle
                    ofLigne.ofl_ordre = 900 'dernier
                    ofLigne.ofl_tempsProd = xView(cpt1)("TempsProd")
                    ofLigne.ofl_dateFin = Now.Date
                    uow1.CommitChanges()
                End If
                uow1.CommitChanges()

                Dim xView2 As New XPView(uow1, GetType(PRODUCTION))
                xView2.AddProperty("ope_code", "ope_code", True, True, SortDirection.Ascending)
                xView2.AddProperty("pro_annee", "pro_annee", True, True, SortDirection.Ascending)
                xView2.AddProperty("pro_semaine", "pro_semaine", True, True, SortDirection.Ascending)
                xView2.AddProperty("TempsProd", "sum(pro_temps)", False, True, SortDirection.None)
                ' Adds the current operation on top of the first view's criteria, so the weekly
                ' sums cover the same entries as the operation total.
                xView2.Criteria = CriteriaOperator.And(New BinaryOperator("ope_code", xView(cpt1)("ope_code")), xView.Criteria)

                Dim cpt2 As Integer
                For cpt2 = 0 To xView2.Count - 1
                    ' Weeks are looked up in P_ANNEESEMAINE. A year and week with no row there is
                    ' skipped, so its time counts in the line total but produces no load row.
                    Dim periode As P_ANNEESEMAINE = uow1.FindObject(Of P_ANNEESEMAINE)(CriteriaOperator.And(New BinaryOperator("cas_annee", xView2(cpt2)("pro_annee")), New BinaryOperator("cas_semaine", xView2(cpt2)("pro_semaine"))))
                    If Not IsNothing(periode) Then
                        ' A load row is identified by year, week, OFAB and operation. For an
                        ' existing row, only ofc_tempsProd is replaced.
                        Dim ofLigneCharge As OFAB_LIGNE_CHARGE = uow1.FindObject(Of OFAB_LIGNE_CHARGE)(CriteriaOperator.And(New BinaryOperator("ofc_annee", periode.cas_annee), New BinaryOperator("ofc_semaine", periode.cas_semaine), New BinaryOperator("of_code", of_code), New BinaryOperator("ope_code", xView2(cpt2)("ope_code"))))
                        If Not IsNothing(ofLigneCharge) Then
                            ofLigneCharge.ofc_tempsProd = xView2(cpt2)("TempsProd")
                        Else
                            ' A new load row takes its dates from the period, ordre 900 like new
                            ' lines, and ofl_code from the line found or created in the outer
                            ' loop.
                            Dim ofLigneCharge2 As New OFAB_LIGNE_CHARGE(uow1)
                            ofLigneCharge2.of_code = Me
                            If Not IsNothing(periode) Then
                                ofLigneCharge2.ofc_annee = periode.cas_annee
                                ofLigneCharge2.ofc_semaine = periode.cas_semaine
                                ofLigneCharge2.ofc_dateDeb = periode.cas_premierjour
                                ofLigneCharge2.ofc_dateFin = periode.cas_dernierjour
                            End If
                            ofLigneCharge2.ope_code = uow1.FindObject(Of OPERATION)(New BinaryOperator("ope_code", xView(cpt1)("ope_code")))
                            ofLigneCharge2.ofl_libelle = ofLigne.ope_code.ope_libelle
                            ofLigneCharge2.ofc_ordre = 900 'dernier
                            ofLigneCharge2.ofc_tempsProd = xView2(cpt2)("TempsProd")
                            ofLigneCharge2.ofl_code = ofLigne.ofl_code

                            uow1.CommitChanges()
                        End If

                    End If
                Next
                uow1.CommitChanges()

            Next
            uow1.CommitChanges()

        Catch ex As Exception
            ' Errors are logged and swallowed, not rethrown. Commits already made inside the loops
            ' stay saved, so a failure midway leaves the earlier rows updated and the later ones
            ' not.
            Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' DatePrev starts at of_datedelai, and lines are visited from the highest ofl_ordre down.
    ''' After each VentileCharge call, the current DatePrev becomes that line's ofl_dateDemarrage.
    ''' Any change the call makes to DatePrev therefore carries over to the next line, the one with
    ''' the lower ordre.
    ''' </summary>
    Sub CalculCharge(uow1 As UnitOfWork, codeope As String)
        Dim DatePrev As Date = of_datedelai
        ' Clearing Criteria makes the loop see every line of this OFAB, not a filter left on the
        ' shared collection by earlier code.
        OFAB_LIGNEs.Criteria = Nothing
        OFAB_LIGNEs.Sorting.Add(New DevExpress.Xpo.SortProperty("ofl_ordre", DevExpress.Xpo.DB.SortingDirection.Descending))
        For Each ofLigne As OFAB_LIGNE In OFAB_LIGNEs
            ofLigne.VentileCharge(DatePrev, uow1)
            ofLigne.ofl_dateDemarrage = DatePrev
        Next
        uow1.CommitChanges()
    End Sub

End Class
End Namespace
