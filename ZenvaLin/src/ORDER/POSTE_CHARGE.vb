' Persists one row per code with a designation of up to 50 characters as an XPO object bound to a
' Session. Each setter goes through SetPropertyValue so that the session records the change.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Namespace ORDER
    Public Class POSTE_CHARGE
        Inherits XPBaseObject

#Region "Implementation"

        Private fpsc_code As Integer
        ''' <summary>
        ''' Key() without True means XPO does not generate the key, so a caller must assign psc_code
        ''' before saving.
        ''' </summary>
        <Key()>
        Public Property psc_code() As Integer
            Get
                Return Me.fpsc_code
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("psc_code", fpsc_code, Value)
            End Set
        End Property

        Private fpsc_designaiton As String
        <Size(50)>
        Public Property psc_designaiton() As String
            Get
                Return fpsc_designaiton
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("psc_designaiton", fpsc_designaiton, Value)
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
