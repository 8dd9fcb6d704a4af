' Holds files stored as binary blobs in the FICHIER table, identified by fic_code and looked up by
' name and edition type. saveFichierSql uses this object's fic_nom and fic_typeEdition to choose
' between inserting a row and overwriting the matching one. It sends the content and the name as
' SqlClient parameters and returns the row's code. RecupFichier reads the blob for this object's
' own fic_code and, for report layouts, writes it to a folder under My Documents. TypeFichier
' selects the branch in both methods and is the value stored in fic_type.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports System.IO
Imports ZenvaLin.Ralnono.Core
Namespace ORDER
Public Class FICHIER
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

    Private ffic_code As Integer
    <DevExpress.Xpo.Key(True)>
    Public Property fic_code As Integer
        Get
            Return ffic_code
        End Get
        Set(value As Integer)
            SetPropertyValue("fic_code", ffic_code, value)
        End Set
    End Property
    Private ffic_nom As String
    Public Property fic_nom As String
        Get
            Return ffic_nom
        End Get
        Set(value As String)
            SetPropertyValue("fic_nom", ffic_nom, value)
        End Set
    End Property
    Private ffic_fichier As System.Byte()
    ''' <summary>
    ''' Size(-1) maps the blob to an unlimited-length binary column.
    ''' </summary>
    <DevExpress.Xpo.Size(-1)>
    Public Property fic_fichier As System.Byte()
        Get
            Return ffic_fichier
        End Get
        Set(value As System.Byte())
            SetPropertyValue("fic_fichier", ffic_fichier, value)
        End Set
    End Property
    Private ffic_version As Integer
    Public Property fic_version As Integer
        Get
            Return ffic_version
        End Get
        Set(value As Integer)
            SetPropertyValue("fic_version", ffic_version, value)
        End Set
    End Property
    Private ffic_typeEdition As Integer
    Public Property fic_typeEdition As Integer
        Get
            Return ffic_typeEdition
        End Get
        Set(value As Integer)
            SetPropertyValue("fic_typeEdition", ffic_typeEdition, value)
        End Set
    End Property
    Private ffic_user As String
    Public Property fic_user As String
        Get
            Return ffic_user
        End Get
        Set(value As String)
            SetPropertyValue("fic_user", ffic_user, value)
        End Set
    End Property
    ''' <summary>
    ''' Set by EDITION.saveRepxSql and copied by EDITION.RecupRepxSql into the edition's
    ''' last-version date.
    ''' </summary>
    Private ffic_dateModif As Date
    Public Property fic_dateModif As Date
        Get
            Return ffic_dateModif
        End Get
        Set(value As Date)
            SetPropertyValue("fic_dateModif", ffic_dateModif, value)
        End Set
    End Property
    Private ffic_type As Integer
    Public Property fic_type As Integer
        Get
            Return ffic_type
        End Get
        Set(value As Integer)
            SetPropertyValue("fic_type", ffic_type, value)
        End Set
    End Property

    ''' <summary>
    ''' The numeric values are what fic_type stores, and EDITION.saveRepxSql writes TypeRepx as 1
    ''' into new rows, so the numbers must not change.
    ''' </summary>
    Public Enum TypeFichier
        TypeRepx = 1
        TypeParamGrille = 2
        TypeLogo = 3
    End Enum

    Public Const LogoDossier As String = "LOGO"
    Public Const LogoSitePrefixe As String = "LOGOSITE"

    ''' <summary>
    ''' Does not save this object; it only supplies fic_nom and fic_typeEdition to locate the row.
    ''' Returns that row's fic_code, or -1 when any step throws, with the error logged.
    ''' </summary>
    Public Function saveFichierSql(ByVal uow As DevExpress.Xpo.UnitOfWork, ByVal cheminFile As String, typeFichier As FICHIER.TypeFichier) As Integer
        Try
            Dim oConnect As New SqlClient.SqlConnection(ModMain.GlobConnectionString)
            Dim query As String = ""

            'Lecture sur fichier repx
            Dim version As Integer = 0
            ' Only report layouts are opened to read a version from the Tag; any other type is
            ' stored as raw bytes with version 0.
            Select Case typeFichier
                Case FICHIER.TypeFichier.TypeRepx

                    Dim xtraReportForPreview As XtraReport = Nothing
                    xtraReportForPreview = DevExpress.XtraReports.UI.XtraReport.FromFile(cheminFile, True)


                    If Not String.IsNullOrEmpty(xtraReportForPreview.Tag) Then
                        ' A Tag of "5" stores version 5; non-numeric text makes CInt throw and the
                        ' method return -1.
                        version = CInt(xtraReportForPreview.Tag)
                    Else
                        version = 0
                    End If
                    xtraReportForPreview.Dispose()
            End Select


            'Rechercher si existant
            Dim oFichier As FICHIER = uow.FindObject(Of FICHIER)(CriteriaOperator.And(
                                                                New BinaryOperator("fic_nom", fic_nom),
                                                                New BinaryOperator("fic_typeEdition", fic_typeEdition)))
            If IsNothing(oFichier) Then ' Nouveau

                ' The name travels as the @fic_nom parameter, so quotes in it need no escaping;
                ' the type is written as the enum's number, e.g. TypeLogo as 3.
                query = "INSERT INTO FICHIER (fic_nom,fic_fichier,fic_version,fic_typeEdition,fic_type) VALUES (@fic_nom, " _
                    & "@BLOBData,'" & version & "', " & fic_typeEdition & "," & typeFichier & ")"
            Else
                'Update
                query = "UPDATE FICHIER SET fic_fichier = @BLOBData, fic_version = '" & version & "' " _
                    & "WHERE fic_code = " & oFichier.fic_code
            End If


            Dim command As New SqlClient.SqlCommand(query, oConnect)
            ' The file is opened whatever the type; a missing path throws here, before any SQL
            ' runs, and the method returns -1.
            Dim stream As New FileStream(cheminFile, FileMode.Open, FileAccess.Read)
            Dim a(stream.Length - 1) As Byte
            stream.Read(a, 0, a.Length)
            stream.Close()

            Dim Param As New SqlClient.SqlParameter("@BLOBData", SqlDbType.VarBinary, a.Length, ParameterDirection.Input, False, 0, 0, Nothing, DataRowVersion.Current, a)
            command.Parameters.Add(Param)
            ' A Nothing name is sent as an empty string, since a parameter whose value is Nothing
            ' is not sent to the server.
            command.Parameters.AddWithValue("@fic_nom", If(fic_nom, ""))

            Try
                ' Open sits inside the Try so that Close in Finally runs even when opening fails.
                oConnect.Open()
                command.ExecuteNonQuery()
            Finally
                oConnect.Close()
            End Try

            If IsNothing(oFichier) Then
                ' After an insert the row is looked up again to learn its generated fic_code; if
                ' it still is not found, reading fic_code below throws and -1 is returned.
                oFichier = uow.FindObject(Of FICHIER)(CriteriaOperator.And(
                                                                       New BinaryOperator("fic_nom", fic_nom),
                                                                       New BinaryOperator("fic_typeEdition", fic_typeEdition)))
            End If

            Return oFichier.fic_code


        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Works from this object's fic_code and fic_type; errors are logged and swallowed, and the
    ''' method returns nothing that would signal failure.
    ''' </summary>
    Public Sub RecupFichier()
        Dim version As Integer = 0
        Dim MyDocumentsPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        Dim sConnectString = ModMain.GlobConnectionString
        Dim CnSql As New SqlClient.SqlConnection(sConnectString)

        Try
            Dim requete As String = ""
            requete = "SELECT fic_fichier FROM FICHIER WHERE fic_code = " & Me.fic_code


            Dim cmd As New SqlClient.SqlCommand(requete, CnSql)
            Dim sda As New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataSet

            sda.Fill(ds, "FICHIER")

            Dim nb As Integer = ds.Tables("FICHIER").Rows.Count

            If nb > 0 Then
                Dim b() As Byte
                ' The last row is used; a NULL blob cannot convert to Byte() and ends in the
                ' Catch.
                b = ds.Tables("FICHIER").Rows(nb - 1)("fic_fichier")
                Dim ms As New MemoryStream(b) ' convertit les bytes en flux
                Select Case Me.fic_type
                    Case FICHIER.TypeFichier.TypeRepx
                        ' This is the same folder that EDITION.RecupRepxSql writes to.
                        Dim cheminDossier As String = MyDocumentsPath + "\Lumis traiteur\Editions\"
                        Dim myReport As DevExpress.XtraReports.UI.XtraReport = DevExpress.XtraReports.UI.XtraReport.FromStream(ms, True)

                        If Not IsNothing(myReport) Then

                            If Directory.Exists(cheminDossier) = False Then
                                Directory.CreateDirectory(cheminDossier)
                            End If
                            ' Only the file-name part of fic_nom is used, e.g. a fic_nom of
                            ' Reports\Facture.repx is saved as Facture.repx in that folder.
                            Dim cheminRepx As String = cheminDossier & Path.GetFileName(Me.fic_nom)

                            ' An existing file is removed before SaveLayout writes the fresh copy.
                            If File.Exists(cheminRepx) Then
                                File.Delete(cheminRepx)
                            End If


                            If Not String.IsNullOrEmpty(myReport.Tag) Then
                                version = CInt(myReport.Tag)
                            Else
                                version = 0
                            End If

                            myReport.SaveLayout(cheminRepx)
                        End If

                    Case FICHIER.TypeFichier.TypeParamGrille
                        Dim cheminDossier As String = MyDocumentsPath + "\Lumis traiteur\Grille\"
                End Select
            End If


        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

End Class
End Namespace
