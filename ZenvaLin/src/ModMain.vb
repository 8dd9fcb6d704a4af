' Startup module for a Windows Forms desktop application. Main reads app settings for DPI
' awareness and an article-module flag, shows a splash screen and forces French culture. It then
' takes the database connection string from config, or from the first line of a file passed as the
' first argument, builds the XPO data layer and runs XMdi as the main window. The public fields
' hold global state shared with the rest of the program: user identity, feature flags, the
' connection string and a remote-host flag. EnableHighDPI is called before the splash screen is
' shown, and an "/install" argument skips the data layer entirely.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.Lexiquelocal
Imports DevExpress.Utils
Imports DevExpress.Utils.DirectXPaint
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Module ModMain

    Public GlobLexique As New Lexiques
    Public GlobCollImg As DevExpress.Utils.SvgImageCollection
    Public GlobTempo As Integer = 500

    Public Const CstRowHeight = 25
    Public GlobFichierParamLog As String = ""
    Public GlobDernLogin As String = ""
    Public GlobAdmin As Boolean = False
    Public GlobCodeUtilisateur As String
    Public GlobNomUtilisateur As String
    Public GlobAzureConnect As Boolean = False

    Public globModeFacturation As Boolean = False
    Public globPrestashop As Boolean = False
    Public globModuleArticle As Boolean = False

    ''' <summary>
    ''' Stored as Integer, so any other value of the MethodeCalculMargeArt enum can be assigned
    ''' later.
    ''' </summary>
    Public globMethodeTauxMarge As Integer = MethodeCalculMargeArt.TauxDeMarque

    Public globNiveauHighDPI As Integer
    Public GlobTactile As Boolean
    Public GlobModAutocreate As Boolean = False
    Public GlobConnectionString As String = ""
    Public GlobModeSMS As Boolean = False
    Public GlobMdi As XMdi
    Public GlobHashFichier As New Hashtable

    ''' <summary>
    ''' Win32 shcore API; the returned HRESULT is kept in hr by EnableHighDPI.
    ''' </summary>
    <DllImport("shcore.dll", EntryPoint:="SetProcessDpiAwareness", SetLastError:=True)>
    Private Function SetProcessDpiAwareness(ByVal value As _Process_DPI_Awareness) As Integer
    End Function

    ''' <summary>
    ''' Mirrors the values accepted by SetProcessDpiAwareness; Main only ever passes 1 or 2.
    ''' </summary>
    Private Enum _Process_DPI_Awareness As Integer
        Process_DPI_Unaware = 0
        Process_System_DPI_Aware = 1
        Process_Per_Monitor_DPI_Aware = 2
    End Enum

    Private sHote As String = "ftp.files.example"
    Private sPort As Integer = 21
    Private sUser As String = "ftpuser"
    Private sPassword As String = "<FTP_PASSWORD>"

    ''' <summary>
    ''' Sets process DPI awareness from nivDPI (1 = system, 2 = per-monitor), then switches
    ''' DevExpress forms to DirectX painting with a limit of 10 devices and turns on automatic DPI
    ''' scaling. Any exception is logged and startup continues without these settings.
    ''' </summary>
    Public Sub EnableHighDPI(nivDPI As Integer)
        Try

            Dim hr As Integer = SetProcessDpiAwareness(CType(nivDPI, _Process_DPI_Awareness))

            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)
            WindowsFormsSettings.ForceDirectXPaint()
            DirectXDeviceManager.Default.DeviceLimit = 10
            WindowsFormsSettings.AllowAutoScale = DefaultBoolean.True
            WindowsFormsSettings.AllowDpiScale = True
            WindowsFormsSettings.SetDPIAware()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Public Const RUNTIME_LICENSE_KEY As String = "<RUNTIME_LICENSE_KEY>"

    ''' <summary>
    ''' Point d'entrée principal de l'application.
    ''' </summary>
    <STAThread()>
    Sub Main()
        Dim i As Integer
        Try
            My.User.InitializeWithWindowsUser()
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

            ' A missing, empty, non-numeric or out-of-range HIGHDPI value leaves the level at 0,
            ' so DPI handling stays off; for example, "2" selects per-monitor awareness.
            Dim strHighDpi As String = System.Configuration.ConfigurationManager.AppSettings("HIGHDPI")

            Dim niveauHighDpi As Integer = 0

            If Not String.IsNullOrEmpty(strHighDpi) Then
                ' A failed TryParse sets niveauHighDpi to 0, so the empty Then block needs no
                ' Else.
                If Integer.TryParse(strHighDpi, niveauHighDpi) Then
                End If
            End If
            If niveauHighDpi = 1 OrElse niveauHighDpi = 2 Then
                EnableHighDPI(niveauHighDpi)

            End If
            ' Stored even when 0, so other code can read the level that was chosen.
            globNiveauHighDPI = niveauHighDpi

            ' Only the exact string "1" turns the article module on; any other value, or no value,
            ' leaves it off.
            Dim strModArticle As String = System.Configuration.ConfigurationManager.AppSettings("ModuleArticle")

            If Not String.IsNullOrEmpty(strModArticle) Then
                If strModArticle = "1" Then
                    globModuleArticle = True
                Else
                    globModuleArticle = False
                End If

            Else
                globModuleArticle = False
            End If


            SplashScreen1.Show()

            SplashScreen1.LogTraitement("Chargement des modules...")

            ' Both formatting and UI resources are forced to French, whatever the Windows setting
            ' is.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("fr-FR")

            SplashScreen1.LogTraitement("Connexion à la base de données...")
            Dim strConnexion As String
            strConnexion = System.Configuration.ConfigurationManager.AppSettings("dbConnexion")

            ' Cleared so that XPO relies only on the data layer built below.
            XpoDefault.ConnectionString = Nothing

            If Not String.IsNullOrEmpty(strConnexion) Then


                ' Connection strings aimed at the remote SQL host need internet access. If the
                ' check fails, the splash screen closes, a warning is shown and Main returns
                ' without starting the application.
                If strConnexion.Contains("Data Source=tcp:portalsql.example") Then
                    If Not Web.CheckForInternetConnection() Then
                        SplashScreen1.Close()
                        SplashScreen1.Dispose()
                        Messaging.ShowWarningMsg("Il semblerait que vous soyez pas connecté à internet.La connexion à votre base peux rencontrer des difficultés.", "Connexion")
                        Exit Sub
                    End If


                End If


            End If

            Dim bInstall As Boolean = False

            ' Only the first argument is inspected.
            If My.Application.CommandLineArgs IsNot Nothing AndAlso My.Application.CommandLineArgs.Count > 0 Then
                Select Case My.Application.CommandLineArgs(0)
                    Case "/install"
                        MsgBox("installation")
                        bInstall = True
                    Case "/EXE"
                        GlobModAutocreate = False
                    Case "/SMS"
                        GlobModeSMS = True
                    Case Else
                        ' Any other argument is treated as a shortcut file path whose first line
                        ' replaces the connection string from config. If reading fails, a message
                        ' is shown and the configured value is kept.
                        Dim FileName As String = My.Application.CommandLineArgs(0)

                        Try
                            Dim line As String
                            Using sR As New StreamReader(FileName)
                            line = sR.ReadLine()

                            Do While Not line Is Nothing

                                ' i stays 0, so the loop leaves after taking the first line; an
                                ' empty file leaves strConnexion unchanged.
                                If i = 0 Then


                                    strConnexion = line
                                    Exit Do

                                End If
                            Loop
                            End Using
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Erreur Raccourci", MessageBoxButtons.OK, MessageBoxIcon.Error)


                        End Try

                End Select
            End If

            ' Kept globally after any override, so the rest of the program reuses the same string.
            GlobConnectionString = strConnexion

            If bInstall = False Then

                If GlobModAutocreate = True Then
                    ' Both branches use SchemaOnly, so the data layer is built the same way
                    ' whatever GlobModAutocreate holds.
                    XpoDefault.DataLayer = XpoDefault.GetDataLayer(strConnexion, AutoCreateOption.SchemaOnly)

                Else
                    XpoDefault.DataLayer = XpoDefault.GetDataLayer(strConnexion, AutoCreateOption.SchemaOnly)
                End If

                XpoDefault.Session = Nothing
                If Not String.IsNullOrEmpty(strConnexion) Then

                    If strConnexion.Contains("portalsql.example") Then
                        ' Flags connections to the remote host for other code to read.
                        GlobAzureConnect = True
                    End If


                End If

                SplashScreen1.Close()
                SplashScreen1.Dispose()


                ' Blocks until the XMdi main form is closed.
                System.Windows.Forms.Application.Run(My.Forms.XMdi)

            Else
                ' In install mode no data layer is built and no form is run.
                Application.[Exit]()
            End If

        Catch ex As Exception

            ' Any startup failure, including a bad connection string, ends Main after this
            ' message.
            MessageBox.Show(ex.Message, "Erreur Application", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

End Module
