' Maps one persisted row that ties a CATEGORIE_COMPTABLE to a TVA record and a
' TYPE_CATEGORIE_COMPTABLE, together with an account string, a type text, and both a string and a
' numeric code. The cco_code reference is the many side of the association whose collection is
' CATEGORIE_COMPTABLE_VISUs on CATEGORIE_COMPTABLE, so setting it also places the row in that
' category's collection. Audit fields follow the same two-step pattern as the parent class: a
' creation stamp on construction, then user and modification stamp on every save.
Imports DevExpress.Xpo

Namespace ORDER
    Public Class CATEGORIE_COMPTABLE_VISU
        Inherits XPBaseObject

        Private fccv_code As Int32
        ''' <summary>
        ''' Generated by XPO on insert through Key(True), so a new object has no stored key until it
        ''' is saved.
        ''' </summary>
        <Key(True)>
        Public Property ccv_code() As Int32
            Get
                Return fccv_code
            End Get
            Set(ByVal value As Int32)
                SetPropertyValue("ccv_code", fccv_code, value)
            End Set
        End Property

        Private fccv_type As String
        Public Property ccv_type() As String
            Get
                Return fccv_type
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ccv_type", fccv_type, value)
            End Set
        End Property

        Private fccv_codeStr As String
        Public Property ccv_codeStr() As String
            Get
                Return fccv_codeStr
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ccv_codeStr", fccv_codeStr, value)
            End Set
        End Property

        Private fccv_codeNum As Int32
        Public Property ccv_codeNum() As Int32
            Get
                Return fccv_codeNum
            End Get
            Set(ByVal value As Int32)
                SetPropertyValue("ccv_codeNum", fccv_codeNum, value)
            End Set
        End Property

        Private fcco_code As CATEGORIE_COMPTABLE
        ''' <summary>
        ''' Setting this to another category moves the row from the old category's
        ''' CATEGORIE_COMPTABLE_VISUs collection to the new one's, and Nothing detaches it. The
        ''' association string must match the one on the collection exactly.
        ''' </summary>
        <Association("CATEGORIE_COMPTABLE_VISUReferencesCATEGORIE_COMPTABLE")>
        Public Property cco_code() As CATEGORIE_COMPTABLE
            Get
                Return fcco_code
            End Get
            Set(ByVal value As CATEGORIE_COMPTABLE)
                SetPropertyValue(Of CATEGORIE_COMPTABLE)("cco_code", fcco_code, value)
            End Set
        End Property

        Private ftva_code As TVA
        ''' <summary>
        ''' Paired by name with a collection declared under the same association string, which must
        ''' match exactly on both sides.
        ''' </summary>
        <Association("CATEGORIE_COMPTABLE_VISUReferencesTVA")>
        Public Property tva_code() As TVA
            Get
                Return ftva_code
            End Get
            Set(ByVal value As TVA)
                SetPropertyValue("tva_code", ftva_code, value)
            End Set
        End Property

        Private ftyc_code As TYPE_CATEGORIE_COMPTABLE
        ''' <summary>
        ''' Kept separately from the category's own tyc_code, so the two can hold different values
        ''' unless calling code keeps them in step.
        ''' </summary>
        <Association("CATEGORIE_COMPTABLE_VISUReferencesTYPE_CATEGORIE_COMPTABLE")>
        Public Property tyc_code() As TYPE_CATEGORIE_COMPTABLE
            Get
                Return ftyc_code
            End Get
            Set(ByVal value As TYPE_CATEGORIE_COMPTABLE)
                SetPropertyValue(Of TYPE_CATEGORIE_COMPTABLE)("tyc_code", ftyc_code, value)
            End Set
        End Property

        Private fccv_compte As String
        Public Property ccv_compte() As String
            Get
                Return fccv_compte
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ccv_compte", fccv_compte, value)
            End Set
        End Property

        Private fccv_user As String
        Public Property ccv_user() As String
            Get
                Return fccv_user
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ccv_user", fccv_user, value)
            End Set
        End Property

        Private fccv_dateCreation As Date
        Public Property ccv_dateCreation() As Date
            Get
                Return fccv_dateCreation
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("ccv_dateCreation", fccv_dateCreation, value)
            End Set
        End Property

        Private fccv_dateModif As Date
        Public Property ccv_dateModif() As Date
            Get
                Return fccv_dateModif
            End Get
            Set(ByVal value As Date)
                SetPropertyValue("ccv_dateModif", fccv_dateModif, value)
            End Set
        End Property

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
            ' This constructor is used when an object is loaded from a persistent storage.
            ' Do not place any code here or place it only when the IsLoading property is false,
            ' or as an alternative, move your initialization code into the AfterConstruction method.
        End Sub
        ''' <summary>
        ''' Called only for newly created objects, not for loaded ones, so ccv_dateCreation and the
        ''' first ccv_user value are stamped once, using local time and the operating-system account
        ''' name.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' Place here your initialization code.

            ccv_dateCreation = Now
            ccv_user = Environment.UserName

        End Sub

        ''' <summary>
        ''' Overwrites ccv_user with the account saving now and stamps ccv_dateModif on every save,
        ''' the first insert included, so a freshly created row already has a modification date.
        ''' </summary>
        Protected Overrides Sub OnSaving()
            ' Place here your code executed just before save.

            ccv_user = Environment.UserName
            ccv_dateModif = Now

        End Sub

    End Class
End Namespace
