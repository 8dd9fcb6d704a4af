' Points the default XPO data layer at the database "ACSIMMO_" plus the file code, on the server
' and with the authentication text read from app settings. A plain SqlConnection is opened and
' closed first. If the database can't be reached, a warning is shown and False is returned before
' the XPO defaults are touched.
#Region "Imports"
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Configuration
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports ZenvaLin.ORDER

#End Region


Namespace Ralnono.Core
Public Class Connection
    Public Shared Function MiseajourConnexionDefaut(ByVal CodeDossier As String) As Boolean
        Dim nomserveur As String = ConfigurationManager.AppSettings("NomServeur")
        Dim typeAuthentification As String = ConfigurationManager.AppSettings("Authentification")
        Dim base As String = "ACSIMMO_" + CodeDossier
        Dim ConnectionString As String = String.Format("Data Source={0};Initial Catalog={1};{2}", nomserveur, base, typeAuthentification)

        Using conn = New SqlConnection(ConnectionString)
            Try
                conn.Open()
                conn.Close()
                Debug.Print("ok connexion")
            Catch ex As Exception
                Debug.Print(ex.ToString)
                XtraMessageBox.Show("La base " + base + " n'est pas accessible sur le serveur" + nomserveur, "Echec connexion", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End Using


        Try
            ' The default session is cleared so no session tied to the previous data layer is
            ' kept. SchemaAlreadyExists keeps XPO from creating tables.
            XpoDefault.ConnectionString = vbNullString
            XpoDefault.DataLayer = XpoDefault.GetDataLayer(ConnectionString, AutoCreateOption.SchemaAlreadyExists)
            XpoDefault.Session = Nothing


            Return True
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return False
        End Try

    End Function

End Class

End Namespace
