' Describes a report layout and moves its .repx file between the local disk and the FICHIER table.
' An EDITION and a FICHIER are linked only by matching edi_nomEdition and edi_typeEdition against
' fic_nom and fic_typeEdition. saveRepxSql reads the local file, takes the layout version from the
' report's Tag, inserts or updates the FICHIER blob with a direct SqlClient command, then finds
' the row again through the unit of work to stamp version and dates and commit. RecupRepxSql
' reverses the flow, writing a FICHIER blob back to a folder under My Documents and pointing
' edi_cheminFichier at it, without committing.
Imports ZenvaLin.Ralnono.Core
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering

Namespace ORDER
Public Class EDITION
    Inherits DevExpress.Xpo.XPBaseObject

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false,
        ' or as an alternative, move your initialization code into the AfterConstruction method.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.

    End Sub

    Private fedi_code As Integer
    <DevExpress.Xpo.Key(True)>
    Public Property edi_code As Integer
        Get
            Return fedi_code
        End Get
        Set(value As Integer)
            SetPropertyValue("edi_code", fedi_code, value)
        End Set
    End Property
    Private fedi_cheminFichier As String
    ''' <summary>
    ''' Size(-1) maps the path to an unlimited-length column.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    Public Property edi_cheminFichier As String
        Get
            Return fedi_cheminFichier
        End Get
        Set(value As String)
            SetPropertyValue("edi_cheminFichier", fedi_cheminFichier, value)
        End Set
    End Property
    Private fedi_nomEdition As String
    Public Property edi_nomEdition As String
        Get
            Return fedi_nomEdition
        End Get
        Set(value As String)
            SetPropertyValue("edi_nomEdition", fedi_nomEdition, value)
        End Set
    End Property
    Private fedi_typeEdition As Integer
    Public Property edi_typeEdition As Integer
        Get
            Return fedi_typeEdition
        End Get
        Set(value As Integer)
            SetPropertyValue("edi_typeEdition", fedi_typeEdition, value)
        End Set
    End Property
    Private fedi_poid As Boolean
    Public Property edi_poid As Boolean
        Get
            Return fedi_poid
        End Get
        Set(value As Boolean)
            SetPropertyValue("edi_poid", fedi_poid, value)
        End Set
    End Property
    Private fedi_Multi As Boolean
    Public Property edi_Multi As Boolean
        Get
            Return fedi_Multi
        End Get
        Set(value As Boolean)
            SetPropertyValue("edi_Multi", fedi_Multi, value)
        End Set
    End Property
    Private fedi_version As Integer
    Public Property edi_version As Integer
        Get
            Return fedi_version
        End Get
        Set(value As Integer)
            SetPropertyValue("edi_version", fedi_version, value)
        End Set
    End Property
    Private fedi_user As String
    Public Property edi_user As String
        Get
            Return fedi_user
        End Get
        Set(value As String)
            SetPropertyValue("edi_user", fedi_user, value)
        End Set
    End Property
    Private fedi_dateDerniereVersion As Date
    Public Property edi_dateDerniereVersion As Date
        Get
            Return fedi_dateDerniereVersion
        End Get
        Set(value As Date)
            SetPropertyValue("edi_dateDerniereVersion", fedi_dateDerniereVersion, value)
        End Set
    End Property
    Private fedi_autorizeQteZero As Boolean
    Public Property edi_autorizeQteZero As Boolean
        Get
            Return fedi_autorizeQteZero
        End Get
        Set(value As Boolean)
            SetPropertyValue("edi_autorizeQteZero", fedi_autorizeQteZero, value)
        End Set
    End Property

    Private ffic_code As Integer
    Public Property fic_code As Integer
        Get
            Return ffic_code
        End Get
        Set(value As Integer)
            SetPropertyValue("fic_code", ffic_code, value)
        End Set
    End Property


    ''' <summary>
    ''' Returns the fic_code of the matching FICHIER row, or -1 when no row matches after the write
    ''' or when any step throws; errors are logged, not rethrown. The connection string comes from
    ''' the dbConnexion app setting, not from ModMain.GlobConnectionString as in RecupRepxSql.
    ''' </summary>
    Public Function saveRepxSql(uow As DevExpress.Xpo.UnitOfWork, ByVal cheminFile As String) As Integer
        Try
            Dim sConnectString = System.Configuration.ConfigurationManager.AppSettings("dbConnexion")
            Dim oConnect As New SqlClient.SqlConnection(sConnectString)
            Dim query As String = ""

            'Lecture sur fichier repx
            Dim version As Integer = 0

            Dim xtraReportForPreview As XtraReport = Nothing
            Dim sNomFichier As String = ""
            Dim dateNow As DateTime = DateTime.Now
            ' When the file is missing, version stays 0 and no SQL runs, but an existing FICHIER
            ' is still found below and gets version 0 and the current date stamped on it.
            If IO.File.Exists(cheminFile) Then
                xtraReportForPreview = DevExpress.XtraReports.UI.XtraReport.FromFile(cheminFile, True)
                If Not String.IsNullOrEmpty(xtraReportForPreview.Tag) Then
                    ' The layout's Tag must hold integer text: a Tag of "3" gives version 3, while
                    ' a non-numeric Tag makes CInt throw and the method return -1.
                    version = CInt(xtraReportForPreview.Tag)
                Else
                    version = 0
                End If
                ' The report is loaded only to read its Tag; the file's raw bytes are read
                ' separately below.
                xtraReportForPreview.Dispose()
            End If


            'Rechercher si existant
            Dim oFichier As FICHIER = uow.FindObject(Of FICHIER)(CriteriaOperator.And(
                                                                 New BinaryOperator("fic_nom", Me.edi_nomEdition),
                                                                 New BinaryOperator("fic_typeEdition", Me.edi_typeEdition)))
            ' Doubling single quotes keeps the name valid inside the quoted INSERT literal, e.g.
            ' l'été becomes l''été; the FindObject criteria above take the raw name.
            If edi_nomEdition.Contains("'") Then
                sNomFichier = edi_nomEdition.Replace("'", "''")
            Else
                sNomFichier = edi_nomEdition
            End If
            If IsNothing(oFichier) Then ' Nouveau

                ' New rows get fic_type TypeRepx, which concatenates as 1, and the version is
                ' written as a quoted literal.
                query = "INSERT INTO FICHIER (fic_nom,fic_fichier,fic_version,fic_typeEdition,fic_type) VALUES ('" & sNomFichier & "', " _
                    & "@BLOBData,'" & version & "', " & edi_typeEdition & "," & FICHIER.TypeFichier.TypeRepx & ")"
            Else
                'Update
                query = "UPDATE FICHIER SET fic_fichier = @BLOBData, fic_version = '" & version & "', OptimisticLockField=OptimisticLockField+1 " _
                    & " WHERE fic_code = " & oFichier.fic_code
            End If

            If IO.File.Exists(cheminFile) Then
                Dim command As New SqlClient.SqlCommand(query, oConnect)
                ' The whole file is read into one array sized to its length and sent as a single
                ' VarBinary parameter.
                Dim stream As New FileStream(cheminFile, FileMode.Open, FileAccess.Read)
                Dim a(stream.Length - 1) As Byte
                stream.Read(a, 0, a.Length)
                stream.Close()

                Dim Param As New SqlClient.SqlParameter("@BLOBData", SqlDbType.VarBinary, a.Length, ParameterDirection.Input, False, 0, 0, Nothing, DataRowVersion.Current, a)
                command.Parameters.Add(Param)

                ' The connection is opened only for this command and closed in Finally, so a
                ' failing statement does not leave it open.
                oConnect.Open()
                Try
                    command.ExecuteNonQuery()
                Finally
                    oConnect.Close()
                End Try
            End If

            'Enregistrer Version et date
            oFichier = uow.FindObject(Of FICHIER)(CriteriaOperator.And(
                                                                New BinaryOperator("fic_nom", edi_nomEdition),
                                                                New BinaryOperator("fic_typeEdition", edi_typeEdition)))
            If Not IsNothing(oFichier) Then
                ' This EDITION and the FICHIER receive the same moment, dateNow, which was
                ' captured before the file was read.
                edi_version = version
                edi_dateDerniereVersion = dateNow
                oFichier.fic_dateModif = dateNow

                ' Takes whichever DOSSIER FindObject returns first among those with dos_code of
                ' zero or more and stamps the same date on it; with none, this step is skipped.
                Dim oDos As DOSSIER = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 0, BinaryOperatorType.GreaterOrEqual))
                If Not IsNothing(oDos) Then
                    oDos.soc_repxDateDernModif = dateNow
                End If

                ' Commits the stamped changes held by uow; when no FICHIER is found, nothing is
                ' committed and -1 is returned.
                uow.CommitChanges()
            End If


            If Not IsNothing(oFichier) Then
                Return oFichier.fic_code
            Else
                Return -1
            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Errors are logged and swallowed, so a caller cannot tell whether the file was written.
    ''' </summary>
    Public Sub RecupRepxSql(ByVal oFichier As FICHIER)
        Dim version As Integer = 0
        Dim MyDocumentsPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Dim sConnectString = ModMain.GlobConnectionString
        Dim CnSql As New SqlClient.SqlConnection(sConnectString)

        Try
            Dim requete As String = ""
            ' Only the blob column is read; if several rows came back, the last one would be used.
            requete = "SELECT fic_fichier FROM FICHIER WHERE fic_code = " & oFichier.fic_code

            Dim cmd As New SqlClient.SqlCommand(requete, CnSql)
            Dim sda As New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataSet

            sda.Fill(ds, "FICHIER")

            Dim nb As Integer = ds.Tables("FICHIER").Rows.Count

            If nb > 0 Then
                ' A NULL blob leaves both the disk and this object untouched.
                If Not IsDBNull(ds.Tables("FICHIER").Rows(nb - 1)("fic_fichier")) Then 'C'est une ligne avec un fichier existant

                    Dim b() As Byte
                    b = ds.Tables("FICHIER").Rows(nb - 1)("fic_fichier")
                    Dim ms As New MemoryStream(b) ' convertit les bytes en flux

                    ' Loads the layout straight from the bytes; its Tag carries the version read
                    ' below.
                    Dim myReport As DevExpress.XtraReports.UI.XtraReport = DevExpress.XtraReports.UI.XtraReport.FromStream(ms, True)

                    If Not IsNothing(myReport) Then

                        Dim cheminDossier As String = MyDocumentsPath + "\Lumis traiteur\Editions\"

                        If Directory.Exists(cheminDossier) = False Then
                            Directory.CreateDirectory(cheminDossier)
                        End If

                        ' Keeps only the file name of the current path, e.g. Reports\Facture.repx
                        ' becomes cheminDossier & "Facture.repx".
                        Me.edi_cheminFichier = cheminDossier & Path.GetFileName(Me.edi_cheminFichier)

                        ' An existing copy is deleted before SaveLayout writes the new one.
                        If File.Exists(Me.edi_cheminFichier) Then
                            File.Delete(Me.edi_cheminFichier)
                        End If

                        If Not String.IsNullOrEmpty(myReport.Tag) Then
                            version = CInt(myReport.Tag)
                        Else
                            version = 0
                        End If

                        Me.edi_version = version
                        ' The local date comes from the FICHIER's fic_dateModif, as stamped by
                        ' saveRepxSql, not from the current time.
                        Me.edi_dateDerniereVersion = oFichier.fic_dateModif


                        ' Writes the layout to edi_cheminFichier; the new path, version and date
                        ' on this object stay in memory until its session commits.
                        myReport.SaveLayout(Me.edi_cheminFichier)

                    End If

                End If
            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

End Class
End Namespace
