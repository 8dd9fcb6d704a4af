Imports System.IO
Imports ZenvaLin.ORDER
Imports LumisCore
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Namespace Ralnono.Core
''' <summary>
''' Shared import routines for the back office. Each one reads a semicolon-separated file line by
''' line, commits row by row through the given UnitOfWork, and collects rejected rows in erreurs.
''' When erreurs is not empty, it is written to a timestamped text file.
''' </summary>
Public Class Import

    ''' <summary>
    ''' Imports family and sub-family labels from a CSV chosen by the user. Existing records are
    ''' reused by label and missing ones are created.
    ''' </summary>
    Public Shared Sub importFamille(uow As UnitOfWork, oform As Form)
        ' oFamille carries over between rows but is replaced on every row whose first column is
        ' filled, and rows with an empty first column are skipped whole. The sub-family step below
        ' therefore always works with the family of the current row.
        Dim oFamille As ARTICLE_FAMILLE = Nothing
        Dim oSousFamille As ARTICLE_FAMILLE_SSFAM = Nothing
        ' numLigne counts every line read, starting at 0 for the first one. It both skips that
        ' first line as a header and labels the error entries, so a reported line n is line n + 1
        ' of the file.
        Dim numLigne As Integer = 0

        'recupération du répertoire par défaut
        Dim repertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' erreurs builds the report text. In this method every entry is followed by Exit While, so
        ' it holds at most one entry when the report is written.
        Dim erreurs As String = ""

        ' création de lopen file dialog
        Dim FileDialog As New OpenFileDialog
        ' The dialog accepts a single existing .csv file. CheckFileExists makes the dialog refuse
        ' a path that does not exist, so the StreamReader below opens a file that existed when it
        ' was chosen.
        With FileDialog
            .InitialDirectory = repertoire
            .Title = "Choisir un fichier"
            .Filter = "Fichier CSV(*.csv)|*.csv"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With
        ' The structure notice is shown before the dialog opens and whatever the user then
        ' decides, so it appears even when the import is then cancelled.
        XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf & vbCrLf & "colonne 1: Famille" & vbCrLf & "colonne 2: Sous-Famille" & vbCrLf & vbCrLf & "La première ligne est ignorée (considérée comme l'entête des colonnes)", "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)


        ' Both a chosen file and an explicit Yes are needed before anything is read. Button2 makes
        ' No the default button, so pressing Enter on the confirmation cancels the import.
        If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                ' The wait form is shown only after confirmation. Each path through the Try below
                ' closes it, on success as well as in the Catch.
                waitForm.ShowWait(oform, "Import Famille")
                ' Fichier.getRepertoire gives the folder used for the report file below. Until
                ' this point repertoire only served as the starting folder of the dialog.
                repertoire = Fichier.getRepertoire(FileDialog.FileName)

                Try

                    Dim ligneLue As StreamReader
                    Dim myLine As String
                    ' Encoding.Default is the machine's ANSI code page on .NET Framework. Files
                    ' without a byte order mark must use that code page for accented labels to
                    ' read correctly.
                    ligneLue = New StreamReader(FileDialog.FileName, System.Text.Encoding.Default)
                    ' The first ReadLine returns the header, which enters the loop with numLigne
                    ' at 0 and is skipped. A file with no lines gives Nothing here, so the loop
                    ' never runs, erreurs stays empty and the success message is shown.
                    myLine = ligneLue.ReadLine()
                    While myLine IsNot Nothing
                        ' Only the physical first line is skipped. A blank line later in the file
                        ' splits into one empty field and is dropped by the length test below
                        ' without any entry in the report.
                        If numLigne <> 0 Then
                            ' Fields are split on every semicolon, with no quote handling. A label
                            ' containing ";" shifts every following column.
                            Dim myArgLines() As String = myLine.Split(";")
                            ' Rows need at least two fields. A line without a semicolon yields one
                            ' field and is ignored without being reported, so a file in the wrong
                            ' format imports nothing and still ends with the success message.
                            If myArgLines.Length >= 2 Then
                                ' An empty family cell skips the whole row, even when a sub-family
                                ' is given, because the sub-family is always attached to the
                                ' family of the same row.
                                If Not String.IsNullOrEmpty(myArgLines(0)) Then
                                    ' The lookup applies the same 50-character truncation as the
                                    ' stored label, so a long label still finds the family it
                                    ' created earlier.
                                    oFamille = uow.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_libelle", Chaine.tronquer(myArgLines(0), 50)))
                                    ' A family committed on an earlier row is found by this query,
                                    ' so a label repeated on many rows creates a single family.
                                    If oFamille Is Nothing Then
                                        oFamille = New ARTICLE_FAMILLE(uow)
                                        oFamille.fam_libelle = Chaine.tronquer(myArgLines(0), 50)
                                        ' Save only marks the new object in the UnitOfWork. It
                                        ' reaches the database at the CommitChanges just below.
                                        oFamille.Save()
                                        Try
                                            ' The family is committed before the sub-family lookup
                                            ' below, which filters on oFamille.fam_code.
                                            uow.CommitChanges()
                                        Catch ex As Exception
                                            ' LogMsg receives the exception itself, while erreurs
                                            ' gets only a generic sentence with the line number.
                                            ' The cause of a failed commit is found through
                                            ' LogMsg, not in the report file.
                                            LogMsg(ex)
                                            erreurs &= vbTab & " -ligne " & numLigne & " : La validation en base n'a pas pu être effectuée."
                                            ' A failed commit stops the import. Families and
                                            ' sub-families already committed remain.
                                            Exit While
                                        End Try
                                    End If
                                    ' An empty second column adds the family alone.
                                    If Not String.IsNullOrEmpty(myArgLines(1)) Then
                                        ' The sub-family is matched on both the family code and
                                        ' the truncated designation. The same designation under
                                        ' two families gives two records: rows "Fruits;Rouges" and
                                        ' "Légumes;Rouges" create two sub-families called Rouges.
                                        oSousFamille = uow.FindObject(Of ARTICLE_FAMILLE_SSFAM)(CriteriaOperator.And(New BinaryOperator("fam_code", oFamille.fam_code), New BinaryOperator("sfm_designation", Chaine.tronquer(myArgLines(1), 50))))
                                        If oSousFamille Is Nothing Then
                                            oSousFamille = New ARTICLE_FAMILLE_SSFAM(uow)
                                            oSousFamille.sfm_designation = Chaine.tronquer(myArgLines(1), 50)
                                            oSousFamille.fam_code = oFamille.fam_code
                                            oSousFamille.Save()
                                            Try
                                                ' Each new sub-family is committed on its own. An
                                                ' error on a later row therefore never undoes the
                                                ' families or sub-families stored for earlier rows.
                                                uow.CommitChanges()
                                            Catch ex As Exception
                                                LogMsg(ex)
                                                erreurs &= vbTab & " -ligne " & numLigne & " : La validation en base n'a pas pu être effectuée."
                                                Exit While
                                            End Try
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        ' The next line is read before numLigne advances, so inside the loop
                        ' numLigne is always the zero-based position of the line being processed.
                        myLine = ligneLue.ReadLine()
                        numLigne = numLigne + 1
                    End While
                    ' Close is reached both at end of file and after an Exit While, so the reader
                    ' is released and the report written in either case.
                    ligneLue.Close()
                    FileDialog.Dispose()


                    waitForm.CloseWait(oform)
                    ' erreurs is the only test for failure. Skipped rows, such as lines with fewer
                    ' than two fields, never add to it, so the success message can appear although
                    ' some rows were not imported.
                    If erreurs.Length > 0 Then
                        ' The report is written next to the imported file. The timestamp in its
                        ' name keeps successive runs apart.
                        Dim nomFichier As String = repertoire & "\erreurImportFamilles_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                        ' The name built above uses the hh pattern, a 12-hour clock, so runs at
                        ' 02:05:09 and 14:05:09 on the same day both give _020509. The format also
                        ' starts with an underscore, which doubles the underscore after the
                        ' prefix. A StreamWriter opened on a path without the append flag creates
                        ' the file or replaces an existing one with the same name.
                        Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                        objEcrivain.WriteLine(erreurs)
                        objEcrivain.Close()
                        objEcrivain.Dispose()
                        ' The full report text is repeated in the message, followed by the path of
                        ' the file written above.
                        XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show("Import des familles et sous-familles terminé", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Catch ex As Exception
                    ' Exceptions outside the two commit handlers end up here, for instance a
                    ' failure opening the file or in a FindObject query. The exception is logged,
                    ' no report file is written and no message is shown.
                    waitForm.CloseWait(oform)
                    LogMsg(ex)
                End Try

                waitForm.CloseWait(Nothing)

            End If
        End If
    End Sub

    ''' <summary>
    ''' For each FTP configuration, or only oFtp when one is passed, downloads new files and imports
    ''' the rows whose first column equals the supplier's EDI_codeCadencier. Each imported file is
    ''' then archived locally and older files are archived on the FTP server. When isopenning is
    ''' True, the confirmation and the closing message boxes are skipped. SplashScreen only decides
    ''' whether the wait form is shown.
    ''' </summary>
    Public Shared Sub importArticlesFournisseur(uow As UnitOfWork, SplashScreen As SplashScreenManager, oFtp As FTP, isopenning As Boolean, myForm As Form)

        Dim oArticle As ARTICLE
        Dim oFamille As ARTICLE_FAMILLE = Nothing
        Dim oSousFamille As ARTICLE_FAMILLE_SSFAM = Nothing
        Dim oUnite As ARTICLE_UNITE
        Dim avecgestStock As Boolean = False
        Dim qtestock As Decimal = 0
        Dim qteMin As Decimal = 0D
        Dim libelleArticle As String = ""
        Dim prefixeCodeArticle As String = ""
        Dim prefixeCodeFamilleSousFamille As String = ""
        ' typeArticle holds the type given to the unit and the article of the current row. It is
        ' set again on every row whose unit column is filled, so its starting value is never
        ' written.
        Dim typeArticle As String = "STANDARD"
        ' CodeClientCadencier is the value that column 0 of a row must equal. It is cleared for
        ' each configuration before being read from the supplier.
        Dim CodeClientCadencier As String = ""
        Dim listeCodeArticleInseres As New ArrayList
        ' erreurs is declared once for the whole call and is never cleared between configurations.
        ' The report written for a later configuration therefore repeats the entries gathered for
        ' earlier ones, and a configuration with no error of its own still produces a report.
        Dim erreurs As String = ""
        ' numLigne is shared by every configuration and every file handled in this call.
        Dim numLigne As Integer = 0

        'recupération du répertoire par défaut
        Dim repertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim cheminfile As String = ""
        Try

            Dim ligneLue As StreamReader
            Dim myLine As String
            Dim clientFtp As MyFTP
            Dim tableauString() As String

            Dim diF As System.IO.DirectoryInfo
            Dim aFiles() As String
            Dim Fichiers() As System.IO.FileInfo
            Dim Fichier As System.IO.FileInfo
            Dim listeDesArticlesFournisseur As New ArrayList

            ' longChaine keeps the length of the raw line being processed. It is only used to
            ' decide whether a row without a label is reported.
            Dim longChaine As Integer = 0
            Dim isEnabled As Boolean = False

            Dim oXPCollectionFtp As XPCollection(Of FTP)

            Dim fichierLocales As String
            ' dicoDateEtNomfichier is passed to the download and archive calls of MyFTP and is
            ' then read to record the last imported file. It is created once per call, and this
            ' method never clears it, so entries from an earlier configuration are still present
            ' while later ones are processed.
            Dim dicoDateEtNomfichier As New Dictionary(Of String, Date)
            ' numLigneMax and numligneCourante only feed the progress caption. They are reset for
            ' each file, unlike numLigne.
            Dim numLigneMax As Integer = 0
            Dim numligneCourante As Integer = 1
            ' numligneDepart receives ftp_numLigne minus one, the number of lines read and
            ' discarded before the loop starts.
            Dim numligneDepart As Integer = 0
            Dim cheminFichierArchive As String = ""
            Dim leNouveauNomDuFichier As String = ""
            Dim dernFichArchive As String = ""

            'si la methode est lancee via louverture auto du superviseur didentifie qu'il sagit d'une ouverture
            If isopenning Then
                isEnabled = True
            Else
                ' The confirmation is asked once for the whole call, not once per configuration or
                ' per file. isEnabled keeps the answer.
                If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    isEnabled = True
                Else
                    isEnabled = False
                End If
            End If

            ' When the user declines, nothing is downloaded or read, and only the Else branch at
            ' the end runs.
            If isEnabled Then

                If Not IsNothing(SplashScreen) Then
                    waitForm.ShowWait(myForm, "Import Articles Fournisseurs")
                End If

                typeArticle = "STANDARD"

                ' Without oFtp the collection holds every FTP configuration in the database. With
                ' one, the criteria narrow it to the record with the same ftp_code.
                oXPCollectionFtp = New XPCollection(Of FTP)(uow)
                If Not IsNothing(oFtp) Then
                    oXPCollectionFtp.Criteria = New BinaryOperator("ftp_code", oFtp.ftp_code)
                End If
                ' Reading Count loads the collection. An empty result ends the method without any
                ' message or report.
                If oXPCollectionFtp.Count > 0 Then
                    ' The loop variable is the oFtp parameter itself. When a configuration was
                    ' passed in, the criteria above limit the collection to that one record.
                    For Each oFtp In oXPCollectionFtp
                        If Not IsNothing(oFtp) Then
                            ' The client is built from the host, port, user, password, ttl and ssh
                            ' flag of the current configuration, so each configuration may point
                            ' at a different server.
                            clientFtp = New MyFTP(oFtp.ftp_hote, oFtp.ftp_port, oFtp.ftp_user, oFtp.ftp_mdp, oFtp.ftp_ttl, oFtp.ftp_ssh)
                            CodeClientCadencier = ""
                            If Not IsNothing(oFtp.ftp_fournisseur) Then
                                ' EDI_codeCadencier is compared with column 0 of every row as
                                ' plain text, so it must match the first field of the supplier's
                                ' file exactly, case included.
                                CodeClientCadencier = oFtp.ftp_fournisseur.EDI_codeCadencier
                            End If
                            ' A supplier without a code ends the whole method, so any remaining
                            ' configurations are skipped. The message appears even when isopenning
                            ' is set.
                            If String.IsNullOrEmpty(CodeClientCadencier) Then
                                If Not IsNothing(SplashScreen) Then
                                    waitForm.CloseWait(myForm)
                                End If
                                XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf & "Aucun code cadencier sur la fiche fournisseur.", "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                            ' From here on, repertoire is the local folder of the configuration,
                            ' which also receives the report file.
                            repertoire = oFtp.ftp_repertoireLocal

                            ' The transfer call receives the configuration, ftp_dernDateImport as
                            ' its date, erreurs and the dictionary. When it returns False, the
                            ' Else branch at the end picks its message according to whether
                            ' erreurs is empty.
                            If clientFtp.transfertFtpVersLocalByDate(oFtp, oFtp.ftp_dernDateImport, erreurs, Nothing, dicoDateEtNomfichier) Then
                                ' ftp_fournisseur is set at this point. A configuration without a
                                ' supplier leaves CodeClientCadencier empty, and the method has
                                ' already exited for it.
                                waitForm.UpdateMessage("Import des articles du fournisseur :  " & oFtp.ftp_fournisseur.cli_facintitule)
                                diF = New System.IO.DirectoryInfo(oFtp.ftp_repertoireLocal)
                                ' aFiles only serves the emptiness test, and the loop walks the
                                ' FileInfo array of the DirectoryInfo. Every file in the local
                                ' folder is listed, including files left by earlier runs and
                                ' earlier report files. The name tests below decide which ones are
                                ' read.
                                aFiles = System.IO.Directory.GetFiles(oFtp.ftp_repertoireLocal)
                                If aFiles.Length > 0 Then
                                    Fichiers = diF.GetFiles()
                                    For Each Fichier In Fichiers
                                        Console.WriteLine(Fichier.Name)
                                        fichierLocales = Fichier.FullName
                                        numligneCourante = 1
                                        numLigneMax = 0

                                        ' When ftp_nomFile is empty, no file matches and the
                                        ' downloaded files stay in the local folder.
                                        If Not String.IsNullOrEmpty(oFtp.ftp_nomFile) Then
                                            ' Contains is a case-sensitive substring test. With
                                            ' ftp_nomFile set to "TARIF", files named
                                            ' "TARIF_A.csv" and "X_TARIF.txt" are read, while
                                            ' "tarif_a.csv" is not.
                                            If Fichier.Name.Contains(oFtp.ftp_nomFile) Then
                                                ' A file named like the last recorded import is
                                                ' skipped. Delivering a file again under that name
                                                ' has no effect until another file has been
                                                ' recorded.
                                                If Path.GetFileName(fichierLocales) <> oFtp.ftp_dernNomFileImport Then
                                                    ' The line count is taken before the file is opened
                                                    ' for reading and only appears in the progress
                                                    ' caption.
                                                    numLigneMax = NombreLigne(fichierLocales)
                                                    ligneLue = New StreamReader(fichierLocales, System.Text.Encoding.Default)
                                                    ' ftp_numLigne is the 1-based line where data
                                                    ' starts. A value of 3 discards two lines, so the
                                                    ' read below returns the third line. Zero or less
                                                    ' reads from the top of the file.
                                                    If oFtp.ftp_numLigne > 0 Then
                                                        numligneDepart = oFtp.ftp_numLigne - 1
                                                        For i = 1 To numligneDepart
                                                            myLine = ligneLue.ReadLine()
                                                        Next
                                                    End If
                                                    ' This ReadLine, after the skip, gives the first
                                                    ' line handed to the loop. When the skip already
                                                    ' reached the end of the file, myLine is Nothing and
                                                    ' the loop does not run, but the file is still
                                                    ' archived and recorded below.
                                                    myLine = ligneLue.ReadLine()
                                                    While myLine IsNot Nothing
                                                        waitForm.UpdateMessage("Fichier : " & fichierLocales & " Ligne : " & numligneCourante & " / " & numLigneMax)
                                                        ' Empty lines are neither split nor reported, yet
                                                        ' they still advance numLigne and the progress
                                                        ' counter at the bottom of the loop.
                                                        If Not String.IsNullOrEmpty(myLine) Then
                                                            longChaine = myLine.Length
                                                            Debug.Print("ma ligne : " & myLine)
                                                            ' numLigne is never reset between files, so this
                                                            ' test skips only the first line read in the whole
                                                            ' run, after the ftp_numLigne skip. Headers of later
                                                            ' files must be skipped through ftp_numLigne. The
                                                            ' line numbers in error messages use this running
                                                            ' count, not the line's position within its file.
                                                            If numLigne <> 0 Then

                                                                'string dans un tableau
                                                                If String.IsNullOrEmpty(oFtp.ftp_delimite) Then
                                                                    ' Without a delimiter set on the configuration the
                                                                    ' semicolon is used, so the same loop reads
                                                                    ' semicolon files as well as files using another
                                                                    ' separator.
                                                                    tableauString = myLine.Split(";")
                                                                Else
                                                                    tableauString = myLine.Split(oFtp.ftp_delimite)
                                                                End If


                                                                If tableauString.Length > 0 Then
                                                                    ' A row whose first field is empty is ignored
                                                                    ' without an entry in the report.
                                                                    If Not String.IsNullOrEmpty(tableauString(0)) Then
                                                                        ' Rows for any other client code are skipped
                                                                        ' silently and produce no error line.
                                                                        If CodeClientCadencier = tableauString(0) AndAlso tableauString.Length < 16 Then
                                                                            ' A row for this supplier with fewer than 16 fields
                                                                            ' gets this entry, and nothing is written for it.
                                                                            ' Rows for other codes are never length-checked,
                                                                            ' because only their first field is read.
                                                                            erreurs &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbNewLine
                                                                        ElseIf CodeClientCadencier = tableauString(0) Then
                                                                            ' Matching rows need at least 16 fields, since
                                                                            ' indexes up to 15 are read below. Column 5 holds
                                                                            ' the article label.
                                                                            If Not String.IsNullOrEmpty(tableauString(5)) Then

                                                                                libelleArticle = tableauString(5)

                                                                                ' Each supplier has one family named after its
                                                                                ' cli_facintitule, created hidden from tiles. Column
                                                                                ' 11 gives the sub-family under it, also created
                                                                                ' hidden.
                                                                                oFamille = uow.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_libelle", oFtp.ftp_fournisseur.cli_facintitule))
                                                                                ' The family lookup just above takes the supplier's
                                                                                ' cli_facintitule without truncation, unlike the
                                                                                ' other lookups in this file. A family is found only
                                                                                ' when its stored label equals that value in full.
                                                                                If IsNothing(oFamille) Then
                                                                                    oFamille = New ARTICLE_FAMILLE(uow)
                                                                                    oFamille.fam_libelle = oFtp.ftp_fournisseur.cli_facintitule
                                                                                    oFamille.fam_visibleTuile = False
                                                                                    ' These commits sit outside any Try. A failure here
                                                                                    ' reaches the outer Catch and ends the whole run,
                                                                                    ' not just the row.
                                                                                    uow.CommitChanges()
                                                                                End If
                                                                                If Not IsNothing(oFamille) Then

                                                                                    ' Column 11 names the sub-family. When it is empty,
                                                                                    ' the row is reported as "sous famille absente" and
                                                                                    ' no article is touched.
                                                                                    If Not String.IsNullOrEmpty(tableauString(11)) Then
                                                                                        ' The sub-family lookup is limited to the supplier's
                                                                                        ' family, so identical sub-family names under two
                                                                                        ' suppliers remain separate records.
                                                                                        oSousFamille = uow.FindObject(Of ARTICLE_FAMILLE_SSFAM)(CriteriaOperator.And(New BinaryOperator("fam_code", oFamille.fam_code), New BinaryOperator("sfm_designation", Chaine.tronquer(tableauString(11), 50))))
                                                                                        If IsNothing(oSousFamille) Then
                                                                                            oSousFamille = New ARTICLE_FAMILLE_SSFAM(uow)
                                                                                            oSousFamille.fam_code = oFamille.fam_code
                                                                                            oSousFamille.sfm_designation = Chaine.tronquer(tableauString(11), 50)
                                                                                            oSousFamille.sfm_visibleTuile = False
                                                                                            uow.CommitChanges()
                                                                                        End If

                                                                                        If Not IsNothing(oSousFamille) Then


                                                                                            If Not String.IsNullOrEmpty(tableauString(3)) Then
                                                                                                ' The code from column 3 is truncated to 30
                                                                                                ' characters both for the lookup and for storage. An
                                                                                                ' article already stored with that code is updated
                                                                                                ' in place rather than duplicated.
                                                                                                oArticle = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", Chaine.tronquer(tableauString(3), 30)))
                                                                                                If oArticle Is Nothing Then
                                                                                                    oArticle = New ARTICLE(uow)
                                                                                                    oArticle.art_code = Chaine.tronquer(tableauString(3), 30)
                                                                                                End If
                                                                                            Else
                                                                                                ' With no code in column 3, a new code is generated
                                                                                                ' from the family prefix followed by the sub-family
                                                                                                ' prefix.
                                                                                                oArticle = New ARTICLE(uow)
                                                                                                ' A row without a code matches nothing stored, so
                                                                                                ' every run that reads it creates a further article.
                                                                                                ' The code of that article comes from
                                                                                                ' initCodeArticle with the prefix built here.
                                                                                                prefixeCodeArticle = oFamille.fam_prefixe & oSousFamille.sfm_prefixe

                                                                                                If String.IsNullOrEmpty(prefixeCodeArticle) Then
                                                                                                    prefixeCodeArticle = prefixeCodeFamilleSousFamille
                                                                                                End If

                                                                                                oArticle.initCodeArticle(prefixeCodeArticle)

                                                                                            End If

                                                                                            With oArticle
                                                                                                .fam_code = oFamille
                                                                                                .sfm_code = oSousFamille
                                                                                                ' The label is truncated to 100 characters and
                                                                                                ' rewritten on every import, so a changed label in
                                                                                                ' the supplier file replaces the stored one.
                                                                                                .art_libelle = Chaine.tronquer(libelleArticle, 100)

                                                                                                ' When column 9 is empty, the article's unit and
                                                                                                ' type are left as they were.
                                                                                                If Not String.IsNullOrEmpty(tableauString(9)) Then
                                                                                                    ' The unit is looked up by the exact text of column
                                                                                                    ' 9, with no truncation or trimming.
                                                                                                    oUnite = uow.FindObject(Of ARTICLE_UNITE)(New BinaryOperator("aru_libelle", tableauString(9)))
                                                                                                    If IsNothing(oUnite) Then
                                                                                                        oUnite = New ARTICLE_UNITE(uow)
                                                                                                        oUnite.aru_libelle = tableauString(9)

                                                                                                        ' Only "Kg", "kg" and "Kilo" make a weight article.
                                                                                                        ' The type is written onto the unit, existing units
                                                                                                        ' included, and copied to the article.
                                                                                                        If tableauString(9) = "Kg" Or tableauString(9) = "kg" Or tableauString(9) = "Kilo" Then
                                                                                                            typeArticle = "POIDS"
                                                                                                            oUnite.art_type = typeArticle
                                                                                                        Else
                                                                                                            typeArticle = "STANDARD"
                                                                                                            oUnite.art_type = typeArticle
                                                                                                        End If

                                                                                                        ' The new unit is committed before the article
                                                                                                        ' refers to it.
                                                                                                        uow.CommitChanges()
                                                                                                    Else
                                                                                                        If tableauString(9) = "Kg" Or tableauString(9) = "kg" Or tableauString(9) = "Kilo" Then
                                                                                                            typeArticle = "POIDS"
                                                                                                            oUnite.art_type = typeArticle
                                                                                                        Else
                                                                                                            typeArticle = "STANDARD"
                                                                                                            oUnite.art_type = typeArticle
                                                                                                        End If

                                                                                                        ' The unit record itself is retyped by each row that
                                                                                                        ' names it, so the last supplier row read for a unit
                                                                                                        ' decides the type stored on that unit.
                                                                                                        uow.CommitChanges()
                                                                                                    End If
                                                                                                    .art_unite = oUnite
                                                                                                    .art_type = typeArticle
                                                                                                End If
                                                                                                ' art_estAllergene is forced to False on every
                                                                                                ' imported row, including existing articles that
                                                                                                ' were marked as allergens.
                                                                                                .art_estAllergene = False
                                                                                                .Save()
                                                                                            End With
                                                                                            Try
                                                                                                ' The article is committed first, so the
                                                                                                ' ARTICLE_FOURNISSEUR lookup and creation below
                                                                                                ' refer to a stored article.
                                                                                                uow.CommitChanges()
                                                                                                'creer laticle fournisseurs
                                                                                                Try

                                                                                                    ' The supplier reference reuses our art_code as the
                                                                                                    ' supplier's article code. This gives one
                                                                                                    ' ARTICLE_FOURNISSEUR per supplier and article.
                                                                                                    Dim oArticleFournisseur As ARTICLE_FOURNISSEUR = uow.FindObject(Of ARTICLE_FOURNISSEUR)(CriteriaOperator.And(New BinaryOperator("codeFournisseur", oFtp.ftp_fournisseur), New BinaryOperator("art_code!Key", oArticle.art_code), New BinaryOperator("art_codeFournisseur", oArticle.art_code)))
                                                                                                    If IsNothing(oArticleFournisseur) Then
                                                                                                        oArticleFournisseur = New ARTICLE_FOURNISSEUR(uow)
                                                                                                        oArticleFournisseur.art_code = oArticle
                                                                                                        oArticleFournisseur.codeFournisseur = oFtp.ftp_fournisseur.cli_code
                                                                                                        oArticleFournisseur.art_codeFournisseur = oArticle.art_code
                                                                                                    End If

                                                                                                    ' Columns 6, 7, 14, 15 and 8 feed Pcb, Ean13,
                                                                                                    ' EDI_CommandePar, EDI_LivrePar and Duan14. The cell
                                                                                                    ' text is assigned as read, without trimming.
                                                                                                    With oArticleFournisseur
                                                                                                        ' The supplier-side name is refreshed from the
                                                                                                        ' article label on every import, even when the link
                                                                                                        ' already existed.
                                                                                                        .art_nomFournisseur = oArticle.art_libelle
                                                                                                        ' An empty cell leaves the stored supplier value
                                                                                                        ' unchanged.
                                                                                                        If Not String.IsNullOrEmpty(tableauString(6)) Then .Pcb = tableauString(6)
                                                                                                        If Not String.IsNullOrEmpty(tableauString(7)) Then .Ean13 = tableauString(7)
                                                                                                        If Not String.IsNullOrEmpty(tableauString(14)) Then .EDI_CommandePar = tableauString(14)
                                                                                                        If Not String.IsNullOrEmpty(tableauString(15)) Then .EDI_LivrePar = tableauString(15)
                                                                                                        If Not String.IsNullOrEmpty(tableauString(8)) Then .Duan14 = tableauString(8)
                                                                                                    End With
                                                                                                    ' A failed commit of the supplier link is reported
                                                                                                    ' for the row, but reading continues because this
                                                                                                    ' inner Catch has no Exit While. The article itself
                                                                                                    ' is already stored at that point.
                                                                                                    uow.CommitChanges()
                                                                                                Catch ex As Exception
                                                                                                    LogMsg(ex)
                                                                                                    ' This entry ends without a line break, so the next
                                                                                                    ' entry follows it on the same line of the report.
                                                                                                    erreurs &= vbTab & " -ligne " & numLigne & " : La validation de l'article côté fournisseur n'a pas pu être effectuée."
                                                                                                End Try
                                                                                            Catch ex As Exception
                                                                                                LogMsg(ex)
                                                                                                erreurs &= vbTab & " -ligne " & numLigne & " : La validation de l'article en base n'a pas pu être effectuée."
                                                                                                ' Exit While leaves only this file's reading loop.
                                                                                                ' The file is still archived, deleted locally and
                                                                                                ' recorded as the last import below, so its
                                                                                                ' remaining rows are not picked up again on a later
                                                                                                ' run.
                                                                                                Exit While
                                                                                            End Try
                                                                                        Else
                                                                                            erreurs &= vbTab & " -ligne " & numLigne & " : " & tableauString(1) & " sous famille inconnue" & vbNewLine
                                                                                        End If

                                                                                    Else
                                                                                        erreurs &= vbTab & " -ligne " & numLigne & " :  sous famille absente" & vbNewLine
                                                                                    End If
                                                                                Else
                                                                                    erreurs &= vbTab & " -ligne " & numLigne & " : " & tableauString(0) & " famille inconnue" & vbNewLine

                                                                                End If
                                                                            Else
                                                                                ' A row without a label is reported only when it is
                                                                                ' longer than 15 characters. Shorter rows are
                                                                                ' dropped without a message.
                                                                                If longChaine > 15 Then
                                                                                    ' A row reaching this point has at least 16 fields.
                                                                                    ' With a one-character delimiter it therefore holds
                                                                                    ' at least 15 delimiters plus a non-empty first
                                                                                    ' field, which is 16 characters or more.
                                                                                    erreurs &= vbTab & " -ligne " & numLigne & " :  libelle article absent" & vbNewLine
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                Else
                                                                    erreurs &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbNewLine
                                                                End If


                                                            End If
                                                        End If
                                                        ' The next line is read before both counters
                                                        ' advance. numLigne runs across all files of the
                                                        ' call, while numligneCourante restarts at 1 for
                                                        ' each file.
                                                        myLine = ligneLue.ReadLine()
                                                        numLigne = numLigne + 1
                                                        numligneCourante = numligneCourante + 1
                                                    End While
                                                    ' The reader is closed before the copy and the
                                                    ' delete below, so the file is no longer held open
                                                    ' by this process when it is removed.
                                                    ligneLue.Close()

                                                    ' HH is a 24-hour clock here. A file "tarif.csv"
                                                    ' imported at 14:05 is archived as "tarif_", then
                                                    ' the day, month and two-digit year, then
                                                    ' "_1405.csv". The report names use a 12-hour clock
                                                    ' instead.
                                                    leNouveauNomDuFichier = Path.GetFileNameWithoutExtension(fichierLocales) & "_" & DateTime.Now.ToString("ddMMyy_HHmm") & Path.GetExtension(fichierLocales)
                                                    ' The folder and backup names are joined without a
                                                    ' separator, so ftp_repertoireLocal must end with a
                                                    ' backslash. The archive name is the original name
                                                    ' plus _ddMMyy_HHmm, with the extension kept.
                                                    cheminFichierArchive = oFtp.ftp_repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\" & leNouveauNomDuFichier
                                                    ' CopyFile without the overwrite flag throws when
                                                    ' the target already exists, for instance when the
                                                    ' same name is archived twice within one minute. The
                                                    ' exception reaches the outer Catch and ends the
                                                    ' whole run.
                                                    My.Computer.FileSystem.CopyFile(fichierLocales, cheminFichierArchive)
                                                    ' The local file is removed only once its copy
                                                    ' exists, so a failed copy leaves it in place for
                                                    ' the next run.
                                                    If File.Exists(cheminFichierArchive) Then
                                                        File.Delete(fichierLocales)
                                                    End If

                                                    'effacement des fichiers de plus de 7 jours du bck 
                                                    dernFichArchive = oFtp.ftp_repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\"
                                                    ' The backup folder is pruned after every archived
                                                    ' file, not once per run.
                                                    Dim dirInfo As New IO.DirectoryInfo(dernFichArchive)
                                                    Dim files = IO.Directory.GetFiles(dernFichArchive)
                                                    If files.Count <> 0 Then
                                                        Dim filesArchive As FileInfo() = dirInfo.GetFiles()
                                                        For Each FichierArch In filesArchive
                                                            ' TimeSpan.Days counts whole days, so a file 7 days
                                                            ' and 23 hours old gives 7 and is kept. Deletion
                                                            ' starts at 8 full days, for every file in the
                                                            ' backup folder whatever its name.
                                                            If (Now - FichierArch.CreationTime).Days > 7 Then
                                                                FichierArch.Delete()
                                                            End If
                                                        Next
                                                    End If

                                                    ' Each pair overwrites the same two fields, so only
                                                    ' the last pair enumerated stays stored. This runs
                                                    ' after every matching file, not once per
                                                    ' configuration.
                                                    If dicoDateEtNomfichier.Count > 0 Then
                                                        For Each MaDateEtNomFileImport As KeyValuePair(Of String, Date) In dicoDateEtNomfichier
                                                            oFtp.ftp_dernDateImport = MaDateEtNomFileImport.Value
                                                            oFtp.ftp_dernNomFileImport = MaDateEtNomFileImport.Key
                                                            ' A commit follows each pair, so with several pairs
                                                            ' the database receives every intermediate value
                                                            ' before the last one.
                                                            uow.CommitChanges()
                                                        Next
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                                'on verifie si un enregistrement est à déplacer dans larchive
                                'on deplace la veille les fichiers traités  car lagdispose le transfert en ftp toutes les 5 minute.ce qui risque de rapatrier un fichier
                                'sur lequel est en cour dimport
                                clientFtp.MiseEnArchiveSurFTP(oFtp, oFtp.ftp_dernDateImport.AddDays(-1), erreurs, Nothing, dicoDateEtNomfichier)

                                ' The archive call just above runs for each configuration whose
                                ' download returned True, even when no file was imported. Its
                                ' cutoff is one day before ftp_dernDateImport as it stands after
                                ' the update above. That field must hold a real date, because
                                ' AddDays(-1) on Date.MinValue throws an
                                ' ArgumentOutOfRangeException, which the outer Catch logs before
                                ' ending the call.
                                If Not IsNothing(SplashScreen) Then
                                    waitForm.CloseWait(myForm)
                                End If
                                If erreurs.Length > 0 Then
                                    ' The report goes into ftp_repertoireLocal, because repertoire
                                    ' was reassigned above.
                                    Dim nomFichier As String = repertoire & "\erreurImportArticlesFournisseur_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                                    Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                                    objEcrivain.WriteLine(erreurs)
                                    objEcrivain.Close()
                                    objEcrivain.Dispose()
                                    ' In automatic runs the report file is still written, and only
                                    ' the message box is left out.
                                    If Not isopenning Then
                                        XtraMessageBox.Show("L'import des articles fournisseurs a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If

                                Else
                                    If Not isopenning Then
                                        XtraMessageBox.Show("Import terminé.", "Import des articles founisseur", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If

                                End If
                            Else
                                ' This branch runs when the download call returns False. With
                                ' error text, a report is written as above. Without any, only a
                                ' generic message says that the retrieval failed.
                                If Not String.IsNullOrEmpty(erreurs) Then
                                    Dim nomFichier As String = repertoire & "\erreurImportArticlesFournisseur_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                                    Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                                    objEcrivain.WriteLine(erreurs)
                                    objEcrivain.Close()
                                    objEcrivain.Dispose()
                                    If Not IsNothing(SplashScreen) Then
                                        waitForm.CloseWait(myForm)
                                    End If
                                    If Not isopenning Then
                                        XtraMessageBox.Show("L'import des articles fournisseur a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If

                                Else
                                    If Not IsNothing(SplashScreen) Then
                                        waitForm.CloseWait(myForm)
                                    End If
                                    If Not isopenning Then
                                        XtraMessageBox.Show("Problème à la récupération du fichier sur le FTP aucun message d'erreur détecté.", "Import Article fournisseur", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If

                                End If
                            End If
                        End If
                    Next
                End If

            Else
                If Not IsNothing(SplashScreen) Then
                    waitForm.CloseWait(myForm)
                End If
            End If


        Catch ex As Exception
            ' Exceptions from the unguarded commits, the file copy and deletions and the date
            ' arithmetic land here. The exception is logged, no report is written and no message
            ' is shown, even when isopenning is False.
            LogMsg(ex)
            If Not IsNothing(SplashScreen) Then
                waitForm.CloseWait(myForm)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the supplier article import, for files whose name contains "CRENEAU". Column 0
    ''' must equal the supplier's EDI_GLNClient. Column 2 is the week number, column 3 the
    ''' ts_codeScavo of a SEMAINE_TYPE, and column 4 the list of delivery days.
    ''' </summary>
    Public Shared Sub importCreneauFournisseur(uow As UnitOfWork, SplashScreen As SplashScreenManager, oFtp As FTP, isopenning As Boolean, myForm As Form)

        ' Unlike the article import, CodeClientCadencier is declared outside the loop and is only
        ' assigned when a supplier exists, so it is not cleared between configurations.
        Dim CodeClientCadencier As String = ""
        ' numLigne spans every configuration and file of the call, as in the article import, so
        ' the header test only skips the first line read in the whole run.
        Dim numLigne As Integer = 0

        'recupération du répertoire par défaut
        Dim repertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim cheminfile As String = ""
        Try

            Dim ligneLue As StreamReader
            Dim myLine As String
            Dim clientFtp As MyFTP
            Dim tableauString() As String

            Dim diF As System.IO.DirectoryInfo
            Dim aFiles() As String
            Dim Fichiers() As System.IO.FileInfo
            Dim Fichier As System.IO.FileInfo
            Dim listeDesArticlesFournisseur As New ArrayList

            Dim longChaine As Integer = 0
            Dim isEnabled As Boolean = False

            Dim oXPCollectionFtp As XPCollection(Of FTP)

            Dim fichierLocales As String
            Dim dicoDateEtNomfichier As New Dictionary(Of String, Date)
            Dim numLigneMax As Integer = 0
            Dim numligneCourante As Integer = 1
            Dim numligneDepart As Integer = 0
            Dim cheminFichierArchive As String = ""
            Dim leNouveauNomDuFichier As String = ""
            Dim dernFichArchive As String = ""
            ' The day objects are reassigned for every delivery day processed. tabLibellesJours
            ' holds the split day list of the current row.
            Dim oSemaineType As SEMAINE_TYPE = Nothing
            Dim tabLibellesJours() As String
            Dim oClientJourLivraison As CLIENT_JOUR_LIVRAISON = Nothing
            Dim libelleJours As String = ""
            Dim numJour As Integer = 0
            ' erreurs is declared once per call here too, so every configuration's report repeats
            ' the entries of earlier configurations.
            Dim erreurs As String = ""

            'si la methode est lancee via louverture auto du superviseur didentifie qu'il sagit d'une ouverture
            If isopenning Then
                isEnabled = True
            Else
                If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    isEnabled = True
                Else
                    isEnabled = False
                End If
            End If

            If isEnabled Then

                If Not IsNothing(SplashScreen) Then
                    waitForm.ShowWait(myForm, "Import créneaux horaires Fournisseurs")
                End If

                oXPCollectionFtp = New XPCollection(Of FTP)(uow)
                If Not IsNothing(oFtp) Then
                    oXPCollectionFtp.Criteria = New BinaryOperator("ftp_code", oFtp.ftp_code)
                End If
                If oXPCollectionFtp.Count > 0 Then
                    For Each oFtp In oXPCollectionFtp
                        If Not IsNothing(oFtp) Then
                            clientFtp = New MyFTP(oFtp.ftp_hote, oFtp.ftp_port, oFtp.ftp_user, oFtp.ftp_mdp, oFtp.ftp_ttl, oFtp.ftp_ssh)
                            If Not IsNothing(oFtp.ftp_fournisseur) Then
                                ' Slot files are matched on EDI_GLNClient, although the message
                                ' below speaks of the cadencier code.
                                CodeClientCadencier = oFtp.ftp_fournisseur.EDI_GLNClient
                            End If
                            If String.IsNullOrEmpty(CodeClientCadencier) Then
                                If Not IsNothing(SplashScreen) Then
                                    waitForm.CloseWait(myForm)
                                End If
                                XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf & "Aucun code cadencier sur la fiche fournisseur.", "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                            repertoire = oFtp.ftp_repertoireLocal

                            ' The download receives ftp_dernDateImport, the date kept for the
                            ' article import, while the slot files imported here are recorded in
                            ' the separate ftp_Creneau fields.
                            If clientFtp.transfertFtpVersLocalByDate(oFtp, oFtp.ftp_dernDateImport, erreurs, Nothing, dicoDateEtNomfichier) Then
                                ' The supplier name is read here without a Nothing test.
                                waitForm.UpdateMessage("Import des créneaux horaires du fournisseur :  " & oFtp.ftp_fournisseur.cli_facintitule)
                                diF = New System.IO.DirectoryInfo(oFtp.ftp_repertoireLocal)
                                aFiles = System.IO.Directory.GetFiles(oFtp.ftp_repertoireLocal)
                                ' As in the article import, every file of the local folder is
                                ' listed, and only the name test below selects the ones read.
                                If aFiles.Length > 0 Then
                                    Fichiers = diF.GetFiles()
                                    For Each Fichier In Fichiers
                                        Console.WriteLine(Fichier.Name)
                                        fichierLocales = Fichier.FullName
                                        numligneCourante = 1
                                        numLigneMax = 0
                                        ' The match on "CRENEAU" is case-sensitive. ftp_nomFile
                                        ' plays no part for slot files.
                                        If Fichier.Name.Contains("CRENEAU") Then
                                            ' The last slot file is kept in
                                            ' ftp_Creneau_dernNomFileImp, apart from
                                            ' ftp_dernNomFileImport, so each import skips only its
                                            ' own last file.
                                            If Path.GetFileName(fichierLocales) <> oFtp.ftp_Creneau_dernNomFileImp Then
                                                numLigneMax = NombreLigne(fichierLocales)
                                                ligneLue = New StreamReader(fichierLocales, System.Text.Encoding.Default)
                                                ' ftp_Creneau_numLigne works like ftp_numLigne in
                                                ' the article import: a value of 2 discards one line
                                                ' before the loop starts.
                                                If oFtp.ftp_Creneau_numLigne > 0 Then
                                                    numligneDepart = oFtp.ftp_Creneau_numLigne - 1
                                                    For i = 1 To numligneDepart
                                                        myLine = ligneLue.ReadLine()
                                                    Next
                                                End If
                                                myLine = ligneLue.ReadLine()
                                                While myLine IsNot Nothing

                                                    waitForm.UpdateMessage("Fichier : " & fichierLocales & " Ligne : " & numligneCourante & " / " & numLigneMax)
                                                    If Not String.IsNullOrEmpty(myLine) Then
                                                        longChaine = myLine.Length
                                                        Debug.Print("ma ligne : " & myLine)
                                                        If numLigne <> 0 Then

                                                            'string dans un tableau
                                                            If String.IsNullOrEmpty(oFtp.ftp_creneau_delimite) Then
                                                                ' ftp_creneau_delimite is separate from the article
                                                                ' delimiter, so the two kinds of file may use
                                                                ' different separators. An empty value falls back to
                                                                ' the semicolon.
                                                                tableauString = myLine.Split(";")
                                                            Else
                                                                tableauString = myLine.Split(oFtp.ftp_creneau_delimite)
                                                            End If

                                                            If tableauString.Length > 0 Then
                                                                If Not String.IsNullOrEmpty(tableauString(0)) Then
                                                                    ' Rows for another client are skipped without an
                                                                    ' entry. For a matching row, index 2 is read at
                                                                    ' once, index 3 for the lookup and index 4 once a
                                                                    ' week type is found, all without a length check. A
                                                                    ' shorter matching row throws an
                                                                    ' IndexOutOfRangeException, which reaches the outer
                                                                    ' Catch and ends the run.
                                                                    If CodeClientCadencier = tableauString(0) Then
                                                                        ' The emptiness test is on column 2, the week
                                                                        ' number, while the week type is then looked up by
                                                                        ' column 3. An empty column 3 is looked up as it
                                                                        ' stands.
                                                                        If Not String.IsNullOrEmpty(tableauString(2)) Then
                                                                            ' ts_codeScavo must equal column 3 exactly, with no
                                                                            ' trimming or truncation.
                                                                            oSemaineType = uow.FindObject(Of SEMAINE_TYPE)(New BinaryOperator("ts_codeScavo", tableauString(3)))
                                                                            If Not IsNothing(oSemaineType) Then
                                                                                ' Quotes are stripped before and after splitting on
                                                                                ' "|". A cell holding "X|Y" in quotes yields X and
                                                                                ' Y, and each day gets its own record.
                                                                                libelleJours = tableauString(4).Replace("""", "")
                                                                                ' A cell holding only quotes becomes empty after the
                                                                                ' Replace and is reported as missing delivery days.
                                                                                If Not String.IsNullOrEmpty(libelleJours) Then
                                                                                    tabLibellesJours = libelleJours.Split("|")
                                                                                    If tabLibellesJours.Length > 0 Then
                                                                                        ' Empty entries are not filtered out. A list such as
                                                                                        ' "Lundi||Mardi" gives three labels, and the empty
                                                                                        ' middle one is looked up and saved like the others.
                                                                                        For i = 0 To tabLibellesJours.Length - 1
                                                                                            libelleJours = tabLibellesJours(i).Replace("""", "")
                                                                                            ' There is one CLIENT_JOUR_LIVRAISON per supplier,
                                                                                            ' week number and day label. An existing record has
                                                                                            ' its week type and day number refreshed.
                                                                                            oClientJourLivraison = uow.FindObject(Of CLIENT_JOUR_LIVRAISON)(CriteriaOperator.And(New BinaryOperator("cli_code!Key", oFtp.ftp_fournisseur), New BinaryOperator("clj_numSemaine", tableauString(2)), New BinaryOperator("clj_jour", libelleJours)))
                                                                                            If IsNothing(oClientJourLivraison) Then
                                                                                                oClientJourLivraison = New CLIENT_JOUR_LIVRAISON(uow)
                                                                                                oClientJourLivraison.cli_code = oFtp.ftp_fournisseur
                                                                                                ' The week number is stored as the text of column 2,
                                                                                                ' and the lookup above compares clj_numSemaine with
                                                                                                ' that same text.
                                                                                                oClientJourLivraison.clj_numSemaine = tableauString(2)
                                                                                            End If
                                                                                            oClientJourLivraison.ts_code = oSemaineType
                                                                                            oClientJourLivraison.clj_jour = libelleJours
                                                                                            ' The day number comes from getNumJour applied to
                                                                                            ' the label. It is rewritten, together with the week
                                                                                            ' type, on every import of that day.
                                                                                            numJour = getNumJour(libelleJours)
                                                                                            oClientJourLivraison.clj_numJour = numJour
                                                                                            ' This commit is not wrapped in a Try. A failure
                                                                                            ' ends the whole run through the outer Catch.
                                                                                            uow.CommitChanges()
                                                                                        Next
                                                                                    End If
                                                                                Else
                                                                                    erreurs &= vbTab & " -ligne " & numLigne & " :  Jours de livraison manquants" & vbCrLf
                                                                                End If
                                                                            Else
                                                                                erreurs &= vbTab & " -ligne " & numLigne & " :  type de semaine inconnu" & vbCrLf
                                                                            End If
                                                                        Else
                                                                            erreurs &= vbTab & " -ligne " & numLigne & " :  numéro de semaine manquant." & vbCrLf
                                                                        End If
                                                                    End If
                                                                Else
                                                                    erreurs &= vbTab & " -ligne " & numLigne & " :  code client vide." & vbCrLf
                                                                End If
                                                            Else
                                                                erreurs &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbNewLine
                                                            End If

                                                        End If
                                                    End If
                                                    ' The counters advance exactly as in the article
                                                    ' import, after the next line has been read.
                                                    myLine = ligneLue.ReadLine()
                                                    numLigne = numLigne + 1
                                                    numligneCourante = numligneCourante + 1
                                                End While
                                                ligneLue.Close()

                                                ' Archiving, pruning and recording follow the same
                                                ' steps as in the article import and use the same
                                                ' ftp_nomRepertoireBackup folder. Each import
                                                ' therefore also prunes the archived files of the
                                                ' other one.
                                                leNouveauNomDuFichier = Path.GetFileNameWithoutExtension(fichierLocales) & "_" & DateTime.Now.ToString("ddMMyy_HHmm") & Path.GetExtension(fichierLocales)
                                                cheminFichierArchive = oFtp.ftp_repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\" & leNouveauNomDuFichier
                                                My.Computer.FileSystem.CopyFile(fichierLocales, cheminFichierArchive)
                                                If File.Exists(cheminFichierArchive) Then
                                                    File.Delete(fichierLocales)
                                                End If

                                                'effacement des fichiers de plus de 7 jours du bck 
                                                dernFichArchive = oFtp.ftp_repertoireLocal & oFtp.ftp_nomRepertoireBackup & "\"
                                                Dim dirInfo As New IO.DirectoryInfo(dernFichArchive)
                                                Dim files = IO.Directory.GetFiles(dernFichArchive)
                                                If files.Count <> 0 Then
                                                    Dim filesArchive As FileInfo() = dirInfo.GetFiles()
                                                    For Each FichierArch In filesArchive
                                                        If (Now - FichierArch.CreationTime).Days > 7 Then
                                                            FichierArch.Delete()
                                                        End If
                                                    Next
                                                End If

                                                ' Only the slot fields are written here, so
                                                ' ftp_dernDateImport, which the download above uses,
                                                ' is left as it was.
                                                If dicoDateEtNomfichier.Count > 0 Then
                                                    For Each MaDateEtNomFileImport As KeyValuePair(Of String, Date) In dicoDateEtNomfichier
                                                        oFtp.ftp_Creneau_dernDateImp = MaDateEtNomFileImport.Value
                                                        oFtp.ftp_Creneau_dernNomFileImp = MaDateEtNomFileImport.Key
                                                        uow.CommitChanges()
                                                    Next
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                                ' Assigning Nothing to a Date gives Date.MinValue, and both
                                ' branches below replace it.
                                Dim oDernDateImp As Date = Nothing
                                ' Date is a value type, so IsNothing is never true here. Only
                                ' Date.MinValue, meaning no slot import was ever recorded,
                                ' switches the archive cutoff to the current time.
                                If IsNothing(oFtp.ftp_Creneau_dernDateImp) Or Date.MinValue = oFtp.ftp_Creneau_dernDateImp Then
                                    oDernDateImp = Now
                                Else
                                    oDernDateImp = oFtp.ftp_Creneau_dernDateImp
                                End If
                                'on verifie si un enregistrement est à déplacer dans larchive
                                'on deplace la veille les fichiers traités  car lagdispose le transfert en ftp toutes les 5 minute.ce qui risque de rapatrier un fichier
                                'sur lequel est en cour dimport
                                clientFtp.MiseEnArchiveSurFTP(oFtp, oDernDateImp.AddDays(-1), erreurs, Nothing, dicoDateEtNomfichier)

                                ' The archive call above receives the slot import's own last date
                                ' minus one day, whereas the download used the article import's
                                ' date.
                                If Not IsNothing(SplashScreen) Then
                                    waitForm.CloseWait(myForm)
                                End If
                                If erreurs.Length > 0 Then
                                    ' The report uses its own erreurImportCreneauFournisseur
                                    ' prefix with the same 12-hour timestamp pattern as the other
                                    ' reports.
                                    Dim nomFichier As String = repertoire & "\erreurImportCreneauFournisseur_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                                    Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                                    objEcrivain.WriteLine(erreurs)
                                    objEcrivain.Close()
                                    objEcrivain.Dispose()
                                    If Not isopenning Then
                                        XtraMessageBox.Show("L'import des créneaux de livraison a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If

                                Else
                                    If Not isopenning Then
                                        XtraMessageBox.Show("Import terminé.", "Import des créneaux de livraison founisseur", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                End If
                            Else
                                If Not String.IsNullOrEmpty(erreurs) Then
                                    Dim nomFichier As String = repertoire & "\erreurImportCreneauFournisseur_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                                    Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                                    objEcrivain.WriteLine(erreurs)
                                    objEcrivain.Close()
                                    objEcrivain.Dispose()
                                    If Not IsNothing(SplashScreen) Then
                                        waitForm.CloseWait(myForm)
                                    End If
                                    If Not isopenning Then
                                        XtraMessageBox.Show("L'import des créneaux de livraison a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If

                                Else
                                    If Not IsNothing(SplashScreen) Then
                                        waitForm.CloseWait(myForm)
                                    End If
                                    If Not isopenning Then
                                        XtraMessageBox.Show("Problème à la récupération du fichier sur le FTP aucun message d'erreur détecté.", "Import créneau fournisseur", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If

            Else
                If Not IsNothing(SplashScreen) Then
                    waitForm.CloseWait(myForm)
                End If
            End If


        Catch ex As Exception
            ' As in the article import, an exception ends the whole call here, with no report and
            ' no message.
            LogMsg(ex)
            If Not IsNothing(SplashScreen) Then
                waitForm.CloseWait(myForm)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Imports or updates articles from a CSV chosen by the user. Families, sub-families and units
    ''' are created when missing, and in Prestashop mode attributes are attached.
    ''' </summary>
    Public Shared Sub importArticles(uow As UnitOfWork, oform As Form)
        Dim oArticle As ARTICLE
        Dim oFamille As ARTICLE_FAMILLE = Nothing
        Dim oSousFamille As ARTICLE_FAMILLE_SSFAM = Nothing
        Dim oUnite As ARTICLE_UNITE
        ' The per-row values isAllergene, prixAchat, prixVente, photo and tauxTVA are set on every
        ' row that has a family and enough fields, so no value carries over from one article to
        ' the next.
        Dim isAllergene As Boolean = False
        Dim isPubWEB As Boolean = False
        Dim prixAchat As Decimal = 0D
        Dim prixVente As Decimal = 0D
        Dim libelleArticle As String = ""
        Dim codeArticle As String = ""
        Dim prefixeCodeArticle As String = ""
        Dim prefixeSousFamille As String = ""
        Dim prefixeCodeFamilleSousFamille As String = ""
        Dim photo As String = ""
        Dim tauxTVA As Decimal = 0D
        ' commentaire is never filled from the file, so every article written by this import gets
        ' an empty art_commentaire.
        Dim commentaire As String = ""
        Dim commentaireweb As String = ""
        Dim oDossier As DOSSIER
        Dim mentionLegal As String = ""
        Dim Attributs As String = ""
        ' Each entry ends with a line break, except the one for a failed commit.
        Dim erreurs As String = ""
        Dim numLigne As Integer = 0
        Dim leRepertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' CreationArticleOK is reset to True at the end of each loop pass. Any check that rejects
        ' the row sets it to False, and the article is written only while it is still True.
        Dim CreationArticleOK As Boolean = True
        ' ligneLue starts as Nothing so that the Catch can tell whether the file was opened before
        ' closing it.
        Dim ligneLue As StreamReader = Nothing
        Dim myLine As String

        'lance fenetre dexplorateur
        Dim FileDialog As New OpenFileDialog
        With FileDialog
            .InitialDirectory = leRepertoire
            .Title = "Choisir un fichier"
            .Filter = "Fichier CSV(*.csv)|*.csv"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With
        ' Both notices list columns 1 to 12, and the globPrestashop one adds web publication and
        ' web comment. In that mode a fifteenth column, the attribute string, is also read even
        ' though the notice does not mention it.
        If globPrestashop Then
            XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf & vbCrLf &
                                "colonne 1: Famille" & vbCrLf &
                                "colonne 2: Sous-Famille" & vbCrLf &
                                "colonne 3: CodeArticle" & vbCrLf &
                                "colonne 4: LibelleArticle" & vbCrLf &
                                "colonne 5: Unité " & vbCrLf &
                                "colonne 6: Composable (VRAI/FAUX)" & vbCrLf &
                                "colonne 7: Mesurable  (VRAI/FAUX)" & vbCrLf &
                                "colonne 8: Allergènes (VRAI/FAUX)" & vbCrLf &
                                "colonne 9: PrixAchat" & vbCrLf &
                                "colonne 10: PrixVente" & vbCrLf &
                                "colonne 11: CheminPhoto" & vbCrLf &
                                "colonne 12: TVA" & vbCrLf &
                                "colonne 13: Publication web (OUI/NON)" & vbCrLf &
                                "colonne 14: Commentaire web" & vbCrLf &
                                "La première ligne est ignorée (considérée comme l'entête des colonnes)" & vbCrLf & vbCrLf &
                                "Les familles et sous-familles doivent avoir été créées et les préfixes paramétrés au préalable.", "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf & vbCrLf &
                                "colonne 1: Famille" & vbCrLf &
                                "colonne 2: Sous-Famille" & vbCrLf &
                                "colonne 3: CodeArticle" & vbCrLf &
                                "colonne 4: LibelleArticle" & vbCrLf &
                                "colonne 5: Unité " & vbCrLf &
                                "colonne 6: Composable (VRAI/FAUX)" & vbCrLf &
                                "colonne 7: Mesurable  (VRAI/FAUX)" & vbCrLf &
                                "colonne 8: Allergènes (VRAI/FAUX)" & vbCrLf &
                                "colonne 9: PrixAchat" & vbCrLf &
                                "colonne 10: PrixVente" & vbCrLf &
                                "colonne 11: CheminPhoto" & vbCrLf &
                                "colonne 12: TVA" & vbCrLf &
                                "La première ligne est ignorée (considérée comme l'entête des colonnes)" & vbCrLf & vbCrLf &
                                "Les familles et sous-familles doivent avoir été créées et les préfixes paramétrés au préalable.", "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If


        If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                waitForm.ShowWait(oform, "Import Articles")
                leRepertoire = Fichier.getRepertoire(FileDialog.FileName)
                Try

                    ' The first DOSSIER with dos_code of 1 or more supplies the fallback prefix
                    ' for generated article codes.
                    oDossier = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                    ' The criteria accept any dos_code of 1 or more. When no dossier exists,
                    ' prefixeCodeArticle stays empty, and only the family and sub-family prefixes
                    ' can build a generated code.
                    If Not IsNothing(oDossier) Then prefixeCodeArticle = oDossier.soc_prefixeArticle
                    ligneLue = New StreamReader(FileDialog.FileName, System.Text.Encoding.Default)
                    myLine = ligneLue.ReadLine()
                    While myLine IsNot Nothing

                        ' A blank line is skipped without an entry but still advances numLigne.
                        If Not String.IsNullOrEmpty(myLine) Then
                            ' Only the first physical line is treated as the header, since
                            ' numLigne counts blank lines too. A file that starts with a blank
                            ' line has its header on line two, and that header is read as data.
                            If numLigne <> 0 Then

                                Dim myArgLines() As String = myLine.Split(";")
                                ' Rows need at least 10 fields, since index 9 (sale price) is
                                ' read unconditionally. Columns from index 10 onward are optional.
                                If myArgLines.Length >= 10 Then

                                    Debug.Print("Article : " & numLigne)

                                    If Not String.IsNullOrEmpty(myArgLines(0)) Then

                                        ' The lookup uses the same 50-character truncation as the
                                        ' stored label, so longer labels still find their family.
                                        oFamille = uow.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_libelle", Chaine.tronquer(myArgLines(0), 50)))

                                        ' A missing family or sub-family is created on the fly,
                                        ' with no prefix set.
                                        If IsNothing(oFamille) Then
                                            oFamille = New ARTICLE_FAMILLE(uow)
                                            oFamille.fam_libelle = Chaine.tronquer(myArgLines(0), 50)
                                            ' The family is committed as soon as it is created,
                                            ' before the row is validated. A row rejected later
                                            ' for its label or unit can therefore still leave a
                                            ' new family, sub-family or unit behind.
                                            uow.CommitChanges()
                                        End If
                                        ' oSousFamille is cleared on each row, so a row with an
                                        ' empty column 2 attaches its article to no sub-family
                                        ' rather than to the previous row's one.
                                        oSousFamille = Nothing
                                        If Not String.IsNullOrEmpty(myArgLines(1)) Then
                                            oSousFamille = uow.FindObject(Of ARTICLE_FAMILLE_SSFAM)(CriteriaOperator.And(New BinaryOperator("fam_code", oFamille.fam_code), New BinaryOperator("sfm_designation", Chaine.tronquer(myArgLines(1), 50))))

                                            If IsNothing(oSousFamille) Then
                                                oSousFamille = New ARTICLE_FAMILLE_SSFAM(uow)
                                                oSousFamille.fam_code = oFamille.fam_code
                                                oSousFamille.sfm_designation = Chaine.tronquer(myArgLines(1), 50)

                                                uow.CommitChanges()

                                            End If
                                        End If

                                        ' A missing label is recorded, but the checks that follow
                                        ' still run. One row can thus add several entries, one for
                                        ' each problem found.
                                        If Not String.IsNullOrEmpty(myArgLines(3)) Then
                                            libelleArticle = myArgLines(3)
                                        Else
                                            erreurs &= vbTab & " -ligne " & numLigne & " :  libelle article absent" & vbNewLine
                                            CreationArticleOK = False
                                        End If
                                        If Not String.IsNullOrEmpty(myArgLines(4)) Then
                                            ' Units are matched on the exact text of column 5,
                                            ' without truncation.
                                            oUnite = uow.FindObject(Of ARTICLE_UNITE)(New BinaryOperator("aru_libelle", myArgLines(4)))
                                            If IsNothing(oUnite) Then
                                                oUnite = New ARTICLE_UNITE(uow)
                                                oUnite.aru_libelle = myArgLines(4)

                                                If Not String.IsNullOrEmpty(myArgLines(5)) Then
                                                    ' For a new unit, "VRAI" at index 5 sets COMPOSE,
                                                    ' and "VRAI" at index 6 then overrides it with
                                                    ' POIDS. Neither gives STANDARD. The comparisons are
                                                    ' case-sensitive.
                                                    If myArgLines(5).ToString = "VRAI" Then
                                                        oUnite.art_type = "COMPOSE"
                                                    End If
                                                End If

                                                If Not String.IsNullOrEmpty(myArgLines(6)) Then
                                                    If myArgLines(6).ToString = "VRAI" Then
                                                        oUnite.art_type = "POIDS"
                                                    End If
                                                End If

                                                If String.IsNullOrEmpty(oUnite.art_type) Then oUnite.art_type = "STANDARD"

                                                uow.CommitChanges()
                                            End If
                                        Else
                                            ' With oUnite cleared, the type checks below skip
                                            ' their comparison, because they test for Nothing
                                            ' before reading art_type.
                                            oUnite = Nothing
                                            erreurs &= vbTab & " -ligne " & numLigne & " :   unité absente" & vbNewLine
                                            CreationArticleOK = False
                                        End If

                                        ' An existing unit is never retyped. If its type disagrees
                                        ' with the flags, the row is rejected instead.
                                        If Not String.IsNullOrEmpty(myArgLines(5)) Then
                                            If myArgLines(5).ToString = "VRAI" Then
                                                If Not IsNothing(oUnite) Then

                                                    ' A row with column 6 set to "VRAI" that names an
                                                    ' existing unit of type STANDARD is rejected with
                                                    ' the "type composé" entry, and the unit keeps its
                                                    ' type.
                                                    If oUnite.art_type <> "COMPOSE" Then
                                                        erreurs &= vbTab & " -ligne " & numLigne & " :  l'article : " & libelleArticle & " - l'unité : " & oUnite.aru_libelle & " " & oUnite.art_type & " ne correspond pas un type composé." & vbNewLine
                                                        CreationArticleOK = False
                                                    End If
                                                End If
                                            End If
                                        End If

                                        If Not String.IsNullOrEmpty(myArgLines(6)) Then
                                            If myArgLines(6).ToString = "VRAI" Then
                                                If Not IsNothing(oUnite) Then

                                                    If oUnite.art_type <> "POIDS" Then
                                                        erreurs &= vbTab & " -ligne " & numLigne & " :  l'unité : " & oUnite.aru_libelle & " " & oUnite.art_type & " ne correspond pas un type Poids." & vbNewLine
                                                        CreationArticleOK = False
                                                    End If
                                                End If
                                            End If
                                        End If

                                        ' Only the exact text "VRAI" marks an allergen. "vrai",
                                        ' "OUI" or "1" leave the article not allergenic.
                                        isAllergene = False
                                        If Not String.IsNullOrEmpty(myArgLines(7)) Then
                                            If myArgLines(7).ToString = "VRAI" Then
                                                isAllergene = True
                                            Else
                                                isAllergene = False
                                            End If
                                        Else
                                            isAllergene = False
                                        End If

                                        If Not String.IsNullOrEmpty(myArgLines(8)) Then
                                            ' Negative, non-numeric and empty purchase prices all
                                            ' become 0 with no entry in the report, so a badly
                                            ' typed price is written as zero.
                                            If IsNumeric(myArgLines(8)) Then
                                                If CDec(myArgLines(8)) >= 0 Then
                                                    prixAchat = CDec(myArgLines(8))
                                                Else
                                                    prixAchat = 0
                                                End If
                                            Else
                                                prixAchat = 0
                                            End If

                                        Else
                                            prixAchat = 0
                                        End If

                                        If Not String.IsNullOrEmpty(myArgLines(9)) Then
                                            ' The sale price follows the same rule. Index 9 is
                                            ' always present here because of the ten-field test
                                            ' above.
                                            If IsNumeric(myArgLines(9)) Then
                                                If CDec(myArgLines(9)) >= 0 Then
                                                    prixVente = CDec(myArgLines(9))
                                                Else
                                                    prixVente = 0
                                                End If
                                            Else
                                                prixVente = 0
                                            End If

                                        Else
                                            prixVente = 0
                                        End If

                                        ' Column 11 is optional. A shorter row or an empty cell
                                        ' stores an empty photo path, replacing any path already
                                        ' set on an existing article.
                                        If myArgLines.Length > 10 Then
                                            If Not String.IsNullOrEmpty(myArgLines(10)) Then
                                                photo = Chaine.tronquer(myArgLines(10), 255)
                                            Else
                                                photo = String.Empty
                                            End If
                                        Else
                                            photo = ""
                                        End If

                                        If myArgLines.Length > 11 Then
                                            If Not String.IsNullOrEmpty(myArgLines(11)) Then
                                                ' Column 12 is a percentage, so a parsed 5.5 is
                                                ' stored as 0.055.
                                                tauxTVA = Conversion.ConvertirChaineDec(myArgLines(11)) / 100
                                            Else
                                                tauxTVA = 0
                                            End If
                                        Else
                                            tauxTVA = 0
                                        End If

                                        ' Web columns are read only when globPrestashop is set.
                                        ' Otherwise the article is saved as not published, with an
                                        ' empty web description.
                                        If globPrestashop Then

                                            ' isPubWEB is reset on each row, so a row with fewer
                                            ' than 13 fields is saved as not published.
                                            isPubWEB = False
                                            ' Web publication needs at least 13 fields, and only
                                            ' the exact text "OUI" publishes the article.
                                            If myArgLines.Length >= 13 Then
                                                If Not String.IsNullOrEmpty(myArgLines(12)) Then
                                                    If myArgLines(12).ToString = "OUI" Then
                                                        isPubWEB = True
                                                    Else
                                                        isPubWEB = False
                                                    End If
                                                Else
                                                    isPubWEB = False
                                                End If
                                            End If

                                            commentaireweb = ""
                                            If myArgLines.Length > 13 Then
                                                If Not String.IsNullOrEmpty(myArgLines(13)) Then
                                                    commentaireweb = myArgLines(13).ToString
                                                End If
                                            End If

                                            ' Attributs is cleared on every row, so each row's
                                            ' attributes apply to that row's article only.
                                            Attributs = ""
                                            If myArgLines.Length > 14 Then
                                                If Not String.IsNullOrEmpty(myArgLines(14)) Then
                                                    Attributs = myArgLines(14).ToString
                                                End If
                                            End If
                                        End If

                                        ' CreationArticleOK is False whenever the label or unit is
                                        ' missing or the unit type disagrees. Past this test,
                                        ' oUnite is therefore always set.
                                        If CreationArticleOK Then

                                            If Not String.IsNullOrEmpty(myArgLines(2)) Then
                                                ' The 30-character truncation applies to the lookup
                                                ' and to the stored code alike, so importing the
                                                ' same row twice updates a single article.
                                                oArticle = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", Chaine.tronquer(myArgLines(2), 30)))
                                                If oArticle Is Nothing Then
                                                    oArticle = New ARTICLE(uow)
                                                    oArticle.art_code = Chaine.tronquer(myArgLines(2), 30)
                                                End If
                                            Else
                                                ' Rows without an article code create a new article
                                                ' on every import, since nothing matches them to an
                                                ' existing one.
                                                oArticle = New ARTICLE(uow)
                                                ' With no code in column 3, a code is generated from
                                                ' the family prefix followed by the sub-family
                                                ' prefix, e.g. "FR" and "LG" give "FRLG". When both
                                                ' are empty, the dossier's soc_prefixeArticle is
                                                ' used.
                                                prefixeCodeFamilleSousFamille = oFamille.fam_prefixe & If(oSousFamille IsNot Nothing, oSousFamille.sfm_prefixe, "")

                                                If String.IsNullOrEmpty(prefixeCodeFamilleSousFamille) Then
                                                    prefixeCodeFamilleSousFamille = prefixeCodeArticle
                                                End If

                                                ' initCodeArticle receives the prefix chosen above,
                                                ' so articles generated for the same family and
                                                ' sub-family share a prefix.
                                                oArticle.initCodeArticle(prefixeCodeFamilleSousFamille)

                                            End If

                                            ' For an existing article every field below is
                                            ' overwritten, so empty cells replace stored values:
                                            ' prices and tax rate with 0, photo and web
                                            ' description with empty text.
                                            With oArticle
                                                .fam_code = oFamille
                                                .sfm_code = oSousFamille
                                                .art_libelle = Chaine.tronquer(libelleArticle, 100)
                                                .art_unite = oUnite
                                                ' When column 6 or 7 is "VRAI", the checks above
                                                ' ensure that the unit's type matches it. With
                                                ' neither flag set, the type of an existing unit is
                                                ' taken as it is.
                                                .art_type = oUnite.art_type
                                                .art_estAllergene = isAllergene
                                                .art_prixAchat = prixAchat
                                                .art_prixVente = prixVente
                                                .art_photo = photo
                                                .art_tauxTVA = tauxTVA
                                                .art_publicationWeb = isPubWEB
                                                .art_descriptionWeb = commentaireweb
                                                .art_commentaire = commentaire
                                                .Save()
                                            End With
                                            Try
                                                uow.CommitChanges()
                                                ' Attributes are attached after the article commit,
                                                ' so the article is already stored when
                                                ' DecoupeAttributs commits rows that reference it.
                                                If Not String.IsNullOrEmpty(Attributs) Then
                                                    ' DecoupeAttributs catches and logs its own
                                                    ' exceptions. An attribute failure therefore neither
                                                    ' reaches this Catch nor stops the import.
                                                    DecoupeAttributs(Attributs, oArticle, uow)
                                                End If
                                            Catch ex As Exception
                                                LogMsg(ex)
                                                erreurs &= vbTab & " -ligne " & numLigne & " : La validation de l'article en base n'a pas pu être effectuée."
                                                ' A failed commit stops reading. Rows already
                                                ' committed stay in the database, and the report
                                                ' lists errors only up to this row.
                                                Exit While
                                            End Try
                                            Attributs = ""
                                        End If
                                    Else
                                        oFamille = Nothing
                                        ' A row without a family is reported, and none of its
                                        ' other columns are read.
                                        erreurs &= vbTab & " -ligne " & numLigne & " :  famille absente" & vbNewLine
                                    End If

                                Else
                                    ' Rows with fewer than 10 fields are reported as not
                                    ' conforming, and nothing is created for them.
                                    erreurs &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbNewLine
                                End If
                            End If
                        End If
                        myLine = ligneLue.ReadLine()

                        numLigne = numLigne + 1
                        ' The flag is reset on every line, blank and header lines included.
                        CreationArticleOK = True
                    End While
                    ligneLue.Close()
                    FileDialog.Dispose()

                    If erreurs.Length > 0 Then
                        ' The report goes to the folder of the imported file, under a name built
                        ' like those of the other imports.
                        Dim nomFichier As String = leRepertoire & "\erreurImportArticles_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                        Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                        objEcrivain.WriteLine(erreurs)
                        objEcrivain.Close()
                        objEcrivain.Dispose()
                        waitForm.CloseWait(oform)
                        XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        waitForm.CloseWait(oform)
                        XtraMessageBox.Show("L'import est terminé.", "Import article", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                Catch ex As Exception
                    ' An exception from reading, a lookup or an unguarded commit ends the import
                    ' here. It is logged and the reader is closed if it was opened, but no report
                    ' is written, so the entries gathered so far are not saved.
                    waitForm.CloseWait(oform)
                    LogMsg(ex)
                    If ligneLue IsNot Nothing Then ligneLue.Close()
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Updates prices of existing articles from the given file. dicoOption selects which fields are
    ''' written. Articles are never created here; unknown codes are only reported.
    ''' </summary>
    Public Shared Sub MajTarifArticle(uow As UnitOfWork, fichier As String, oform As Form, dicoOption As Dictionary(Of String, Boolean), progressBarControl1 As DevExpress.XtraEditors.ProgressBarControl)
        Dim oArticle As ARTICLE
        Dim oFamille As ARTICLE_FAMILLE = Nothing
        Dim oSousFamille As ARTICLE_FAMILLE_SSFAM = Nothing
        Dim oUnite As ARTICLE_UNITE
        Dim avecgestStock As Boolean = False
        Dim isAllergene As Boolean = False
        Dim prixAchat As Decimal = 0D
        Dim prixVente As Decimal = 0D
        Dim prixVenteWeb As Decimal = 0D
        Dim marge As Decimal = 0D
        Dim tauxMarge As Decimal = 0D
        Dim tauxTva As Decimal = 0
        Dim libelleArticle As String = ""
        Dim modeCalcul As String = ""
        Dim mode As String = ""
        Dim codeArticle As String = ""
        Dim prefixeCodeArticle As String = ""
        Dim prefixeSousFamille As String = ""
        Dim prefixeCodeFamilleSousFamille As String = ""
        Dim photo As String = ""
        Dim commentaire As String = ""
        Dim commentaireweb As String = ""
        Dim oDossier As DOSSIER
        Dim mentionLegal As String = ""
        Dim Attributs As String = ""
        Dim erreurs As String = ""
        Dim numLigne As Integer = 0
        ' leRepertoire is never changed in this method, so the report is written to the desktop
        ' folder whatever the location of fichier.
        Dim leRepertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim CreationArticleOK As Boolean = True
        Dim ligneLue As StreamReader
        Dim myLine As String
        Dim cpteLigne As Integer = 0
        ' isSelectiveFile is decided once from the header and then applies to every row of the
        ' file.
        Dim isSelectiveFile As Boolean = False
        ' ColDecal is both the offset and the running column index. Each row starts it at 0 or 1,
        ' and it is advanced by one before each following field is read.
        Dim ColDecal As Integer = 0

        'precede a lautorinsation dimport directe lors de latelchrgt car nous editons le rapport de synthese
        XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf & vbCrLf &
                            "colonne 1: CodeArticle" & vbCrLf &
                            "colonne 2: LibelleArticle" & vbCrLf &
                            "colonne 3: Unité" & vbCrLf &
                            "colonne 4: Mode de calcul" & vbCrLf &
                            "colonne 5: PrixAchat" & vbCrLf &
                            "colonne 6: Marge" & vbCrLf &
                            "colonne 7: Taux de Marge" & vbCrLf &
                            "colonne 8: TVA" & vbCrLf &
                            "colonne 9: PrixVente" & vbCrLf &
                            "colonne 10: PrixVenteWeb au kilo" & vbCrLf &
                            "La première ligne est ignorée (considérée comme l'entête des colonnes)", "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' No dialog is shown here, because the caller chooses fichier. The notice and the
        ' confirmation still come before any reading.
        If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            waitForm.ShowWait(oform, "Mise à jour des Articles")

            Try
                ' The dossier prefix is read here but not used by this update.
                oDossier = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))
                If Not IsNothing(oDossier) Then prefixeCodeArticle = oDossier.soc_prefixeArticle

                ' The bar advances one step for each line after the header.
                progressBarControl1.Properties.Step = 1
                progressBarControl1.Properties.PercentView = True
                ' If NombreLigne returns 101, the maximum becomes 100, one step for each of the
                ' 100 lines after the header.
                Dim countline As Integer = NombreLigne(fichier)
                ' The header is left out of the maximum. PerformStep runs for every later line,
                ' blank and rejected ones included, so the bar fills exactly at end of file.
                progressBarControl1.Properties.Maximum = countline - 1
                progressBarControl1.Properties.Minimum = 0
                ligneLue = New StreamReader(fichier, System.Text.Encoding.Default)
                ' This first line is the header. It is read apart from the loop so that its first
                ' cell can be inspected.
                myLine = ligneLue.ReadLine()

                'si cest un fichier découpé en fichiers tarifs on ajoute une colonne
                If Not String.IsNullOrEmpty(myLine) Then
                    Dim linea() As String = myLine.Split(";")
                    ' A header whose first cell is exactly "Sélection" marks a file with one extra
                    ' leading column; ColDecal then shifts every index by one. This header line is
                    ' only inspected and never imported.
                    If linea(0) = "Sélection" Then isSelectiveFile = True
                End If

                myLine = ligneLue.ReadLine()
                While myLine IsNot Nothing
                    ' A blank line is not reported, but numLigne and the progress bar still
                    ' advance for it.
                    If Not String.IsNullOrEmpty(myLine) Then

                        Dim myArgLines() As String = myLine.Split(";")
                        ' Indexes up to 9 are read below, or 10 for a "Sélection" file, so
                        ' complete rows carry 10 or 11 fields.
                        If myArgLines.Length >= If(isSelectiveFile, 11, 10) Then
                            Debug.Print("Article : " & numLigne)

                            If isSelectiveFile Then
                                ColDecal = 1
                            Else
                                ColDecal = 0
                            End If

                            ' An empty code is reported as "Code article inexistant" and the row
                            ' is skipped.
                            If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                Debug.Print(myArgLines(ColDecal))
                                ' The code is compared as read, without truncation. No article is
                                ' ever created, and an unknown code is only reported.
                                oArticle = uow.FindObject(Of ARTICLE)(New BinaryOperator("art_code", myArgLines(ColDecal)))
                                If Not IsNothing(oArticle) Then

                                    ' From here ColDecal walks the columns in file order: label,
                                    ' unit, calculation mode, purchase price, margin, margin rate,
                                    ' tax rate, sale price and web price.
                                    ColDecal = ColDecal + 1
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        libelleArticle = myArgLines(ColDecal)
                                    Else
                                        ' A missing label is reported, yet the row is still
                                        ' updated, and the other fields are read and written as
                                        ' usual.
                                        erreurs &= vbTab & " -ligne " & numLigne & " :  libelle article absent" & vbNewLine
                                    End If
                                    ' The unit column is not used. The two increments step over it
                                    ' to reach the calculation mode.
                                    ColDecal = ColDecal + 1

                                    ColDecal = ColDecal + 1
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        modeCalcul = myArgLines(ColDecal)
                                        ' Only the exact label "Calcul prix de vente" selects mode
                                        ' 2. Any other text, and an empty cell, gives mode 1.
                                        If modeCalcul = "Calcul prix de vente" Then
                                            ' mode is a String, so it holds "2" or "1". CInt turns
                                            ' it back into an Integer when it is written to
                                            ' art_modeCalcul.
                                            mode = 2
                                        Else
                                            mode = 1
                                        End If
                                    Else
                                        mode = 1
                                    End If

                                    ColDecal = ColDecal + 1
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        ' Empty purchase price, margin, sale price and web price
                                        ' cells all give 0, which is written whenever the matching
                                        ' option is set.
                                        prixAchat = Conversion.ConvertirChaineDec(myArgLines(ColDecal))
                                    Else
                                        prixAchat = 0D
                                    End If

                                    ColDecal = ColDecal + 1
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        marge = Conversion.ConvertirChaineDec(myArgLines(ColDecal))
                                    Else
                                        marge = 0D
                                    End If

                                    ColDecal = ColDecal + 1
                                    Dim tauxmargeTemp As String = ""
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        If IsNumeric(myArgLines(ColDecal)) Then
                                            ' A numeric rate is taken as a percentage: a cell that
                                            ' reads as 35 gives 0.35. A rate already written as a
                                            ' fraction therefore ends up a hundred times smaller.
                                            tauxMarge = Conversion.ConvertirChaineDec(myArgLines(ColDecal))
                                            tauxMarge = tauxMarge / 100
                                        Else
                                            ' A value such as "35%" fails IsNumeric, loses its
                                            ' percent sign and becomes 0.35, the same result as a
                                            ' plain 35. Other non-numeric text gives 0.
                                            If myArgLines(ColDecal).Contains("%") Then
                                                tauxmargeTemp = myArgLines(ColDecal).Replace("%", "")
                                                tauxMarge = Conversion.ConvertirChaineDec(tauxmargeTemp)
                                                tauxMarge = tauxMarge / 100
                                            Else
                                                tauxMarge = 0D
                                            End If
                                        End If

                                    Else
                                        tauxMarge = 0D
                                    End If

                                    ColDecal = ColDecal + 1
                                    Dim tauxTvaTemp As String = ""
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        ' "20%" and "20" are both stored as 0.20.
                                        If myArgLines(ColDecal).Contains("%") Then
                                            tauxTvaTemp = myArgLines(ColDecal).Replace("%", "")
                                            tauxTva = Conversion.ConvertirChaineDec(tauxTvaTemp)
                                            tauxTva = tauxTva / 100
                                        Else
                                            tauxTva = Conversion.ConvertirChaineDec(myArgLines(ColDecal))
                                            tauxTva = tauxTva / 100
                                        End If
                                    Else
                                        tauxTva = 0D
                                    End If

                                    ColDecal = ColDecal + 1
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        prixVente = Conversion.ConvertirChaineDec(myArgLines(ColDecal))
                                    Else
                                        prixVente = 0D
                                    End If

                                    ColDecal = ColDecal + 1
                                    If Not String.IsNullOrEmpty(myArgLines(ColDecal)) Then
                                        ' The web price column is stored in art_prixVentePoidsTTC
                                        ' when the "Prix Vente Web" option is on.
                                        prixVenteWeb = Conversion.ConvertirChaineDec(myArgLines(ColDecal))
                                    Else
                                        prixVenteWeb = 0D
                                    End If

                                    'maj des tarifs en fonction des options du dictionnaire
                                    If CreationArticleOK Then
                                        With oArticle
                                            ' Only fields whose option is True are written. Keys
                                            ' not handled in the Select change nothing.
                                            For Each kpv As KeyValuePair(Of String, Boolean) In dicoOption
                                                Select Case kpv.Key
                                                    Case "Designation" : If kpv.Value Then .art_libelle = Chaine.tronquer(libelleArticle, 100)
                                                    Case "Mode Calcul" : If kpv.Value Then .art_modeCalcul = CInt(mode)
                                                    Case "Prix Achat" : If kpv.Value Then .art_prixAchat = prixAchat
                                                    Case "Taux de marge" : If kpv.Value Then .art_tauxMarge = tauxMarge
                                                    Case "Marge" : If kpv.Value Then .art_marge = marge
                                                    Case "TVA" : If kpv.Value Then .art_tauxTVA = tauxTva
                                                    Case "Prix Vente" : If kpv.Value Then .art_prixVente = prixVente
                                                    Case "Prix Vente Web" : If kpv.Value Then .art_prixVentePoidsTTC = prixVenteWeb
                                                End Select
                                            Next
                                            ' Save runs even when every option is False, so the
                                            ' row still goes through the commit and the three
                                            ' recalculation calls below.
                                            .Save()
                                        End With
                                        Try
                                            ' Imported values are committed before the
                                            ' recalculation methods run, and their results are
                                            ' committed by the second call. A failure in either
                                            ' step records the row and stops reading the file,
                                            ' while earlier rows stay committed.
                                            uow.CommitChanges()
                                            ' The recalculations run in a fixed order,
                                            ' MajPrixHTetMarge, then MajTarif, then
                                            ' MajPrixAchatCompose. Each receives the same
                                            ' UnitOfWork, and the commit after them is the only
                                            ' one covering what they change.
                                            oArticle.MajPrixHTetMarge(uow)
                                            oArticle.MajTarif(uow)
                                            oArticle.MajPrixAchatCompose(uow)
                                            uow.CommitChanges()
                                        Catch ex As Exception
                                            LogMsg(ex)
                                            erreurs &= vbTab & " -ligne " & numLigne & " : La validation de l'article en base n'a pas pu être effectuée."
                                            Exit While
                                        End Try
                                    End If
                                Else
                                    ' For a "Sélection" file the message quotes index 0, the
                                    ' leading selection cell, rather than the code at index 1.
                                    erreurs &= vbTab & " -ligne " & numLigne & " :  L'article : " & myArgLines(0) & " n'existe pas." & vbNewLine
                                End If
                            Else
                                erreurs &= vbTab & " -ligne " & numLigne & " :  Code article inexistant." & vbNewLine
                            End If
                        Else
                            ' Rows with too few fields are reported and not read any further.
                            erreurs &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbNewLine
                        End If

                    End If
                    ' The step is taken for every line read after the header, whether it was
                    ' applied, rejected or blank.
                    progressBarControl1.PerformStep()
                    progressBarControl1.Update()
                    myLine = ligneLue.ReadLine()
                    ' numLigne is 0 on the first data row, so a reported line n is line n + 2 of
                    ' the file.
                    numLigne = numLigne + 1
                    CreationArticleOK = True
                End While
                ligneLue.Close()

                If erreurs.Length > 0 Then
                    Dim nomFichier As String = leRepertoire & "\erreurMajTarifArticles_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                    Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                    objEcrivain.WriteLine(erreurs)
                    objEcrivain.Close()
                    objEcrivain.Dispose()
                    waitForm.CloseWait(oform)
                    XtraMessageBox.Show("La mise à jour des tarifs a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    waitForm.CloseWait(oform)
                    XtraMessageBox.Show("La mise à jour des tarifs est terminée.", "Import article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' The calling form is closed after the report. When an exception is caught, the
                ' form stays open.
                oform.Close()
            Catch ex As Exception
                ' On an exception the wait form is closed and the exception logged. No report or
                ' message is produced, and the calling form stays open.
                waitForm.CloseWait(oform)
                LogMsg(ex)
            End Try

        End If

    End Sub


    ''' <summary>
    ''' Imports attribute groups, their values, and each article's link to a value with its forced
    ''' price. A missing article code is reported and the row is skipped.
    ''' </summary>
    Public Shared Sub importAttributs(uow1 As UnitOfWork, oform As Form)
        Dim oDossier As DOSSIER
        Dim numLigne As Integer = 0
        Dim repertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim erreurs As String = ""
        Dim CreationArticleOK As Boolean = True
        Dim ligneLue As StreamReader = Nothing
        Dim myLine As String
        ' ordre starts at 10 and grows by 10 for each ATTRIBUT_GROUPE_DETAIL created in this run.
        Dim ordre As Integer = 10

        'lance fenetre dexplorateur
        Dim FileDialog As New OpenFileDialog
        With FileDialog
            .InitialDirectory = repertoire
            .Title = "Choisir un fichier"
            .Filter = "Fichier CSV(*.csv)|*.csv"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        ' The notice goes through Messaging.ShowInfoMsg, but like the other imports it is shown
        ' before the dialog, whatever the user then chooses.
        Messaging.ShowInfoMsg("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf & vbCrLf & "colonne 1: Libellé Groupe déclinaison" & vbCrLf & "colonne 2: Type Groupe" & vbCrLf & "colonne 3: CodeArticle" & vbCrLf & "colonne 4: Libellé attribut" & vbCrLf & "colonne 5: Valeur attribut" & vbCrLf & "colonne 6: Prix Forcé (zéro autrement) " & vbCrLf & "La première ligne est ignorée (considérée comme l'entête des colonnes)" & vbCrLf & vbCrLf, "Structure du fichier")

        If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                waitForm.ShowWait(oform, "Import Attributs")
                repertoire = Fichier.getRepertoire(FileDialog.FileName)

                Try

                    oDossier = uow1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1, BinaryOperatorType.GreaterOrEqual))

                    ligneLue = New StreamReader(FileDialog.FileName, System.Text.Encoding.Default)
                    ' The header is read and dropped here, so no counter is needed to skip it.
                    myLine = ligneLue.ReadLine()

                    myLine = ligneLue.ReadLine()
                    While myLine IsNot Nothing
                        If Not String.IsNullOrEmpty(myLine) Then
                            ' numLigne counts the non-blank lines after the header, starting at 1.
                            ' A reported line n is the n-th non-blank data line, which differs
                            ' from the position in the file when blank lines occur.
                            numLigne = numLigne + 1
                            If numLigne <> 0 Then
                                Dim myArgLines() As String = myLine.Split(";")
                                ' Every row needs six fields, since index 5 (forced price) is
                                ' read further down.
                                If myArgLines.Length >= 6 Then
                                    ' The wait form is shown again on every row to update its
                                    ' caption with the current line and group.
                                    waitForm.ShowWait(oform, "Import Attributs Ligne " & numLigne & " Article:" & myArgLines(0))
                                    ' Groups are matched by the exact name in column 1. A group is
                                    ' created the first time its name appears and reused by every
                                    ' later row that names it.
                                    Dim oAttributGroupe As ATTRIBUT_GROUPE = uow1.FindObject(Of ATTRIBUT_GROUPE)(New BinaryOperator("atg_nom", myArgLines(0)))
                                    If IsNothing(oAttributGroupe) Then
                                        oAttributGroupe = New ATTRIBUT_GROUPE(uow1)
                                        oAttributGroupe.atg_nom = myArgLines(0)
                                        oAttributGroupe.atg_nom2 = myArgLines(0)
                                        ' CInt here and CDec for the coefficient throw on
                                        ' non-numeric text. The outer Catch then ends the import
                                        ' at that row, and earlier rows stay committed. The group
                                        ' type from column 2 is used only when the group is
                                        ' created.
                                        oAttributGroupe.atg_type = CInt(myArgLines(1))
                                        uow1.CommitChanges()
                                    End If

                                    ' Values are matched within the group by index 3. The
                                    ' coefficient at index 4 is written only when the value is
                                    ' created, so later rows giving another coefficient for the
                                    ' same value change nothing.
                                    Dim oAttributGroupeDetail As ATTRIBUT_GROUPE_DETAIL = uow1.FindObject(Of ATTRIBUT_GROUPE_DETAIL)(CriteriaOperator.And(New BinaryOperator("atg_code", oAttributGroupe), New BinaryOperator("atd_valeur", myArgLines(3))))
                                    If IsNothing(oAttributGroupeDetail) Then
                                        oAttributGroupeDetail = New ATTRIBUT_GROUPE_DETAIL(uow1)
                                        oAttributGroupeDetail.atg_code = oAttributGroupe
                                        oAttributGroupeDetail.atd_valeur = myArgLines(3)
                                        ' ordre is shared by the whole file, whatever the group:
                                        ' three newly created values get 10, 20 and 30. Values
                                        ' that already exist keep their order and do not advance
                                        ' the counter.
                                        oAttributGroupeDetail.atd_ordre = ordre
                                        oAttributGroupeDetail.atd_coeff = CDec(myArgLines(4))
                                        uow1.CommitChanges()
                                        ordre = ordre + 10
                                    End If

                                    ' The article code at index 2 is matched exactly, without
                                    ' truncation. An unknown code never creates an article.
                                    Dim oArticle As ARTICLE = uow1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", myArgLines(2)))
                                    If IsNothing(oArticle) Then
                                        ' This entry has neither tab nor line break, so
                                        ' consecutive unknown codes run together on one line of
                                        ' the report. The group and value of the row have already
                                        ' been committed by then.
                                        erreurs &= "Le code article " & myArgLines(2) & "n'existe pas. - Ligne: " & numLigne
                                    Else

                                        Dim oValeurattributInstanciation As ARTICLE_VALEUR_ATTRIBUT = uow1.FindObject(Of ARTICLE_VALEUR_ATTRIBUT)(CriteriaOperator.And(New BinaryOperator("art_code", oArticle), New BinaryOperator("atd_code", oAttributGroupeDetail)))
                                        ' This lookup runs before the new link is created, so it
                                        ' reflects whether the article had any value before this
                                        ' row.
                                        Dim oValeurattributAttableAdefaut As ARTICLE_VALEUR_ATTRIBUT = uow1.FindObject(Of ARTICLE_VALEUR_ATTRIBUT)(New BinaryOperator("art_code", oArticle))
                                        If IsNothing(oValeurattributInstanciation) Then
                                            oValeurattributInstanciation = New ARTICLE_VALEUR_ATTRIBUT(uow1)
                                            oValeurattributInstanciation.art_code = oArticle
                                            oValeurattributInstanciation.atd_code = oAttributGroupeDetail
                                            oValeurattributInstanciation.atv_actif = True
                                            ' The first value linked to an article with no
                                            ' attribute value yet becomes its default and sets the
                                            ' article's group. Later values for that article do
                                            ' not change either.
                                            If IsNothing(oValeurattributAttableAdefaut) Then
                                                oValeurattributInstanciation.atv_defaut = True
                                                oArticle.atg_code = oAttributGroupe
                                            End If

                                        End If
                                        ' The forced price is read with
                                        ' Conversion.ConvertirChaineDec, and the notice asks for
                                        ' zero when no price is forced.
                                        Dim unPrixArt As Decimal = Conversion.ConvertirChaineDec((myArgLines(5)))
                                        ' The forced price is rewritten on every row, including
                                        ' links that already existed.
                                        oValeurattributInstanciation.atv_prixUnitaireTTCForce = unPrixArt
                                        oValeurattributInstanciation.atv_ordre = oAttributGroupeDetail.atd_ordre
                                        ' This commit also stores the article's new atg_code when
                                        ' it was just set. It has no Try of its own, so a failure
                                        ' reaches the outer Catch and ends the import.
                                        uow1.CommitChanges()

                                    End If
                                Else
                                    erreurs &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbNewLine
                                End If
                            End If
                        End If
                        myLine = ligneLue.ReadLine()
                    End While
                    ligneLue.Close()

                    If erreurs.Length > 0 Then
                        Dim nomFichier As String = repertoire & "\erreurImportAttributs_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                        Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                        objEcrivain.WriteLine(erreurs)
                        objEcrivain.Close()
                        objEcrivain.Dispose()
                        waitForm.CloseWait(oform)
                        XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        waitForm.CloseWait(oform)
                        XtraMessageBox.Show("L'import est terminé.", "Import article", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Catch ex As Exception
                    waitForm.CloseWait(oform)
                    LogMsg(ex)
                    If ligneLue IsNot Nothing Then ligneLue.Close()
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Splits an "@"-separated attribute string, finds or creates a matching attribute group with
    ''' its details, and links each value to the article. Errors are logged and swallowed. The
    ''' Boolean result is never assigned, so it is always False.
    ''' </summary>
    Public Shared Function DecoupeAttributs(chaineAttribut As String, oart As ARTICLE, uow1 As UnitOfWork) As Boolean

        ' The whole body is inside one Try, so any failure is only logged. Details and links
        ' committed before the failure remain in the database.
        Try
            ' An empty string leaves the article untouched.
            If String.IsNullOrEmpty(chaineAttribut) Then Exit Function
            ' Values are separated by "@". "250g@ 500g@@1kg" yields 250g, 500g and 1kg once spaces
            ' are trimmed and empty entries dropped.
            Dim maChaineAttributTABLEAU() As String = chaineAttribut.Split("@")
            ' maListeChNew keeps the trimmed values in their order of appearance, and that order
            ' decides atd_ordre and the default value below.
            Dim maListeChNew As New ArrayList
            Dim oAttributGroupe As ATTRIBUT_GROUPE

            'boucle sur les elt du tableau de chainedecaracteres
            For i As Integer = 0 To maChaineAttributTABLEAU.Count - 1
                'On traite uniquement les chaine de caracteres non nulles
                If Not String.IsNullOrEmpty(maChaineAttributTABLEAU(i)) Then
                    'on enleve les espaces et on ajoute, on ajoute cette chaine sur la collection 
                    maListeChNew.Add(maChaineAttributTABLEAU(i).ToString.Trim)
                End If
            Next

            'on verifie si ce groupe dattribut detail existe deja
            'on soinstancie une vue car lexecution de 2 requete imbriquée est trop lgt, il est alors nécessaire 
            'de passer par une vue donc un requete sql complexe pour atteindre nos objectifs
            Dim xpv As New XPView(uow1, GetType(ATTRIBUT_GROUPE_DETAIL))
            ' The view groups the matching details by atg_code, and the second property counts
            ' them per group.
            xpv.AddProperty("atg_code", "atg_code", True, True, DevExpress.Xpo.SortDirection.None)
            ' Only details whose atd_valeur is one of the trimmed values take part in the view, so
            ' the counts compare the whole list against each group's matches.
            xpv.AddProperty("nb", "Count()", False, True, DevExpress.Xpo.SortDirection.None)

            'on inclut le contenu du tableau sur une collection de ben string
            xpv.Criteria = New InOperator("atd_valeur", maListeChNew)

            'si on a un resultat et que le nombre dobjet renvoyé e le meme nombre de valeurs dans la liste new 
            'cest quel existe
            oAttributGroupe = Nothing
            ' A group is reused only when it is the single group holding any of the listed values
            ' and holds all of them. Extra values in that group do not prevent reuse. For example,
            ' values 250g and 500g found only in group 4 give one view row (4, 2), and 2 matches
            ' the list, so group 4 is used. A value repeated in the list makes the counts differ
            ' and leads to the fallback group.
            If xpv.Count = 1 Then
                ' With values 250g, 500g and 1kg, where 1kg exists only in some other group, the
                ' view returns two rows. xpv.Count is 2, and the fallback group is used. A
                ' matching row's group is then fetched by the key the view returned.
                If xpv(0)("nb") = maListeChNew.Count Then
                    'dans ce cas nous avons un enrgistrement existant memme combinaison dattributdetail
                    'acquisdirectement son code parent (groupeattribut pour linstanciation sur article)
                    oAttributGroupe = uow1.FindObject(Of ATTRIBUT_GROUPE)(New BinaryOperator("atg_code", xpv(0)("atg_code")))
                End If
            End If


            If IsNothing(oAttributGroupe) Then

                ' When no single group matches, all values go into one shared "Poids import" group
                ' of type 2, created on first use.
                oAttributGroupe = uow1.FindObject(Of ATTRIBUT_GROUPE)(New BinaryOperator("atg_nom", "Poids import"))
                ' The fallback group is found by its exact name, so every article whose values
                ' match no single group shares that group.
                If IsNothing(oAttributGroupe) Then
                    oAttributGroupe = New ATTRIBUT_GROUPE(uow1)
                    oAttributGroupe.atg_nom = "Poids import"
                    oAttributGroupe.atg_nom2 = "Poids import"
                    oAttributGroupe.atg_type = AttributType.Attribut_2_Tarif
                    uow1.CommitChanges()
                End If

            End If
            'creer les possibilites dattribut
            For i1 As Integer = 0 To (maListeChNew.Count - 1)
                'on verifie si cette entité existe sur objet attribut_groupedetailxx
                Dim oAttributGroupeDetail As ATTRIBUT_GROUPE_DETAIL = uow1.FindObject(Of ATTRIBUT_GROUPE_DETAIL)(CriteriaOperator.And(New BinaryOperator("atg_code", oAttributGroupe), New BinaryOperator("atd_valeur", maListeChNew(i1))))
                ' Each value is found or created inside the chosen group, so values added to the
                ' fallback group accumulate across articles.
                If IsNothing(oAttributGroupeDetail) Then
                    oAttributGroupeDetail = New ATTRIBUT_GROUPE_DETAIL(uow1)
                    oAttributGroupeDetail.atg_code = oAttributGroupe
                    oAttributGroupeDetail.atd_valeur = maListeChNew(i1)
                    ' Order follows the position in the list: 0, 10, 20 and so on. Details that
                    ' already exist keep their order.
                    oAttributGroupeDetail.atd_ordre = (i1 * 10)
                    ' Each new detail is committed before the link below refers to it.
                    uow1.CommitChanges()
                End If

                'instanciation de ces possibilités
                Dim oValeurattribut As ARTICLE_VALEUR_ATTRIBUT = uow1.FindObject(Of ARTICLE_VALEUR_ATTRIBUT)(CriteriaOperator.And(New BinaryOperator("art_code", oart), New BinaryOperator("atd_code", oAttributGroupeDetail)))
                ' An article already linked to a value keeps that link unchanged, including its
                ' order and default flag.
                If IsNothing(oValeurattribut) Then
                    oValeurattribut = New ARTICLE_VALEUR_ATTRIBUT(uow1)
                    oValeurattribut.art_code = oart
                    oValeurattribut.atd_code = oAttributGroupeDetail
                    oValeurattribut.atv_actif = True
                    ' The first value becomes the default only when its link to the article is
                    ' created here. Existing links keep their default flag.
                    If i1 = 0 Then
                        oValeurattribut.atv_defaut = True
                    End If
                    ' The link's order copies the detail's order, so an existing detail passes on
                    ' its stored order instead of the position in the list.
                    oValeurattribut.atv_ordre = oAttributGroupeDetail.atd_ordre
                    uow1.CommitChanges()
                End If
            Next
            ' The article is pointed at the group even when all its value links already existed.
            oart.atg_code = oAttributGroupe
            uow1.CommitChanges()

        Catch ex As Exception
            ' The exception is only logged, and importArticles carries on with its next row.
            LogMsg(ex)
        End Try
    End Function

    ''' <summary>
    ''' Imports or updates customers from a CSV chosen by the user. A row needs a code column,
    ''' possibly empty, and a name.
    ''' </summary>
    Public Shared Sub importerClient(uow As UnitOfWork, oform As Form)
        Dim oClient As CLIENT
        ' prefCodeClient stays empty when no dossier has dos_code 1, and initCodeClient then
        ' receives an empty prefix.
        Dim prefCodeClient As String = ""

        ' This import requires dos_code equal to 1, while the other imports accept the first
        ' dossier with dos_code of 1 or more.
        Dim oDossier As DOSSIER = uow.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
        If Not IsNothing(oDossier) Then prefCodeClient = oDossier.soc_prefixeClient


        ' dateValue receives the parsed birth date and is reused on every row. It is written only
        ' when TryParse succeeds on that row.
        Dim dateValue As Date
        Dim numLigne As Integer = 0
        Dim leRepertoire As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim erreurs As String = ""

        ' création de lopen file dialog pour la recup du fichier
        Dim FileDialog As New OpenFileDialog
        With FileDialog
            .InitialDirectory = leRepertoire
            .Title = "Choisir un fichier"
            .Filter = "Fichier CSV(*.csv)|*.csv"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        ' The notice lists twelve columns, and every column after the name is optional.
        XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf & vbCrLf & "colonne 1: CodeClient" & vbCrLf & "colonne 2: NomClient" & vbCrLf & "colonne 3: Adresse1" & vbCrLf & "colonne 4: Adresse2" & vbCrLf & "colonne 5: Code postal " & vbCrLf & "colonne 6: Ville" & vbCrLf & "colonne 7: TypeClient (Particulier/Professionnel)" & vbCrLf & "colonne 8: Interlocuteur" & vbCrLf & "colonne 9: Téléphone" & vbCrLf & "colonne 10: Portable" & vbCrLf & "colonne 11: Email" & vbCrLf & "colonne 12: DateNaissance" & vbCrLf & vbCrLf & "La première ligne est ignorée (considérée comme l'entête des colonnes).", "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)

        'lance fenetre dexplorateur
        If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                waitForm.ShowWait(oform, "Import Clients")
                leRepertoire = Fichier.getRepertoire(FileDialog.FileName)
                Try

                    Dim ligneLue As StreamReader
                    Dim myLine As String
                    ligneLue = New StreamReader(FileDialog.FileName, System.Text.Encoding.Default)
                    myLine = ligneLue.ReadLine()

                    While myLine IsNot Nothing

                        ' As in importFamille, the test skips the first physical line. A blank
                        ' line splits into one field and fails the length test without an entry.
                        If numLigne <> 0 Then
                            Debug.Print(myLine)
                            Dim myArgLines() As String = myLine.Split(";")
                            ' Two fields are the minimum: the code, which may be empty, and the
                            ' name.
                            If myArgLines.Length >= 2 Then
                                If Not String.IsNullOrEmpty(myArgLines(0)) Then
                                    ' The lookup applies the same 30-character truncation as the
                                    ' stored code.
                                    oClient = uow.FindObject(Of CLIENT)(New BinaryOperator("cli_code", Chaine.tronquer(myArgLines(0), 30)))
                                    If oClient Is Nothing Then
                                        oClient = New CLIENT(uow)
                                        oClient.cli_code = Chaine.tronquer(myArgLines(0), 30)
                                        ' cli_type is set to "CLIENT" only on creation. A record
                                        ' found by its code keeps its own cli_type.
                                        oClient.cli_type = "CLIENT"
                                    End If

                                Else
                                    ' An empty code generates a new client code from
                                    ' soc_prefixeClient, so every such row creates a new client.
                                    oClient = New CLIENT(uow)
                                    ' initCodeClient receives the dossier's prefix and the type
                                    ' "CLIENT".
                                    oClient.initCodeClient(prefCodeClient, "CLIENT")
                                    oClient.cli_type = "CLIENT"

                                End If

                                ' The name is required for every row, updates included. Without it
                                ' this row's commit is not reached, and an entry is added instead.
                                If Not String.IsNullOrEmpty(myArgLines(1)) Then

                                    ' For an existing client the name is always replaced by column
                                    ' 2, truncated to 50 characters.
                                    oClient.cli_facintitule = Chaine.tronquer(myArgLines(1), 50)

                                    'info client adresse principale
                                    If myArgLines.Length > 2 Then
                                        ' Each optional column is written only when present and
                                        ' filled, so an empty cell keeps the stored address,
                                        ' phone, email or birth date of an existing client.
                                        If Not String.IsNullOrEmpty(myArgLines(2)) Then
                                            oClient.cli_facadresse1 = Chaine.tronquer(myArgLines(2), 50)
                                        End If
                                    End If
                                    If myArgLines.Length > 3 Then
                                        If Not String.IsNullOrEmpty(myArgLines(3)) Then
                                            oClient.cli_facadresse2 = Chaine.tronquer(myArgLines(3), 50)
                                        End If
                                    End If
                                    If myArgLines.Length > 4 Then
                                        If Not String.IsNullOrEmpty(myArgLines(4)) Then
                                            oClient.cli_faccodepostal = Chaine.tronquer(myArgLines(4), 10)
                                        End If
                                    End If
                                    If myArgLines.Length > 5 Then
                                        If Not String.IsNullOrEmpty(myArgLines(5)) Then
                                            oClient.cli_facville = Chaine.tronquer(myArgLines(5), 50)
                                        End If
                                    End If
                                    If myArgLines.Length > 6 Then
                                        If Not String.IsNullOrEmpty(myArgLines(6)) Then
                                            ' The type is matched as a case-insensitive substring,
                                            ' so "pro" picks the first type whose label contains
                                            ' it. With no match, the client's type is left
                                            ' unchanged.
                                            Dim oClientType As CLIENT_TYPE = uow.FindObject(Of CLIENT_TYPE)(CriteriaOperator.Parse("contains(lower(clit_libelle), ?)", myArgLines(6).ToLower))
                                            If Not IsNothing(oClientType) Then
                                                oClient.clit_code = oClientType
                                            End If
                                        End If
                                    End If

                                    If myArgLines.Length > 7 Then
                                        If Not String.IsNullOrEmpty(myArgLines(7)) Then
                                            oClient.cli_interlocuteur = Chaine.tronquer(myArgLines(7), 100)
                                        End If
                                    End If

                                    If myArgLines.Length > 8 Then
                                        If Not String.IsNullOrEmpty(myArgLines(8)) Then
                                            oClient.cli_telephone = Chaine.tronquer(myArgLines(8), 20)
                                        End If
                                    End If
                                    If myArgLines.Length > 9 Then
                                        If Not String.IsNullOrEmpty(myArgLines(9)) Then
                                            oClient.cli_portable = Chaine.tronquer(myArgLines(9), 20)
                                        End If
                                    End If
                                    If myArgLines.Length > 10 Then
                                        If Not String.IsNullOrEmpty(myArgLines(10)) Then
                                            oClient.cli_email = Chaine.tronquer(myArgLines(10), 100)
                                        End If
                                    End If
                                    If myArgLines.Length > 11 Then
                                        If Not String.IsNullOrEmpty(myArgLines(11)) Then
                                            ' TryParse uses the current culture. An unparseable
                                            ' birth date is ignored without an error line.
                                            If Date.TryParse(myArgLines(11), dateValue) Then
                                                oClient.cli_dateNaissance = dateValue
                                            End If

                                        End If
                                    End If
                                    Try
                                        ' Each client is committed on its own, so the rows before
                                        ' a failed commit stay stored.
                                        uow.CommitChanges()
                                    Catch ex As Exception
                                        LogMsg(ex)
                                        erreurs &= vbTab & " -ligne " & numLigne & " : La validation du client en base n'a pas pu être effectuée."
                                        ' A failed commit stops the import. Clients already
                                        ' committed remain.
                                        Exit While
                                    End Try

                                Else

                                    erreurs &= vbTab & " -ligne " & numLigne & " :  nom client absent" & vbNewLine
                                End If
                            End If
                        End If
                        myLine = ligneLue.ReadLine()
                        numLigne = numLigne + 1
                    End While
                    ligneLue.Close()
                    FileDialog.Dispose()

                    If erreurs.Length > 0 Then
                        ' The report goes to the folder of the imported file, with a name built
                        ' like those of the other imports.
                        Dim nomFichier As String = leRepertoire & "\erreurImportClients_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                        Dim objEcrivain As New System.IO.StreamWriter(nomFichier)
                        objEcrivain.WriteLine(erreurs)
                        objEcrivain.Close()
                        objEcrivain.Dispose()
                        waitForm.CloseWait(oform)
                        XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf & erreurs & vbCrLf & vbCrLf & "Récapitulatif dans le fichier " & nomFichier, "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        waitForm.CloseWait(oform)
                        XtraMessageBox.Show("L'import est terminé.", "Import article", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                Catch ex As Exception
                    waitForm.CloseWait(oform)
                    LogMsg(ex)
                End Try
            End If
        End If


    End Sub

End Class
End Namespace
