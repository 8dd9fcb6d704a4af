' Imports articles into the database from a semicolon-separated CSV file chosen by the user, and
' sets the filter of the article grid. Both import routines show the expected column layout and
' ask for confirmation. They then read the file line by line, skip the header, and check each
' row's label, prices, family, type and unit in a fixed order. Each accepted row creates or
' updates an ARTICLE through UnitOfWork1 and is committed at once. Rejected rows add a line to an
' error text that is shown to the user and written to a file in the CSV's folder.
' importArticles_old creates missing families and subfamilies, while importArticles rejects such
' rows and builds generated codes from family and subfamily prefixes; after either import,
' XpArticle is reloaded with a non-deleted filter, and Actualiser sets that filter from two flags.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports DevExpress.Data.Filtering
Imports ZenvaLin.ORDER
Imports ZenvaLin.Ralnono.Core

Partial Public Class XRUArticle
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Reads the chosen CSV and handles each data row in turn. For each valid row it finds or
    ''' creates the family and subfamily by label, then inserts or updates the article. A row that
    ''' fails a check is reported and the loop moves on to the next line. A failed commit is the
    ''' exception: it ends the loop.
    ''' </summary>
    Private Sub importArticles_old()
        Dim file As System.IO.StreamReader
        Dim ligneLue As String
        Dim ligne() As String
        Dim repertoire, ligneErr As String
        Dim articleCourant As ARTICLE
        Dim familleCourante As ARTICLE_FAMILLE = Nothing
        Dim ssFamilleCourante As ARTICLE_FAMILLE_SSFAM = Nothing
        Dim uniteCourante As ARTICLE_UNITE
        Dim allergene As Boolean = False
        ' A price variable is set only after its value passes validation. A row reaches the
        ' article assignment only after both prices are set from that same row, so a value left
        ' over from an earlier row is never written.
        Dim prixAchat, prixVente As Decimal
        prixAchat = 0D
        prixVente = 0D
        Dim libCourant As String = ""
        Dim typeCourant As String = ""
        Dim codeCourant As String = ""
        ' Accepted values for column 5. The entries are upper case because the row's type is
        ' upper-cased before Contains, which makes the match case-insensitive: 'poids' is accepted
        ' as POIDS.
        Dim leTypes As New ArrayList
        leTypes.Add("STANDARD")
        leTypes.Add("POIDS")
        leTypes.Add("COMPOSE")
        leTypes.Add("DIVERS")

        ' Settings come from the DOSSIER whose dos_code is 1. When none is found, the prefix stays
        ' empty and only the four fixed types are accepted.
        Dim leDossier As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
        Dim prefixeType As String = ""
        If Not IsNothing(leDossier) Then
            prefixeType = leDossier.soc_prefixeArticle
            If Not String.IsNullOrEmpty(leDossier.soc_type) Then
                ' The extra type is upper-cased so that it can match the upper-cased column value.
                leTypes.Add(leDossier.soc_type.ToUpper)
            End If
        End If

        Dim txtTypes As String = ""
        For Each t As String In leTypes
            txtTypes &= t & ", "
        Next
        ' Cuts the trailing ', ' left by the loop. The list always holds the four fixed entries,
        ' so the Substring length is never negative. With no dossier type the text is 'STANDARD,
        ' POIDS, COMPOSE, DIVERS'.
        txtTypes = txtTypes.Substring(0, txtTypes.Length - 2)

        ' Zero-based index of the line just read. The header is 0, so the third physical line of
        ' the file is reported as 'ligne 2' in error messages.
        Dim numLigne As Integer = 0

        ' The desktop is only the dialog's starting folder. Once a file is chosen, this variable
        ' is reused as the folder where the error report is written.
        repertoire = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ligneErr = ""

        ' ##### Lectures d'un fichier...
        ' modif code import des articles 28/10/2019 pour gestion fichier csv
        Dim FOUVRIR As New OpenFileDialog
        With FOUVRIR
            .InitialDirectory = repertoire
            .Title = "Choisir un fichier"
            .Filter = "Fichier CSV(*.csv)|*.csv"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        ' The layout message is shown before the dialog on every call and lists the accepted types
        ' computed above. Its column numbers start at 1, while the code reads them as ligne(0) to
        ' ligne(9).
        XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf &
                            vbCrLf & "colonne 1: Famille" & vbCrLf &
                            "colonne 2: Sous-Famille" & vbCrLf &
                            "colonne 3: CodeArticle" & vbCrLf &
                            "colonne 4: LibelleArticle" & vbCrLf &
                            "colonne 5: Type (" & txtTypes & ")" & vbCrLf &
                            "colonne 6: Unité (voir la rubrique Unité)" & vbCrLf &
                            "colonne 7: Allergènes (VRAI/FAUX)" & vbCrLf &
                            "colonne 8: PrixAchat" & vbCrLf &
                            "colonne 9: PrixVente" & vbCrLf &
                            "colonne 10: CheminPhoto" & vbCrLf & vbCrLf &
                            "La première ligne est ignorée (considérée comme l'entête des colonnes)" &
                            vbCrLf & vbCrLf &
                            "Les familles et sous-familles doivent avoir été créées et paramétrées au préalable.",
                            "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)

        If FOUVRIR.ShowDialog = DialogResult.OK Then
            ' Button2 makes 'No' the default button, so pressing Enter cancels without reading the
            ' file.
            If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            Else
                ' The wait cursor and splash form stay up for the whole import. They are reset
                ' after the Try block, so they are also cleared when the import throws.
                Cursor = Cursors.WaitCursor
                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                ' From here on, repertoire holds the directory that Fichier.getRepertoire returns
                ' for the chosen path, and the error report goes there.
                repertoire = Ralnono.Core.Fichier.getRepertoire(FOUVRIR.FileName)
                Try
                    ' #### : Lecture du fichier .csv
                    file = New StreamReader(FOUVRIR.FileName, System.Text.Encoding.Default)
                    ' Encoding.Default is the system code page on .NET Framework. This
                    ' StreamReader constructor still honours a byte order mark, so a file saved as
                    ' UTF-8 with a BOM is read as UTF-8. This first ReadLine returns the header.
                    ligneLue = file.ReadLine()
                    '#### sortie de boucle sur read à null (fin de fichier)
                    While (ligneLue IsNot Nothing)

                        ' Index 0 is the header row and is skipped without any check, whatever it
                        ' contains.
                        If numLigne <> 0 Then

                            ' Debug.Print runs only in debug builds. It traces each data line with
                            ' its index.
                            Debug.Print(numLigne & " : " & ligneLue)
                            ' #### le separateur 
                            ligne = ligneLue.Split(";"c)

                            '#### Insert données dans la table article
                            If ligne.Length >= 9 Then ' 19/09/2022 : Ajout testLongueurTab

                                ' #### Verif champ libreleLibelleest donc obligatoire
                                If Not String.IsNullOrEmpty(ligne(3)) Then
                                    ' The label check only rejects an empty field, so a label made
                                    ' of spaces passes. The label is stored later through tronquer
                                    ' with a limit of 100.
                                    libCourant = ligne(3)

                                    ' #### Défini le prix d'achat
                                    If Not String.IsNullOrEmpty(ligne(7)) Then
                                        ' IsNumeric and CDec follow the current culture. The
                                        ' decimal separator expected is therefore the machine's,
                                        ' for example '12,5' under a French culture.
                                        If IsNumeric(ligne(7)) Then
                                            ' Zero is accepted; only a strictly negative purchase
                                            ' price is rejected. For example, '-1' gives 'prix
                                            ' achat négatif'.
                                            If CDec(ligne(7)) >= 0 Then
                                                prixAchat = CDec(ligne(7))

                                                ' #### Défini le prix de vente
                                                If Not String.IsNullOrEmpty(ligne(8)) Then
                                                    If IsNumeric(ligne(8)) Then
                                                        ' The sale price follows the same rules as the
                                                        ' purchase price. Empty, non-numeric and negative
                                                        ' values each get their own message, and 0 is
                                                        ' accepted.
                                                        If CDec(ligne(8)) >= 0 Then
                                                            prixVente = CDec(ligne(8))

                                                            ' #### : Affectation Libellé Famille 
                                                            ' #### : Premier champ du fichier Input
                                                            familleCourante = Nothing
                                                            ' Both are cleared for every row. A row with an
                                                            ' empty family column therefore saves the article
                                                            ' with no family and no subfamily, not those of the
                                                            ' previous row.
                                                            ssFamilleCourante = Nothing
                                                            If Not String.IsNullOrEmpty(ligne(0)) Then
                                                                ' Families are matched on the label passed through
                                                                ' tronquer with 50. That is the same value stored
                                                                ' when a family is created, so a later row with the
                                                                ' same label finds the family created by an earlier
                                                                ' row.
                                                                familleCourante = UnitOfWork1.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_libelle", tronquer(ligne(0), 50)))
                                                                If familleCourante Is Nothing Then
                                                                    ' A missing family is created and committed before
                                                                    ' the rest of the row is checked. It stays in the
                                                                    ' database even if the row is then rejected, for
                                                                    ' example for an unknown type.
                                                                    familleCourante = New ARTICLE_FAMILLE(UnitOfWork1)
                                                                    familleCourante.fam_libelle = tronquer(ligne(0), 50)
                                                                    familleCourante.Save()
                                                                    Try
                                                                        UnitOfWork1.CommitChanges()
                                                                    Catch ex As Exception
                                                                        Messaging.LogMsg(ex)
                                                                        ligneErr &= vbTab & " -ligne " & numLigne & " : La validation en base n'a pas pu être effectuée."
                                                                        ' A failed commit stops reading the remaining lines.
                                                                        ' Rows already committed stay saved, and the error
                                                                        ' report below is still written.
                                                                        Exit While
                                                                    End Try
                                                                End If

                                                                ' A subfamily is only looked up when a family was
                                                                ' given. With an empty family column, column 2 is
                                                                ' ignored.
                                                                If Not String.IsNullOrEmpty(ligne(1)) Then
                                                                    ' Subfamilies are searched within the current
                                                                    ' family. The same designation under two families
                                                                    ' therefore gives two separate subfamilies.
                                                                    ssFamilleCourante = UnitOfWork1.FindObject(Of ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("fam_code", familleCourante.fam_code) And
                                                                                                                                       New BinaryOperator("sfm_designation", tronquer(ligne(1), 50)))
                                                                    If ssFamilleCourante Is Nothing Then
                                                                        ssFamilleCourante = New ARTICLE_FAMILLE_SSFAM(UnitOfWork1)
                                                                        ssFamilleCourante.sfm_designation = tronquer(ligne(1), 50)
                                                                        ' Links the new subfamily to its family through
                                                                        ' fam_code, the same key the lookup above filters
                                                                        ' on.
                                                                        ssFamilleCourante.fam_code = familleCourante.fam_code
                                                                        ssFamilleCourante.Save()
                                                                        Try
                                                                            ' The new subfamily is committed at once, like the
                                                                            ' family. A later row with the same family and
                                                                            ' designation therefore finds it instead of creating
                                                                            ' a second one.
                                                                            UnitOfWork1.CommitChanges()
                                                                        Catch ex As Exception
                                                                            Messaging.LogMsg(ex)
                                                                            ligneErr &= vbTab & " -ligne " & numLigne & " : La validation en base n'a pas pu être effectuée."
                                                                            Exit While
                                                                        End Try
                                                                    End If

                                                                End If
                                                            End If

                                                            ' Reset for every row. Only 'VRAI', after spaces are
                                                            ' removed and the text is upper-cased, sets it to
                                                            ' true. So ' vrai ' is true, while 'OUI', 'FAUX' or
                                                            ' any other text is false.
                                                            allergene = False
                                                            If Not String.IsNullOrEmpty(ligne(6)) Then
                                                                If ligne(6).Replace(" ", "").ToUpper = "VRAI" Then allergene = True
                                                            End If
                                                            If Not String.IsNullOrEmpty(ligne(4)) Then
                                                                ' The type is upper-cased but not trimmed. So '
                                                                ' POIDS' with a leading space is reported as an
                                                                ' unknown type.
                                                                If leTypes.Contains(ligne(4).ToUpper) Then
                                                                    typeCourant = ligne(4).ToUpper
                                                                    If Not String.IsNullOrEmpty(ligne(5)) Then 'Unité
                                                                        ' The unit must match both the label exactly as
                                                                        ' written, with no tronquer, and the row's type. A
                                                                        ' unit registered only for STANDARD is therefore
                                                                        ' reported as unknown for this type on a POIDS row.
                                                                        uniteCourante = UnitOfWork1.FindObject(Of ARTICLE_UNITE)(New BinaryOperator("aru_libelle", ligne(5)) And
                                                                                                                               New BinaryOperator("art_type", typeCourant))
                                                                        If Not uniteCourante Is Nothing Then 'si unité existe
                                                                            If Not String.IsNullOrEmpty(ligne(2)) Then
                                                                                ' When a code is given, the row inserts or updates:
                                                                                ' an existing article with that code (after tronquer
                                                                                ' with 30) is updated in place, otherwise a new
                                                                                ' article gets that code. Since each row is
                                                                                ' committed, a later row with the same code updates
                                                                                ' the article saved by an earlier one.
                                                                                articleCourant = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", tronquer(ligne(2), 30)))
                                                                                If articleCourant Is Nothing Then
                                                                                    articleCourant = New ARTICLE(UnitOfWork1)
                                                                                    articleCourant.art_code = tronquer(ligne(2), 30)
                                                                                End If
                                                                            Else
                                                                                ' Without a code, a new article is always created,
                                                                                ' and initCodeArticle receives the dossier prefix.
                                                                                ' Such rows never update an existing article, so
                                                                                ' importing the same file twice duplicates them.
                                                                                articleCourant = New ARTICLE(UnitOfWork1)
                                                                                articleCourant.initCodeArticle(prefixeType)
                                                                            End If
                                                                            ' Every field below is overwritten from the row.
                                                                            ' This includes family and subfamily, which can be
                                                                            ' Nothing here when the family column was empty.
                                                                            With articleCourant
                                                                                .fam_code = familleCourante
                                                                                .sfm_code = ssFamilleCourante
                                                                                .art_libelle = tronquer(libCourant, 100)
                                                                                .art_type = typeCourant
                                                                                .art_unite = uniteCourante
                                                                                .art_estAllergene = allergene
                                                                                .art_prixAchat = prixAchat
                                                                                .art_prixVente = prixVente
                                                                                ' #### Photo : Champ optionnel Verif sur le nombre de champ ligne.length
                                                                                If ligne.Length >= 10 Then
                                                                                    If Not String.IsNullOrEmpty(ligne(9)) Then
                                                                                        .art_photo = tronquer(ligne(9), 255)
                                                                                    Else
                                                                                        .art_photo = String.Empty
                                                                                    End If
                                                                                End If
                                                                                ' Save registers the article in the unit of work,
                                                                                ' and CommitChanges writes it. A commit failure ends
                                                                                ' the loop, in the same way as a family or subfamily
                                                                                ' commit failure.
                                                                                .Save()
                                                                            End With

                                                                            Try
                                                                                UnitOfWork1.CommitChanges()
                                                                            Catch ex As Exception
                                                                                Messaging.LogMsg(ex)
                                                                                ligneErr &= vbTab & " -ligne " & numLigne & " : La validation de l'article en base n'a pas pu être effectuée."
                                                                                Exit While
                                                                            End Try
                                                                        Else
                                                                            ' The unit exists by label but not for this type.
                                                                            ' The message repeats the unit text from the file so
                                                                            ' that it can be found in the source line.
                                                                            ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(5) & " unité inconnu pour ce type article" & vbCrLf
                                                                        End If
                                                                    Else
                                                                        ligneErr &= vbTab & " -ligne " & numLigne & " :    unité inconnu" & vbCrLf
                                                                    End If
                                                                Else
                                                                    ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(4) & " type article inconnu" & vbCrLf
                                                                End If
                                                            Else
                                                                ligneErr &= vbTab & " -ligne " & numLigne & " :  type article inconnu" & vbCrLf
                                                            End If
                                                        Else
                                                            ' The nested checks run in a fixed order, so a row
                                                            ' with several problems reports only the first one.
                                                            ' For example, a row with a negative purchase price
                                                            ' and an unknown type reports only 'prix achat
                                                            ' négatif'.
                                                            ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(8) & " prix vente négatif" & vbCrLf
                                                        End If
                                                    Else
                                                        ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(8) & " prix vente invalide" & vbCrLf
                                                    End If
                                                Else
                                                    ligneErr &= vbTab & " -ligne " & numLigne & " :  prix vente absent" & vbCrLf
                                                End If
                                            Else
                                                ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(7) & " prix achat négatif" & vbCrLf
                                            End If
                                        Else
                                            ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(7) & " prix achat invalide" & vbCrLf
                                        End If
                                    Else
                                        ' Every rejection appends one tab-indented line ending in
                                        ' vbCrLf and does not stop the loop. Only the commit
                                        ' failures above omit the line break, and those end the
                                        ' loop right after.
                                        ligneErr &= vbTab & " -ligne " & numLigne & " :  prix achat absent" & vbCrLf
                                    End If

                                Else
                                    ligneErr &= vbTab & " -ligne " & numLigne & " :  libelle article absent" & vbCrLf
                                End If
                            Else
                                ' Rows with fewer than 9 fields end here, because the checks above
                                ' read columns up to ligne(8). That includes an empty line, which
                                ' Split turns into a single field.
                                ligneErr &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbCrLf

                            End If
                        End If

                        ' The next line is read before numLigne is incremented, which keeps
                        ' numLigne equal to the index of ligneLue. The loop ends when ReadLine
                        ' returns Nothing at the end of the file.
                        ligneLue = file.ReadLine()
                        numLigne += 1


                    End While
                    ' #### sortie de boucle 

                    file.Close()
                    ' The dialog is released here because its file name has already been used to
                    ' open the reader and to set repertoire.
                    FOUVRIR.Dispose()

                    ' A report is produced only when at least one row was rejected or a commit
                    ' failed.
                    If ligneErr.Length > 0 Then
                        ' The name adds '_' before a format that itself starts with '_', so a
                        ' double underscore comes before the timestamp. The timestamp gives each
                        ' report its own file.
                        Dim fic As String = repertoire & "\erreurImportArticles_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                        Dim writer = New StreamWriter(fic)
                        writer.WriteLine(ligneErr)
                        writer.Close()
                        writer.Dispose()

                        ' The same text written to the file is shown in the dialog, followed by
                        ' the report's path.
                        XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf &
                                            ligneErr & vbCrLf & vbCrLf &
                                            "Récapitulatif dans le fichier " & fic,
                                            "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If




                Catch ex As Exception
                    ' Any unexpected exception, such as a file that cannot be read, is logged and
                    ' ends the import. Rows committed before it stay saved, and the report step is
                    ' skipped.
                    Messaging.LogMsg(ex)

                End Try

                ' Reloading makes the grid show the articles committed by the import. The criteria
                ' are then reset to non-deleted articles, which replaces any filter set by
                ' Actualiser.
                XpArticle.Reload()
                XpArticle.Criteria = New BinaryOperator("art_isSupp", False)
                SplashScreenManager.CloseForm()
                Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as importArticles_old, but families and subfamilies must already exist. A row
    ''' whose family or subfamily label is empty or not found is rejected instead of creating one.
    ''' Generated codes use the family and subfamily prefixes, with the dossier prefix only as a
    ''' fallback.
    ''' </summary>
    Private Sub importArticles()
        ' Starts as Nothing so that the Finally block can tell whether the reader was opened.
        Dim file As StreamReader = Nothing
        Dim ligneLue As String
        Dim ligne() As String
        Dim repertoire, ligneErr As String
        Dim articleCourant As ARTICLE
        ' Not reset per row. Each path that builds an article first assigns both from the current
        ' row, because both must be found before the article is touched.
        Dim familleCourante As ARTICLE_FAMILLE = Nothing
        Dim ssFamilleCourante As ARTICLE_FAMILLE_SSFAM = Nothing
        Dim uniteCourante As ARTICLE_UNITE
        Dim allergene As Boolean = False
        Dim prixAchat, prixVente As Decimal
        prixAchat = 0D
        prixVente = 0D
        Dim libCourant As String = ""
        Dim typeCourant As String = ""
        ' Holds the prefix passed to initCodeArticle for rows that have no code.
        Dim codeFamCourant As String = ""
        Dim leTypes As New ArrayList
        leTypes.Add("STANDARD")
        leTypes.Add("POIDS")
        leTypes.Add("COMPOSE")
        leTypes.Add("DIVERS")

        ' Here prefixeType is only a fallback, used when the family and subfamily prefixes are
        ' both empty. It also supplies the optional extra type.
        Dim leDossier As DOSSIER = UnitOfWork1.FindObject(Of DOSSIER)(New BinaryOperator("dos_code", 1))
        Dim prefixeType As String = ""
        If Not IsNothing(leDossier) Then
            prefixeType = leDossier.soc_prefixeArticle
            If Not String.IsNullOrEmpty(leDossier.soc_type) Then
                leTypes.Add(leDossier.soc_type.ToUpper)
            End If
        End If

        Dim txtTypes As String = ""
        For Each t As String In leTypes
            txtTypes &= t & ", "
        Next
        ' The list is never empty, so removing the last two characters always leaves the joined
        ' type names.
        txtTypes = txtTypes.Substring(0, txtTypes.Length - 2)

        Dim numLigne As Integer = 0

        repertoire = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ligneErr = ""

        ' ##### Lectures d'un fichier...
        ' modif code import des articles 28/10/2019 pour gestion fichier csv
        Dim FOUVRIR As New OpenFileDialog
        With FOUVRIR
            .InitialDirectory = repertoire
            .Title = "Choisir un fichier"
            .Filter = "Fichier CSV(*.csv)|*.csv"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        ' The closing sentence asks for families, subfamilies and prefixes to be set up first,
        ' which matches the lookups below that no longer create anything.
        XtraMessageBox.Show("Votre fichier doit être au format .csv avec la structure suivante: " & vbCrLf &
                            vbCrLf & "colonne 1: Famille" & vbCrLf &
                            "colonne 2: Sous-Famille" & vbCrLf &
                            "colonne 3: CodeArticle" & vbCrLf &
                            "colonne 4: LibelleArticle" & vbCrLf &
                            "colonne 5: Type (" & txtTypes & ")" & vbCrLf &
                            "colonne 6: Unité (voir la rubrique Unité)" & vbCrLf &
                            "colonne 7: Allergènes (VRAI/FAUX)" & vbCrLf &
                            "colonne 8: PrixAchat" & vbCrLf &
                            "colonne 9: PrixVente" & vbCrLf &
                            "colonne 10: CheminPhoto" & vbCrLf & vbCrLf &
                            "La première ligne est ignorée (considérée comme l'entête des colonnes)" &
                            vbCrLf & vbCrLf &
                            "Les familles et sous-familles doivent avoir été créées et les préfixes paramétrés au préalable.",
                            "Structure du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)

        If FOUVRIR.ShowDialog = DialogResult.OK Then
            ' 'No' is the default button, so Enter cancels and the file is never opened.
            If XtraMessageBox.Show("Etes-vous sûr de vouloir importer le fichier?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            Else
                Cursor = Cursors.WaitCursor
                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                ' The report is written to this directory, next to the imported file.
                repertoire = Ralnono.Core.Fichier.getRepertoire(FOUVRIR.FileName)
                Try
                    ' #### : Lecture du fichier .csv
                    file = New StreamReader(FOUVRIR.FileName, System.Text.Encoding.Default)
                    ' Reads the header line. The loop below skips it through numLigne being 0.
                    ligneLue = file.ReadLine()
                    '#### sortie de boucle sur read à null (fin de fichier)
                    While (ligneLue IsNot Nothing)

                        ' Header skipped without checks. From the first data line on, numLigne is
                        ' the zero-based line index used in the messages.
                        If numLigne <> 0 Then
                            ' #### le separateur 
                            ligne = ligneLue.Split(";"c)

                            '#### Insert données dans la table article
                            If ligne.Length >= 9 Then ' 19/09/2022 : Ajout testLongueurTab

                                ' #### Verif champ libreleLibelleest donc obligatoire
                                If Not String.IsNullOrEmpty(ligne(3)) Then
                                    ' Only an empty label is rejected; the value is stored later
                                    ' through tronquer with 100.
                                    libCourant = ligne(3)

                                    ' #### Défini le prix d'achat
                                    If Not String.IsNullOrEmpty(ligne(7)) Then
                                        ' Culture-dependent parsing, as in the other routine:
                                        ' '12,5' is a valid price under a French culture.
                                        If IsNumeric(ligne(7)) Then
                                            ' A purchase price of 0 is accepted; only a negative
                                            ' price is rejected.
                                            If CDec(ligne(7)) >= 0 Then
                                                prixAchat = CDec(ligne(7))

                                                ' #### Défini le prix de vente
                                                If Not String.IsNullOrEmpty(ligne(8)) Then
                                                    If IsNumeric(ligne(8)) Then
                                                        ' A sale price of 0 is accepted; a negative one
                                                        ' gives 'prix vente négatif'.
                                                        If CDec(ligne(8)) >= 0 Then
                                                            prixVente = CDec(ligne(8))

                                                            ' #### : Affectation Libellé Famille 
                                                            ' #### : Premier champ du fichier Input
                                                            If Not String.IsNullOrEmpty(ligne(0)) Then
                                                                ' Family lookup only. An unknown label is reported
                                                                ' as 'famille inconnue' and nothing is created, so
                                                                ' no database write happens before the article
                                                                ' commit.
                                                                familleCourante = UnitOfWork1.FindObject(Of ARTICLE_FAMILLE)(New BinaryOperator("fam_libelle", tronquer(ligne(0), 50)))
                                                                If Not familleCourante Is Nothing Then
                                                                    If Not String.IsNullOrEmpty(ligne(1)) Then
                                                                        ' The subfamily must belong to the family just
                                                                        ' found. A designation that exists only under
                                                                        ' another family is reported as 'sous famille
                                                                        ' inconnue'.
                                                                        ssFamilleCourante = UnitOfWork1.FindObject(Of ARTICLE_FAMILLE_SSFAM)(New BinaryOperator("fam_code", familleCourante.fam_code) And
                                                                                                                                           New BinaryOperator("sfm_designation", tronquer(ligne(1), 50)))
                                                                        'si la sous-famille est identifiée, on peut creer un article
                                                                        If Not ssFamilleCourante Is Nothing Then
                                                                            ' Only 'VRAI', ignoring spaces and case, gives true.
                                                                            ' Any other value, or an empty column, gives false.
                                                                            allergene = False
                                                                            If Not String.IsNullOrEmpty(ligne(6)) Then
                                                                                If ligne(6).Replace(" ", "").ToUpper = "VRAI" Then allergene = True
                                                                            End If
                                                                            If Not String.IsNullOrEmpty(ligne(4)) Then
                                                                                ' The type is upper-cased but not trimmed before the
                                                                                ' lookup, so 'compose' is accepted and ' COMPOSE' is
                                                                                ' not.
                                                                                If leTypes.Contains(ligne(4).ToUpper) Then
                                                                                    typeCourant = ligne(4).ToUpper
                                                                                    If Not String.IsNullOrEmpty(ligne(5)) Then 'Unité
                                                                                        ' The unit must be registered for this exact type.
                                                                                        ' The label is compared as written in the file,
                                                                                        ' without tronquer.
                                                                                        uniteCourante = UnitOfWork1.FindObject(Of ARTICLE_UNITE)(New BinaryOperator("aru_libelle", ligne(5)) And
                                                                                                                                       New BinaryOperator("art_type", typeCourant))
                                                                                        If Not uniteCourante Is Nothing Then 'si unité existe
                                                                                            If Not String.IsNullOrEmpty(ligne(2)) Then
                                                                                                ' An existing article with this code is updated in
                                                                                                ' place. That includes moving it to the row's family
                                                                                                ' and subfamily.
                                                                                                articleCourant = UnitOfWork1.FindObject(Of ARTICLE)(New BinaryOperator("art_code", tronquer(ligne(2), 30)))
                                                                                                If articleCourant Is Nothing Then
                                                                                                    articleCourant = New ARTICLE(UnitOfWork1)
                                                                                                    articleCourant.art_code = tronquer(ligne(2), 30)
                                                                                                End If
                                                                                            Else
                                                                                                ' A row without a code always creates a new article,
                                                                                                ' so it never matches one created by an earlier
                                                                                                ' import.
                                                                                                articleCourant = New ARTICLE(UnitOfWork1)
                                                                                                ' The prefix is the family prefix followed by the
                                                                                                ' subfamily prefix: 'BO' and 'SO' give 'BOSO'. A
                                                                                                ' prefix that is Nothing adds nothing, because &
                                                                                                ' treats Nothing as an empty string.
                                                                                                codeFamCourant = familleCourante.fam_prefixe & ssFamilleCourante.sfm_prefixe
                                                                                                ' The dossier prefix is used only when both prefixes
                                                                                                ' are empty. It can itself be empty when no dossier
                                                                                                ' with dos_code 1 was found.
                                                                                                If String.IsNullOrEmpty(codeFamCourant) Then codeFamCourant = prefixeType
                                                                                                articleCourant.initCodeArticle(codeFamCourant)
                                                                                            End If
                                                                                            With articleCourant
                                                                                                .fam_code = familleCourante
                                                                                                .sfm_code = ssFamilleCourante
                                                                                                .art_libelle = tronquer(libCourant, 100)
                                                                                                .art_type = typeCourant
                                                                                                .art_unite = uniteCourante
                                                                                                .art_estAllergene = allergene
                                                                                                .art_prixAchat = prixAchat
                                                                                                .art_prixVente = prixVente
                                                                                                ' #### Photo : Champ optionnel Verif sur le nombre de champ ligne.length
                                                                                                If ligne.Length >= 10 Then
                                                                                                    If Not String.IsNullOrEmpty(ligne(9)) Then
                                                                                                        .art_photo = tronquer(ligne(9), 255)
                                                                                                    Else
                                                                                                        .art_photo = String.Empty
                                                                                                    End If
                                                                                                End If
                                                                                                ' Save registers the changes, and the commit below
                                                                                                ' writes this row alone. A later row with the same
                                                                                                ' code therefore finds and updates this article.
                                                                                                .Save()
                                                                                            End With

                                                                                            Try
                                                                                                UnitOfWork1.CommitChanges()
                                                                                            Catch ex As Exception
                                                                                                Messaging.LogMsg(ex)
                                                                                                ligneErr &= vbTab & " -ligne " & numLigne & " : La validation de l'article en base n'a pas pu être effectuée."
                                                                                                ' A commit failure stops the loop. Earlier rows stay
                                                                                                ' committed, and the report is still written after
                                                                                                ' the loop.
                                                                                                Exit While
                                                                                            End Try
                                                                                        Else
                                                                                            ' The unit label exists only for other types, or not
                                                                                            ' at all. The message repeats the label from the
                                                                                            ' file.
                                                                                            ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(5) & " unité inconnue pour ce type article" & vbCrLf
                                                                                        End If
                                                                                    Else
                                                                                        ' An empty unit column is reported as absent,
                                                                                        ' separately from an unknown unit.
                                                                                        ligneErr &= vbTab & " -ligne " & numLigne & " :    unité absente" & vbCrLf
                                                                                    End If
                                                                                Else
                                                                                    ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(4) & " type article inconnu" & vbCrLf
                                                                                End If
                                                                            Else
                                                                                ligneErr &= vbTab & " -ligne " & numLigne & " :  type article absent" & vbCrLf
                                                                            End If
                                                                        Else
                                                                            ' The message repeats the subfamily text from the
                                                                            ' file, so that a spelling difference can be
                                                                            ' spotted.
                                                                            ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(1) & " sous famille inconnue" & vbCrLf
                                                                        End If
                                                                    Else
                                                                        ' Unlike importArticles_old, a row with a family but
                                                                        ' no subfamily is rejected.
                                                                        ligneErr &= vbTab & " -ligne " & numLigne & " :  sous famille absente" & vbCrLf
                                                                    End If
                                                                Else
                                                                    ' The family label from the file is shown as
                                                                    ' written, before tronquer.
                                                                    ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(0) & " famille inconnue" & vbCrLf
                                                                End If
                                                            Else
                                                                ' An empty family column is reported here. This
                                                                ' check comes after the price checks, so a row with
                                                                ' bad prices reports those first.
                                                                ligneErr &= vbTab & " -ligne " & numLigne & " :  famille absente" & vbCrLf
                                                            End If
                                                        Else
                                                            ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(8) & " prix vente négatif" & vbCrLf
                                                        End If
                                                    Else
                                                        ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(8) & " prix vente invalide" & vbCrLf
                                                    End If
                                                Else
                                                    ligneErr &= vbTab & " -ligne " & numLigne & " :  prix vente absent" & vbCrLf
                                                End If
                                            Else
                                                ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(7) & " prix achat négatif" & vbCrLf
                                            End If
                                        Else
                                            ligneErr &= vbTab & " -ligne " & numLigne & " : " & ligne(7) & " prix achat invalide" & vbCrLf
                                        End If
                                    Else
                                        ligneErr &= vbTab & " -ligne " & numLigne & " :  prix achat absent" & vbCrLf
                                    End If

                                Else
                                    ligneErr &= vbTab & " -ligne " & numLigne & " :  libelle article absent" & vbCrLf
                                End If
                            Else
                                ' Rows with fewer than 9 fields, including empty lines, stop here
                                ' before any column is read.
                                ligneErr &= vbTab & " -ligne " & numLigne & " :  la ligne n'est pas conforme" & vbCrLf

                            End If
                        End If

                        ' Read next, then increment, so numLigne stays the index of ligneLue.
                        ' Nothing from ReadLine ends the loop.
                        ligneLue = file.ReadLine()
                        numLigne += 1
                    End While
                    ' #### sortie de boucle 

                    file.Close()
                    ' The dialog is released once its file name has been used for the reader and
                    ' for repertoire.
                    FOUVRIR.Dispose()

                    ' A report is written only when at least one row was rejected or a commit
                    ' failed.
                    If ligneErr.Length > 0 Then
                        ' The format string starts with '_', so the name has a double underscore
                        ' before the timestamp.
                        Dim fic As String = repertoire & "\erreurImportArticles_" & Now.ToString("_yyyyMMdd_hhmmss") & ".txt"
                        Dim writer = New StreamWriter(fic)
                        writer.WriteLine(ligneErr)
                        writer.Close()
                        writer.Dispose()

                        XtraMessageBox.Show("L'import a rencontré les erreurs suivantes: " & vbCrLf &
                                            ligneErr & vbCrLf & vbCrLf &
                                            "Récapitulatif dans le fichier " & fic,
                                            "Erreur importation", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If




                Catch ex As Exception
                    ' An unexpected exception is logged and ends the import without a report. Rows
                    ' committed before it remain in the database.
                    Messaging.LogMsg(ex)

                Finally
                    ' Closes the reader on every path, including when an exception interrupts the
                    ' loop. On the normal path it was already closed above.
                    If file IsNot Nothing Then file.Close()
                End Try

                ' Shows the imported articles and resets the filter to non-deleted articles, which
                ' replaces any filter Actualiser had set.
                XpArticle.Reload()
                XpArticle.Criteria = New BinaryOperator("art_isSupp", False)
                SplashScreenManager.CloseForm()
                Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the article grid filter from two flags, then restores the grid position. With
    ''' miseEnSommeil, the filter shows all articles except the one coded '-1', or only deleted
    ''' COMPOSE articles when typeCompose is set, and the art_isSupp column is shown. Without it,
    ''' only non-deleted articles are shown, optionally limited to COMPOSE, and that column is
    ''' hidden.
    ''' </summary>
    Public Sub Actualiser(miseEnSommeil As Boolean, typeCompose As Boolean)
        If miseEnSommeil Then
            If typeCompose Then
                XpArticle.Criteria = New BinaryOperator("art_isSupp", True) And New BinaryOperator("art_type", "COMPOSE")
            Else
                ' Excludes only the article whose code is '-1', so deleted and non-deleted
                ' articles both appear.
                XpArticle.Criteria = New BinaryOperator("art_code", "-1", BinaryOperatorType.NotEqual)
            End If
            ' The deletion flag column is visible only in the views that can include deleted
            ' articles.
            colart_isSupp.Visible = True
        Else
            If typeCompose Then
                XpArticle.Criteria = New BinaryOperator("art_isSupp", False) And New BinaryOperator("art_type", "COMPOSE")
            Else
                XpArticle.Criteria = New BinaryOperator("art_isSupp", False)
            End If
            colart_isSupp.Visible = False
        End If

        ' Reapplies the focused row handle and first visible row held in the focusedRowHandle and
        ' topRowIndex fields once the new criteria are in place.
        GrvArticle.FocusedRowHandle = focusedRowHandle
        GrvArticle.TopRowIndex = topRowIndex
    End Sub

End Class
