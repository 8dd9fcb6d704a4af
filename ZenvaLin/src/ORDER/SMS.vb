' Two persistent XPO classes for a batch of messages. SMSENTETE is the header, with a name, a send
' date and a total count. SMSLIGNE is one line per recipient, holding smsl_portable, a CLIENT, the
' message text, an id string and a status string. Each line points to its header through an
' association whose name matches the header's SMSLIGNEs collection, so XPO builds that list from
' the lines' smse_id column. Both classes inherit XPLiteObject, so neither has an
' optimistic-locking field or deferred deletion.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Namespace ORDER
''' <summary>
''' Header keyed by a database-generated integer. smse_totalSMSenvoyes is only stored; nothing here
''' computes it from the lines.
''' </summary>
Public Class SMSENTETE
    Inherits XPLiteObject
    Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fsmse_id As Integer
    Private fsmse_nomSMS As String
    Private fsmse_dateEnvoi As Date
    Private fsmse_totalSMSenvoyes As Integer

    <Key(True)>
    Public Property smse_id As Integer
        Get
            Return fsmse_id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("smse_id", fsmse_id, value)
        End Set
    End Property
    <Size(50)>
    Public Property smse_nomSMS As String
        Get
            Return fsmse_nomSMS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smse_nomSMS", fsmse_nomSMS, value)
        End Set
    End Property
    ''' <summary>
    ''' Date is a value type, so a header whose date was never set holds the default Date value
    ''' rather than Nothing.
    ''' </summary>
    Public Property smse_dateEnvoi As Date
        Get
            Return fsmse_dateEnvoi
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("smse_dateEnvoi", fsmse_dateEnvoi, value)
        End Set
    End Property
    Public Property smse_totalSMSenvoyes As Integer
        Get
            Return fsmse_totalSMSenvoyes
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("smse_totalSMSenvoyes", fsmse_totalSMSenvoyes, value)
        End Set
    End Property
    <Association("SMSLIGNEReferencesSMSENTETE", GetType(SMSLIGNE))>
    Public ReadOnly Property SMSLIGNEs() As XPCollection(Of SMSLIGNE)
        Get
            Return GetCollection(Of SMSLIGNE)("SMSLIGNEs")
        End Get
    End Property
End Class

''' <summary>
''' One line of a batch, keyed by its own database-generated integer and tied to a header and to a
''' client.
''' </summary>
Public Class SMSLIGNE
    Inherits XPLiteObject

    Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fsmsl_id As Integer
    Private fsmse_id As SMSENTETE
    Private fsmsl_portable As String
    Private fcli_code As CLIENT
    Private fcli_facintitule As String
    Private fsmsl_message As String
    Private fsmsl_idSms As String
    Private fsmsl_statutSms As String

    <Key(True)>
    Public Property smsl_id As Integer
        Get
            Return fsmsl_id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("smsl_id", fsmsl_id, value)
        End Set
    End Property
    ''' <summary>
    ''' Setting this reference places the line in that header's SMSLIGNEs list, which uses the same
    ''' association name.
    ''' </summary>
    <Association("SMSLIGNEReferencesSMSENTETE")>
    Public Property smse_id As SMSENTETE
        Get
            Return fsmse_id
        End Get
        Set(ByVal value As SMSENTETE)
            SetPropertyValue("smse_id", fsmse_id, value)
        End Set
    End Property
    ''' <summary>
    ''' Size caps the column lengths: 20 characters here, 50 for the name, id and status columns,
    ''' and 160 for the message text.
    ''' </summary>
    <Size(20)>
    Public Property smsl_portable As String
        Get
            Return fsmsl_portable
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smsl_portable", fsmsl_portable, value)
        End Set
    End Property
    ''' <summary>
    ''' The association name must match a collection on CLIENT. cli_facintitule is a separate stored
    ''' string beside this reference, so it does not follow later changes to the client row.
    ''' </summary>
    <Size(30)>
    <Association("SMSLIGNEReferencesCLIENT")>
    Public Property cli_code As CLIENT
        Get
            Return fcli_code
        End Get
        Set(ByVal value As CLIENT)
            SetPropertyValue("cli_code", fcli_code, value)
        End Set
    End Property
    <Size(50)>
    Public Property cli_facintitule As String
        Get
            Return fcli_facintitule
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cli_facintitule", fcli_facintitule, value)
        End Set
    End Property
    <Size(160)>
    Public Property smsl_message As String
        Get
            Return fsmsl_message
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smsl_message", fsmsl_message, value)
        End Set
    End Property
    <Size(50)>
    Public Property smsl_idSms As String
        Get
            Return fsmsl_idSms
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smsl_idSms", fsmsl_idSms, value)
        End Set
    End Property
    <Size(50)>
    Public Property smsl_statutSms As String
        Get
            Return fsmsl_statutSms
        End Get
        Set(ByVal value As String)
            SetPropertyValue("smsl_statutSms", fsmsl_statutSms, value)
        End Set
    End Property
End Class
End Namespace
