' Persists one history entry for a document, identified by site, document type, piece number,
' third party and date, along with a hash, a message, creation stamps and a validity flag. The key
' is not generated by the database, so GetNextNumBloc works out the next number from the current
' maximum. GetDataBlockChain builds a text that identifies the entry's document.
Imports DevExpress.Xpo
Namespace ORDER
    Public Class BLOCKCHAIN_HISTO
        Inherits XPLiteObject

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub


        Private fbkc_code As Integer
        ''' <summary>
        ''' This is a plain Key without True, so XPO will not generate the value and it must be
        ''' assigned before saving. GetNextNumBloc is the helper in this class that computes it.
        ''' </summary>
        <Key>
        Public Property bkc_code() As Integer
            Get
                Return fbkc_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("bkc_code", fbkc_code, value)
            End Set
        End Property


        Private fsit_code As Integer
        Public Property sit_code() As Integer
            Get
                Return fsit_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("sit_code", fsit_code, value)
            End Set
        End Property

        Private fdot_code As Integer
        Public Property dot_code() As Integer
            Get
                Return fdot_code
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue(Of Integer)("dot_code", fdot_code, value)
            End Set
        End Property


        Private fdoe_piece As String
        <Size(30)>
        Public Property doe_piece() As String
            Get
                Return fdoe_piece
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("doe_piece", fdoe_piece, value)
            End Set
        End Property

        Private fdoe_tiers As String
        <Size(30)>
        Public Property doe_tiers() As String
            Get
                Return fdoe_tiers
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("doe_tiers", fdoe_tiers, value)
            End Set
        End Property

        Private fdoe_date As Date
        Public Property doe_date() As Date
            Get
                Return fdoe_date
            End Get
            Set(ByVal value As Date)
                SetPropertyValue(Of Date)("doe_date", fdoe_date, value)
            End Set
        End Property

        Private fbkc_message As String
        <Size(255)>
        Public Property bkc_message() As String
            Get
                Return fbkc_message
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("bkc_message", fbkc_message, value)
            End Set
        End Property

        Private fbkc_hash As String
        ''' <summary>
        ''' Unlimited size maps to the database's large-text column type, so hashes of any length
        ''' fit.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property bkc_hash() As String
            Get
                Return fbkc_hash
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("bkc_hash", fbkc_hash, value)
            End Set
        End Property

        Private fbkc_datecreation As Date
        Public Property bkc_datecreation() As Date
            Get
                Return fbkc_datecreation
            End Get
            Set(ByVal value As Date)
                SetPropertyValue(Of Date)("bkc_datecreation", fbkc_datecreation, value)
            End Set
        End Property


        Private fbkc_usercreation As String
        <Size(255)>
        Public Property bkc_usercreation() As String
            Get
                Return fbkc_usercreation
            End Get
            Set(ByVal value As String)
                SetPropertyValue(Of String)("bkc_usercreation", fbkc_usercreation, value)
            End Set
        End Property

        Private fbkc_checkValid As Boolean
        Public Property bkc_checkValid() As Boolean
            Get
                Return fbkc_checkValid
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue(Of Boolean)("bkc_checkValid", fbkc_checkValid, value)
            End Set
        End Property


        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

        ''' <summary>
        ''' Concatenates piece, document type, date and third party with dashes; the separator after
        ''' dot_code has spaces around it. The "yyy" year pattern prints at least three digits, so a
        ''' four-digit year appears in full. For example, piece F12, type 3 and tiers C01 give
        ''' "F12-3 - " followed by the date, then "-C01".
        ''' </summary>
        Function GetDataBlockChain() As String
            Return doe_piece & "-" & dot_code & " - " & doe_date.ToString("dd/MM/yyy") & "-" & doe_tiers
        End Function

        ''' <summary>
        ''' Reads Max(bkc_code) through an aggregate view and adds 1, so a highest stored code of 41
        ''' gives 42. An empty table yields no numeric maximum, so the result stays 1. On any
        ''' exception the error is logged and -1 is returned, so callers must check for -1 before
        ''' using the value.
        ''' </summary>
        Public Shared Function GetNextNumBloc(uow1 As UnitOfWork) As Integer


            Try


                Dim numBloc As Integer = 1
                Using xpv1 As New XPView(uow1, GetType(BLOCKCHAIN_HISTO))
                    ' Grouping is off and fetching is on, so the view returns a single aggregate
                    ' row with the maximum in its first column, read below as xpv1(0)(0).
                    xpv1.AddProperty("NumMax", "Max(bkc_code)", False, True, SortDirection.None)
                    If xpv1.Count > 0 Then
                        If IsNumeric(xpv1(0)(0)) Then
                            numBloc = CInt(xpv1(0)(0)) + 1
                        End If
                    End If
                End Using

                Return numBloc
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return -1

            End Try

        End Function
    End Class
End Namespace
