' Persists one subfamily record under an integer fam_code, with a prefix, display settings, an
' image, flags, a LABO reference and an optional web id. It stamps the current Windows user and
' time on creation and before every XPO save. isPrefixeDoublon reports whether the prefix
' collides, first among subfamilies of the same fam_code and then, through raw SQL, as a combined
' family-plus-subfamily prefix anywhere in the table. saveRepxSql writes straight to SQL Server
' with SqlClient, using the UnitOfWork it receives only to choose between inserting a new row and
' updating the image of an existing one.
Imports DevExpress.Xpo
Imports ZenvaLin.Ralnono
Imports ZenvaLin.Ralnono.Core.MyTypes
Imports DevExpress.Data.Filtering
Imports ZenvaLin.Ralnono.Core


Namespace ORDER
Public Class ARTICLE_FAMILLE_SSFAM
    Inherits XPLiteObject

#Region "Member Declarations"


    Dim fsfm_code As Integer
    Dim fsfm_designation As String
    Dim ffam_code As Integer
    Dim ffam_prefixe As String
    Dim fsfm_couleur As Int32
    Dim fsfm_couleurPolice As Int32
    ''' <summary>
    ''' Raw image bytes; saveRepxSql fills the stored column from a file rather than from this
    ''' field.
    ''' </summary>
    Dim fsfm_image As Byte()
    Dim fsfm_visibleTuile As Boolean
    Dim flab_code As LABO
    Dim fsfm_exclurePrestaExt As Boolean
    Dim fsfm_publicationWeb As Boolean
    Dim fsfm_user As String
    Dim fsfm_dateModif As DateTime
    ''' <summary>
    ''' Nothing here is stored as NULL, so a record can exist without a web id.
    ''' </summary>
    Dim fsfm_idWeb As Nullable(Of Long)

#End Region

#Region "Properties"


    ''' <summary>
    ''' Generated by the store on first save; until then the value is 0, which both methods below
    ''' use in their sfm_code lookups.
    ''' </summary>
    <Key(True)>
    Public Property sfm_code() As Integer
        Get
            Return fsfm_code
        End Get
        Set(ByVal Value As Integer)
            SetPropertyValue("sfm_code", fsfm_code, Value)
        End Set
    End Property

    <Size(50)>
    Public Property sfm_designation() As String
        Get
            Return fsfm_designation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sfm_designation", fsfm_designation, value)
        End Set
    End Property

    Public Property fam_code() As Integer
        Get
            Return ffam_code
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("fam_code", ffam_code, value)
        End Set
    End Property

    ''' <summary>
    ''' Backed by the field named ffam_prefixe but persisted under this property's name. The column
    ''' holds at most 5 characters.
    ''' </summary>
    <Size(5)>
    Public Property sfm_prefixe() As String
        Get
            Return ffam_prefixe
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sfm_prefixe", ffam_prefixe, value)
        End Set
    End Property

    Public Property sfm_couleur() As Int32
        Get
            Return fsfm_couleur
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("sfm_couleur", fsfm_couleur, value)
        End Set
    End Property

    Public Property sfm_couleurPolice() As Int32
        Get
            Return fsfm_couleurPolice
        End Get
        Set(ByVal value As Int32)
            SetPropertyValue("sfm_couleurPolice", fsfm_couleurPolice, value)
        End Set
    End Property

    Public Property sfm_image As Byte()
        Get
            Return fsfm_image
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue("sfm_image", fsfm_image, value)
        End Set
    End Property

    Public Property sfm_visibleTuile As Boolean
        Get
            Return fsfm_visibleTuile
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sfm_visibleTuile", fsfm_visibleTuile, value)
        End Set
    End Property

    ''' <summary>
    ''' Many-to-one side of the LABO link; XPO keeps both ends in step only if the collection on
    ''' LABO uses the same association name.
    ''' </summary>
    <Association("ARTICLE_FAMILLE_SSFAM_ReferencesLABO")>
    Public Property lab_code() As LABO
        Get
            Return flab_code
        End Get
        Set(ByVal value As LABO)
            SetPropertyValue("lab_code", flab_code, value)
        End Set
    End Property

    Public Property sfm_exclurePrestaExt As Boolean
        Get
            Return fsfm_exclurePrestaExt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sfm_exclurePrestaExt", fsfm_exclurePrestaExt, value)
        End Set
    End Property

    Public Property sfm_publicationWeb As Boolean
        Get
            Return fsfm_publicationWeb
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("sfm_publicationWeb", fsfm_publicationWeb, value)
        End Set
    End Property

    Public Property sfm_user As String
        Get
            Return fsfm_user
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sfm_user", fsfm_user, value)
        End Set
    End Property

    Public Property sfm_dateModif As DateTime
        Get
            Return fsfm_dateModif
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("sfm_dateModif", fsfm_dateModif, value)
        End Set
    End Property

    Public Property sfm_idWeb As Nullable(Of Long)
        Get
            Return fsfm_idWeb
        End Get
        Set(ByVal value As Nullable(Of Long))
            SetPropertyValue("sfm_idWeb", fsfm_idWeb, value)
        End Set
    End Property


    ''' <summary>
    ''' Articles whose reference to this class uses the same association name, built on first
    ''' access.
    ''' </summary>
    <Association("ARTICLE_ReferencesARTICLE_FAMILLE_SSFAM", GetType(ARTICLE))>
    Public ReadOnly Property ARTICLEs As XPCollection(Of ARTICLE)
        Get
            Return GetCollection(Of ARTICLE)("ARTICLEs")
        End Get
    End Property


#End Region

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    ''' <summary>
    ''' Called only for newly created objects, so loaded records keep their stored stamp until they
    ''' are next saved.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        sfm_dateModif = Now
        sfm_user = Environment.UserName
        ' Place here your initialization code.
    End Sub

    ''' <summary>
    ''' Overwrites both stamps just before each save, so values that callers set on these two
    ''' properties never reach the store through XPO.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        sfm_dateModif = Now
        sfm_user = Environment.UserName
    End Sub

#End Region

#Region "Methods"

    Public Function isPrefixeDoublon(uow As UnitOfWork) As Boolean
        ' An empty or missing prefix is never reported as a duplicate.
        If String.IsNullOrEmpty(sfm_prefixe) Then Return False
        'look dans article_famille_ssfam si existe un préfixe identique pour ce code famille
        Dim objF As ARTICLE_FAMILLE_SSFAM = uow.FindObject(Of ARTICLE_FAMILLE_SSFAM)(CriteriaOperator.And(New BinaryOperator("sfm_prefixe", sfm_prefixe), New BinaryOperator("fam_code", fam_code), New BinaryOperator("sfm_code", sfm_code, BinaryOperatorType.NotEqual)))
        ' The first check finds a different sfm_code in the same fam_code with the identical
        ' prefix. For an unsaved object sfm_code is still 0, so any such match counts.
        If objF IsNot Nothing Then Return True
        Dim strWhere As String
        ' If the parent family is missing or has no prefix, the combined check is skipped and the
        ' result is False.
        Dim objFam As ARTICLE_FAMILLE = uow.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_code", fam_code))
        If objFam IsNot Nothing Then
            If Not String.IsNullOrEmpty(objFam.fam_prefixe) Then
                ' Example: family prefix AB with subfamily prefix C gives ABC. That clashes with
                ' family A holding subfamily BC, even across different families.
                strWhere = objFam.fam_prefixe & sfm_prefixe
                ' The left join pairs each family with its subfamilies. Families with no subfamily
                ' get a NULL sfm_code, fail the <> test and are not counted. Single quotes in the
                ' combined prefix are doubled so the literal stays intact.
                Dim requete As String = "SELECT count(*) as nb FROM ARTICLE_FAMILLE f left outer join ARTICLE_FAMILLE_SSFAM s on f.fam_code = s.fam_code
                                        WHERE sfm_code <> " & sfm_code & " AND CONCAT(f.fam_prefixe , s.sfm_prefixe) = '" & strWhere.Replace("'", "''") & "'"
                ' The query yields one result set holding a single row, whose first value is the
                ' count.
                Dim result As DevExpress.Xpo.DB.SelectedData = uow.ExecuteQuery(requete)
                For Each rec As DevExpress.Xpo.DB.SelectStatementResultRow In result.ResultSet(0).Rows
                    Dim nb As Integer = CInt(rec.Values(0))
                    If nb > 0 Then
                        Return True
                    End If
                Next
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes go through a new SqlConnection rather than uow, so nothing pending in uow is
    ''' committed and its cached objects do not reflect the write. An insert lets the store assign
    ''' sfm_code without reading it back. Neither statement writes sfm_user or sfm_dateModif. A null
    ''' or empty path does nothing.
    ''' </summary>
    Public Sub saveRepxSql(uow As UnitOfWork, cheminFile As String)
        Try
            If Not String.IsNullOrEmpty(cheminFile) Then
                Dim connectionString As String = System.Configuration.ConfigurationManager.AppSettings("dbConnexion")
                Using conn As New System.Data.SqlClient.SqlConnection(connectionString)
                Dim sqlCommand As String = ""
                ' Existence is decided by sfm_code alone, so an unsaved object with code 0 takes
                ' the insert path unless a row with code 0 exists.
                Dim objET As ARTICLE_FAMILLE_SSFAM = uow.FindObject(Of ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("sfm_code", sfm_code))
                If IsNothing(objET) Then
                    sqlCommand = "INSERT INTO ARTICLE_FAMILLE_SSFAM (sfm_designation,sfm_image,fam_code,sfm_prefixe,sfm_exclurePrestaExt,sfm_couleur,sfm_couleurPolice,sfm_visibleTuile) VALUES (@designation, @BLOBData, @famCode, @prefixe, @exclurePrestaExt, @couleur, @couleurPolice, @visibleTuile)"
                Else
                    ' On update only the image changes; the designation, colours and flags held in
                    ' this object are not written.
                    sqlCommand = "UPDATE ARTICLE_FAMILLE_SSFAM SET sfm_image = @BLOBData WHERE sfm_code = " & sfm_code
                End If
                Dim SqlCmd As New System.Data.SqlClient.SqlCommand(sqlCommand, conn)
                If IsNothing(objET) Then
                    ' A null designation or prefix is stored as an empty string.
                    SqlCmd.Parameters.AddWithValue("@designation", If(sfm_designation, ""))
                    SqlCmd.Parameters.AddWithValue("@famCode", fam_code)
                    SqlCmd.Parameters.AddWithValue("@prefixe", If(sfm_prefixe, ""))
                    SqlCmd.Parameters.AddWithValue("@exclurePrestaExt", sfm_exclurePrestaExt)
                    SqlCmd.Parameters.AddWithValue("@couleur", sfm_couleur)
                    SqlCmd.Parameters.AddWithValue("@couleurPolice", sfm_couleurPolice)
                    SqlCmd.Parameters.AddWithValue("@visibleTuile", sfm_visibleTuile)
                End If
                Dim stream As IO.FileStream
                stream = New IO.FileStream(cheminFile, IO.FileMode.Open, IO.FileAccess.Read)
                ' The upper bound Length - 1 gives an array of exactly Length bytes; an empty file
                ' yields a zero-length array.
                Dim data(stream.Length - 1) As Byte
                stream.Read(data, 0, data.Length)
                stream.Close()
                ' The VarBinary parameter is sized to the data. It is added on both paths because
                ' both statements refer to @BLOBData.
                Dim blobParameter As New System.Data.SqlClient.SqlParameter("@BLOBData", System.Data.SqlDbType.VarBinary, data.Length, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), Nothing, System.Data.DataRowVersion.Current, data)
                SqlCmd.Parameters.Add(blobParameter)
                ' Using disposes the connection even when ExecuteNonQuery throws.
                conn.Open()
                SqlCmd.ExecuteNonQuery()
                conn.Close()
                End Using
            End If
        Catch ex As Exception
            ' Failures are logged and swallowed, so the caller cannot tell whether the row was
            ' written.
            Messaging.LogMsg(ex)
        End Try
    End Sub

#End Region

End Class
End Namespace
