' Maps a service that groups employees, with a label, an integer ems_pole and a Boolean
' ems_departsoir flag. Its EMPLOYEs collection is the many side of the association whose single
' side is EMPLOYE.ems_code.
Imports DevExpress.Xpo

Namespace ORDER
Public Class EMPLOYESERVICE
    Inherits XPBaseObject

    Private fems_code As Integer
    Private fems_libelle As String
    Private fems_pole As Integer
    Private fems_departsoir As Boolean

    ''' <summary>
    ''' Key(True) makes XPO assign ems_code on the first save, so new objects hold zero until they
    ''' are committed.
    ''' </summary>
    <Key(True)>
    Public Property ems_code() As Integer
        Get
            Return fems_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ems_code", fems_code, value)
        End Set
    End Property

    <Size(50)>
    Public Property ems_libelle() As String
        Get
            Return fems_libelle
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ems_libelle", fems_libelle, value)
        End Set
    End Property

    Public Property ems_pole() As Integer
        Get
            Return fems_pole
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("ems_pole", fems_pole, value)
        End Set
    End Property

    Public Property ems_departsoir() As Boolean
        Get
            Return fems_departsoir
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("ems_departsoir", fems_departsoir, value)
        End Set
    End Property

    ''' <summary>
    ''' Loads the employees whose ems_code reference is this object. The association string must
    ''' equal the one on EMPLOYE.ems_code for XPO to pair the two ends.
    ''' </summary>
    <Association("EMPLOYEReferencesEMPLOYESERVICE", GetType(EMPLOYE))>
    Public ReadOnly Property EMPLOYEs() As XPCollection(Of EMPLOYE)
        Get
            Return GetCollection(Of EMPLOYE)("EMPLOYEs")
        End Get
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Vous pouvez placer ici le code d'initialisation
    End Sub


End Class
End Namespace
