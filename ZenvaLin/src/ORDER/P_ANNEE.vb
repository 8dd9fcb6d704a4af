' Stores one row per year number with a single DateTime value, can_premierlundi, as an XPO object.
' Both setters go through SetPropertyValue so that the session tracks changes.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Namespace ORDER
    Public Class P_ANNEE
        Inherits XPBaseObject

#Region "Implementation"

        Private fcan_annee As Integer
        ''' <summary>
        ''' Key() without True makes the year itself the key: the caller must assign it before
        ''' saving, and no two rows can share a year.
        ''' </summary>
        <Key()>
        Public Property can_annee() As Integer
            Get
                Return Me.fcan_annee
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("can_annee", fcan_annee, Value)
            End Set
        End Property


        Private fcan_premierlundi As DateTime
        Public Property can_premierlundi() As DateTime
            Get
                Return Me.fcan_premierlundi
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue("can_premierlundi", fcan_premierlundi, Value)
            End Set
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
