' Maps a persistent characteristic, keyed by its designation text, and exposes the DOCLIGNE rows
' tied to it through an XPO association.
Imports DevExpress.Xpo

Namespace ORDER
Public Class DOCLIGNE_CARAC
    Inherits XPBaseObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' Place here your initialization code.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

    Private fcar_designation As String
    ''' <summary>
    ''' The designation is the primary key, so each characteristic needs its own distinct text of at
    ''' most 50 characters.
    ''' </summary>
    <Key()>
    <Size(50)>
    Public Property car_designation As String
        Get
            Return fcar_designation
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("car_designation", fcar_designation, value)
        End Set
    End Property

    <Association("DOCLIGNEReferencesDOCLIGNE_CARAC", GetType(DOCLIGNE))>
    Public ReadOnly Property DOCLIGNEs As XPCollection(Of DOCLIGNE)
        Get
            ' The collection name passed here must equal this property's name.
            Return GetCollection(Of DOCLIGNE)("DOCLIGNEs")
        End Get
    End Property

End Class
End Namespace
