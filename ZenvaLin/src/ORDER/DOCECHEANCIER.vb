' Persistent XPO entity for one line attached to a DOCENTETE. It holds plain-value doe_piece,
' doe_date, doe_montantTTC and doe_tiers fields next to the doe_code reference, plus its own
' MODE_REGLEMENT, day rules, solde flag, repartition, deh_dateEcheance and deh_montantEcheance.
' The user and creation time are set for new instances and refreshed on every save. dupliquer
' copies a line onto another document inside a caller-supplied UnitOfWork by walking XPO metadata,
' so any persistent property added later is copied too, and then commits that unit of work.
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace ORDER
Public Class DOCECHEANCIER
    Inherits XPBaseObject

    ''' <summary>
    ''' The session given here decides which UnitOfWork or Session saves the line. dupliquer creates
    ''' its copy in the caller's UnitOfWork.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez entrer ici du code d'initialisation
        ' de vos instances persistantes
        deh_user = System.Environment.UserName
        deh_dateCreation = Now
    End Sub

    Private fdeh_code As Integer
    ''' <summary>
    ''' XPO generates this key on the first save. dupliquer relies on this: it skips the key, and
    ''' the copy gets a fresh deh_code on commit.
    ''' </summary>
    <DevExpress.Xpo.KeyAttribute(True)>
    Public Property deh_code() As Integer
        Get
            Return fdeh_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("deh_code", fdeh_code, value)
        End Set
    End Property
    '/////////////////
    Private fdoe_code As DOCENTETE
    ''' <summary>
    ''' This reference pairs with DOCENTETE.DOCECHEANCIERs, the collection dupliquer adds the copy
    ''' to.
    ''' </summary>
    <DevExpress.Xpo.AssociationAttribute("DOCECHEANCIERReferencesDOCENTETE")>
    Public Property doe_code() As DOCENTETE
        Get
            Return fdoe_code
        End Get
        Set(ByVal value As DOCENTETE)
            SetPropertyValue("doe_code", fdoe_code, value)
        End Set
    End Property
    '/////////////////
    '/////////////////
    Private fdoe_piece As String

    ''' <summary>
    ''' This is a plain string, not read through doe_code, so it matches the document's own
    ''' doe_piece only when it is set explicitly, as dupliquer does.
    ''' </summary>
    Public Property doe_piece() As String
        Get
            Return fdoe_piece
        End Get
        Set(ByVal value As String)
            SetPropertyValue("doe_piece", fdoe_piece, value)
        End Set
    End Property

    Private fdoe_date As Date
    Public Property doe_date() As Date
        Get
            Return fdoe_date
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("doe_date", fdoe_date, value)
        End Set
    End Property

    Private fdoe_montantTTC As Decimal
    Public Property doe_montantTTC() As Decimal
        Get
            Return fdoe_montantTTC
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("doe_montantTTC", fdoe_montantTTC, value)
        End Set
    End Property

    'Code tiers de la table de tiers (facultatif et cosmetique)
    Private fdoe_tiers As String
    Public Property doe_tiers() As String
        Get
            Return fdoe_tiers
        End Get
        Set(ByVal value As String)
            SetPropertyValue("doe_tiers", fdoe_tiers, value)
        End Set
    End Property

    '/////////////////
    '/////////////////
    'Code type payeur 0 Document 1 client 2 OF
    Private fcmd_code As Integer
    Public Property cmd_code() As Integer
        Get
            Return fcmd_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("cmd_code", fcmd_code, value)
        End Set
    End Property
    '/////////////////
    Private fmre_code As MODE_REGLEMENT
    <DevExpress.Xpo.AssociationAttribute("DOCECHEANCIERReferencesMODE_REGLEMENT")>
    Public Property mre_code() As MODE_REGLEMENT
        Get
            Return fmre_code
        End Get
        Set(ByVal value As MODE_REGLEMENT)
            SetPropertyValue("mre_code", fmre_code, value)
        End Set
    End Property
    '/////////////////
    Private fdot_code As Integer
    ''' <summary>
    ''' This is a plain Integer with no association, so XPO does not check it against any other
    ''' table.
    ''' </summary>
    Public Property dot_code() As Integer
        Get
            Return fdot_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("dot_code", fdot_code, value)
        End Set
    End Property
    '/////////////////
    Private fdeh_type As String
    '/////////////////
    '/////////////////
    Public Property deh_type() As String
        Get
            Return fdeh_type
        End Get
        Set(ByVal value As String)
            SetPropertyValue("deh_type", fdeh_type, value)
        End Set
    End Property
    '/////////////////
    Private fdeh_NbJour As Integer
    Public Property deh_NbJour() As Integer
        Get
            Return fdeh_NbJour
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("deh_NbJour", fdeh_NbJour, value)
        End Set
    End Property
    '/////////////////
    Private fdeh_leJour As Integer
    Public Property deh_leJour() As Integer
        Get
            Return fdeh_leJour
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("deh_leJour", fdeh_leJour, value)
        End Set
    End Property
    '/////////////////
    Private fdeh_solde As Boolean
    Public Property deh_solde() As Boolean
        Get
            Return fdeh_solde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("deh_solde", fdeh_solde, value)
        End Set
    End Property
    '/////////////////
    Private fdeh_repartition As Decimal
    Public Property deh_repartition() As Decimal
        Get
            Return fdeh_repartition
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("deh_repartition", fdeh_repartition, value)
        End Set
    End Property
    '/////////////////

    Private fdeh_dateEcheance As Date
    ''' <summary>
    ''' Date is a value type, so an unset due date reads as the minimum date rather than Nothing.
    ''' </summary>
    Public Property deh_dateEcheance() As Date
        Get
            Return fdeh_dateEcheance
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("deh_dateEcheance", fdeh_dateEcheance, value)
        End Set
    End Property

    Private fdeh_montantEcheance As Decimal
    ''' <summary>
    ''' Decimal keeps the amount exact in base 10.
    ''' </summary>
    Public Property deh_montantEcheance() As Decimal
        Get
            Return fdeh_montantEcheance
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("deh_montantEcheance", fdeh_montantEcheance, value)
        End Set
    End Property

    '/////////////////
    Private fdeh_user As String
    Public Property deh_user() As String
        Get
            Return fdeh_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("deh_user", fdeh_user, value)
        End Set
    End Property
    '/////////////////
    Private fdeh_dateCreation As Date
    Public Property deh_dateCreation() As Date
        Get
            Return fdeh_dateCreation
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("deh_dateCreation", fdeh_dateCreation, value)
        End Set
    End Property
    '/////////////////
    Private fdeh_dateModif As Date
    Public Property deh_dateModif() As Date
        Get
            Return fdeh_dateModif
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("deh_dateModif", fdeh_dateModif, value)
        End Set
    End Property
    '/////////////////

    '/////////////////
    Protected Overrides Sub OnSaving()
        deh_user = System.Environment.UserName
        deh_dateModif = Now
    End Sub

    ''' <summary>
    ''' Copies this line onto oDocEntete inside uow. Every persistent property except the key is copied, then
    ''' doe_piece is taken from the target document and doe_code is repointed at it. doe_date,
    ''' doe_montantTTC and doe_tiers keep the source's values.
    ''' </summary>
    Public Sub dupliquer(uow As UnitOfWork, oDocEntete As DOCENTETE)
        Try
            ' The class metadata lists every persistent member, including references such as
            ' doe_code and mre_code as well as scalar fields.
            Dim clsInfo As XPClassInfo = uow.GetClassInfo(GetType(DOCECHEANCIER))
            ' Creating the copy runs AfterConstruction, which stamps the current user and time.
            ' The loop below then overwrites those values with the source's deh_user,
            ' deh_dateCreation and deh_dateModif.
            Dim objCopy As New DOCECHEANCIER(uow)

            For Each prop As XPMemberInfo In clsInfo.PersistentProperties
                ' This test comes before the key test, so doe_piece always takes the target
                ' document's value.
                If prop.Name = "doe_piece" Then
                    objCopy.SetMemberValue(prop.Name, oDocEntete.doe_piece)
                ElseIf Not prop.IsKey Then
                    ' Reference values are copied as object references, so the copy's mre_code
                    ' points at the same MODE_REGLEMENT instance. XPO expects that instance to
                    ' belong to uow's session.
                    objCopy.SetMemberValue(prop.Name, Me.GetMemberValue(prop.Name))
                End If
            Next
            ' This replaces the source's document reference, which the loop copied.
            objCopy.doe_code = oDocEntete
            objCopy.Save()
            ' doe_code is already set, so this only keeps oDocEntete's in-memory collection in
            ' step. It does not create a second link.
            oDocEntete.DOCECHEANCIERs.Add(objCopy)
            ' CommitChanges writes every pending change in uow, not just this copy, so other edits
            ' the caller has staged in the same unit of work are saved here too. Copying several
            ' lines therefore commits once per line.
            uow.CommitChanges()
        Catch ex As Exception
            ' The error is logged and passed on, so the caller knows the copy was not saved.
            Messaging.LogMsg(ex)
            Throw
        End Try
    End Sub
End Class
End Namespace
