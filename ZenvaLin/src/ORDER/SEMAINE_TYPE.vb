' Defines a week type with a label and an integer ts_codeScavo, and exposes the SEMAINE_PARAM and
' CLIENT_JOUR_LIVRAISON rows that reference it. Both collections come from GetCollection. XPO
' loads each from the associated rows on first access and keeps it in sync when a row's reference
' changes.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.ComponentModel
Namespace ORDER
    Public Class SEMAINE_TYPE
        Inherits XPBaseObject

#Region "Implementation"

        Private fts_code As Integer
        ''' <summary>
        ''' The key is generated; SEMAINE_PARAM rows refer to this object, not to this number
        ''' directly.
        ''' </summary>
        <Key(True)>
        Public Property ts_code() As Integer
            Get
                Return Me.fts_code
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("ts_code", fts_code, Value)
            End Set
        End Property


        Private fts_libelle As String
        Public Property ts_libelle() As String
            Get
                Return Me.fts_libelle
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("ts_libelle", fts_libelle, Value)
            End Set
        End Property

        Private fts_codeScavo As Integer
        Public Property ts_codeScavo() As Integer
            Get
                Return Me.fts_codeScavo
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("ts_codeScavo", fts_codeScavo, Value)
            End Set
        End Property
        ''' <summary>
        ''' The association name must match the one on the CLIENT_JOUR_LIVRAISON reference property
        ''' for XPO to pair the two ends.
        ''' </summary>
        <Association("CLIENT_JOUR_LIVRAISONReferencesSEMAINE_TYPE", GetType(CLIENT_JOUR_LIVRAISON))>
        Public ReadOnly Property CLIENT_JOUR_LIVRAISONs() As XPCollection(Of CLIENT_JOUR_LIVRAISON)
            Get
                Return GetCollection(Of CLIENT_JOUR_LIVRAISON)("CLIENT_JOUR_LIVRAISONs")
            End Get
        End Property
        ''' <summary>
        ''' Adding a SEMAINE_PARAM to this collection sets its ts_code to this object; removing it
        ''' clears that reference.
        ''' </summary>
        <Association("SEMAINE_PARAMReferencesSEMAINE_TYPE", GetType(SEMAINE_PARAM))>
        Public ReadOnly Property SEMAINE_PARAMs() As XPCollection(Of SEMAINE_PARAM)
            Get
                Return GetCollection(Of SEMAINE_PARAM)("SEMAINE_PARAMs")
            End Get
        End Property

#End Region

#Region "Constructor"
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
#End Region

    End Class
End Namespace
