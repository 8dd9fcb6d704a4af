' Persists a code-and-label lookup entity whose string code is the primary key. It exposes the
' OFAB_ANOMALIE objects linked to it as a collection that is built on first access.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core.MyTypes


Namespace ORDER
Public Class ANOMALIE
    Inherits XPBaseObject
#Region "Member Declarations"

    Dim fano_code As String
    Dim fano_libelle As String

#End Region
#Region "Properties"

    ''' <summary>
    ''' Key without auto-generation: the caller supplies the code, up to 30 characters, before
    ''' saving. Two objects with the same code clash at the store.
    ''' </summary>
    <Key>
    <DevExpress.Xpo.Size(30)>
    Public Property ano_code() As String
        Get
            Return fano_code
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("ano_code", fano_code, Value)
        End Set
    End Property

    Public Property ano_libelle() As String
        Get
            Return fano_libelle
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("ano_libelle", fano_libelle, Value)
        End Set
    End Property

    ''' <summary>
    ''' The association name pairs this collection with the reference property on OFAB_ANOMALIE that
    ''' carries the same name.
    ''' </summary>
    <Association("OFAB_ANOMALIEReferencesANOMALIE", GetType(OFAB_ANOMALIE))>
    Public ReadOnly Property OFAB_ANOMALIEs As XPCollection(Of OFAB_ANOMALIE)
        Get
            Return GetCollection(Of OFAB_ANOMALIE)("OFAB_ANOMALIEs")
        End Get
    End Property


#End Region
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
#Region "Methods"

#End Region

End Class
End Namespace
