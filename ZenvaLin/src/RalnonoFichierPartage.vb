' Moves report layouts (EDITION), grid settings (PARAM_GRILLE) and logo images from disk into
' FICHIER records, and keeps stored files in an in-memory cache. RefreshAll first runs
' RepriseHisto to upload, then ChargeHashTable to fill the shared GlobHashFichier and to write
' missing logo images back to disk; GetMemoryStream reads that cache. MajInitFichier and
' majTypeFichierDefaut replace null type and code columns with defaults, so RepriseHisto's
' fic_code = 0 filters can find the rows that have not been uploaded yet. The current user comes
' from the shared GlobCodeUtilisateur.
Imports System.IO
Imports DevExpress.Xpo

Public Class RalnonoFichierPartage

    Public Shared Function majTypeFichierDefaut(UnitOfWork1 As UnitOfWork) As Boolean
        Try
            Dim item As ORDER.FICHIER
            ' A single null-type row is enough to trigger the bulk update, so the UPDATE is only
            ' sent when there is something to change.
            item = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.FICHIER)(New DevExpress.Data.Filtering.NullOperator("fic_type"))
            If Not IsNothing(item) Then
                ' The returned task is not awaited, so True means the update was started, not that
                ' it finished.
                UnitOfWork1.ExecuteNonQueryAsync("UPDATE FICHIER SET fic_type=" & 1 & ", OptimisticLockField=OptimisticLockField+1 WHERE fic_type is null")
            End If
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    Public Shared Function RefreshAll(unitofWork1 As UnitOfWork)
        ' Uploading first means files just moved into the database are included in the cache built
        ' next.
        RepriseHisto(unitofWork1)
        ChargeHashTable()
        Return Nothing
    End Function
    Public Shared Function ChargeHashTable() As Boolean
        ' The cache is emptied and fully rebuilt, so records deleted since the last load disappear
        ' from it.
        GlobHashFichier.Clear()
        ' A separate UnitOfWork reads what is committed in the database, independent of any
        ' session the caller holds.
        Using myUow As New DevExpress.Xpo.UnitOfWork
            Using Coll As New DevExpress.Xpo.XPCollection(Of ZenvaLin.ORDER.FICHIER)(myUow)
                For Each oFichier As ZenvaLin.ORDER.FICHIER In Coll
                    If IsNothing(oFichier.fic_fichier) Then Continue For
                    ' The stream wraps the stored bytes and is not disposed, because the cache
                    ' keeps it for later readers.
                    Dim contenu As New MemoryStream(oFichier.fic_fichier)
                    Select Case oFichier.fic_type
                        Case ZenvaLin.ORDER.FICHIER.TypeFichier.TypeRepx
                            ' Keys carry a type prefix, e.g. a report layout with fic_code 12 is
                            ' cached as "E12" and a grid setting with code 12 as "P12".
                            GlobHashFichier.Add("E" & oFichier.fic_code, contenu)
                        Case ZenvaLin.ORDER.FICHIER.TypeFichier.TypeParamGrille
                            GlobHashFichier.Add("P" & oFichier.fic_code, contenu)
                        Case Else
                            ' Any name beginning with LOGOSITE, such as "LOGOSITE7", is folded to
                            ' "LOGOSITE" so every site logo uses one branch; logo content is only
                            ' written to disk and never added to the cache.
                            Select Case If(oFichier.fic_nom IsNot Nothing AndAlso oFichier.fic_nom.StartsWith("LOGOSITE", StringComparison.Ordinal), "LOGOSITE", oFichier.fic_nom)
                                Case "LOGO"
                                    ' The dossier used is the first one found with dos_code of 0
                                    ' or more.
                                    Dim dosObj As ORDER.DOSSIER = myUow.FindObject(Of ZenvaLin.ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
                                    If Not IsNothing(dosObj) Then
                                        ' An image is written only when a path is configured and
                                        ' no file exists there, so an existing file on disk is
                                        ' never overwritten.
                                        If Not String.IsNullOrEmpty(dosObj.soc_CheminImage) AndAlso Not File.Exists(dosObj.soc_CheminImage) Then
                                            If Not IsNothing(contenu) Then
                                                Dim fi = New FileInfo(dosObj.soc_CheminImage)
                                                If Not Directory.Exists(fi.DirectoryName) Then
                                                    Directory.CreateDirectory(fi.DirectoryName)
                                                End If
                                                Using img As Image = Image.FromStream(contenu)
                                                    img.Save(dosObj.soc_CheminImage)
                                                End Using

                                            End If
                                        End If
                                    End If
                                Case "LOGOSITE"
                                    Dim codeSite As Integer = -1
                                    Dim result As String = oFichier.fic_nom.Replace("LOGOSITE", String.Empty)
                                    Dim codeLu As Integer = -1
                                    ' "LOGOSITE7" yields 7; a bare "LOGOSITE" leaves an empty
                                    ' string that fails to parse, so the lookup uses -1.
                                    If Integer.TryParse(result, codeLu) Then codeSite = codeLu
                                    Dim sitObj As ORDER.SITE = myUow.FindObject(Of ZenvaLin.ORDER.SITE)(New DevExpress.Data.Filtering.BinaryOperator("sit_code", codeSite))
                                    If Not IsNothing(sitObj) Then
                                        If Not String.IsNullOrEmpty(sitObj.sit_CheminImage) AndAlso Not File.Exists(sitObj.sit_CheminImage) Then
                                            If Not IsNothing(contenu) Then
                                                Dim fi = New FileInfo(sitObj.sit_CheminImage)
                                                If Not Directory.Exists(fi.DirectoryName) Then
                                                    Directory.CreateDirectory(fi.DirectoryName)
                                                End If
                                                Using img As Image = Image.FromStream(contenu)
                                                    img.Save(sitObj.sit_CheminImage)
                                                End Using
                                            End If
                                        End If
                                    End If
                                ' Files of other types whose name is neither LOGO nor starts with
                                ' LOGOSITE are neither cached nor written to disk.
                                Case Else
                                    Continue For
                            End Select
                    End Select
                Next
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs only when a dossier exists, soc_centralisationFichier is set and the current user
    ''' exists with majBaseFichierPartage set; otherwise it returns False, including through the
    ''' empty Else branch.
    ''' </summary>
    Public Shared Function RepriseHisto(UnitOfWork1 As UnitOfWork) As Boolean
        Dim dosObj As ORDER.DOSSIER = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))

        If Not IsNothing(dosObj) Then

            If Not dosObj.soc_centralisationFichier Then Return False
            Dim utilisateurObj As ORDER.UTILISATEUR = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.UTILISATEUR)(New DevExpress.Data.Filtering.BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
            If IsNothing(utilisateurObj) Then Return False

            If Not utilisateurObj.majBaseFichierPartage Then Return False
            Dim codeFichier, codeFichierVieux As Integer

            Try

                ' Codes are collected first and each object is fetched again by code, so the
                ' fic_code edits and commits below do not happen while the filtered collection is
                ' being enumerated.
                Dim HashList As New ArrayList
                Dim itemedition As ZenvaLin.ORDER.EDITION

                ' fic_code = 0 marks a layout not yet uploaded; MajInitFichier turns null codes
                ' into 0 so they match.
                Using collid As New DevExpress.Xpo.XPCollection(Of ZenvaLin.ORDER.EDITION)(UnitOfWork1, New DevExpress.Data.Filtering.BinaryOperator("fic_code", 0))
                    'code Edition
                    For Each itemedition In collid
                        HashList.Add(itemedition.edi_code)
                    Next
                    For I As Integer = 0 To HashList.Count - 1
                        Dim oEdition As ZenvaLin.ORDER.EDITION = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.EDITION)(New DevExpress.Data.Filtering.BinaryOperator("edi_code", HashList.Item(I)))
                        If Not IsNothing(oEdition) Then
                            If File.Exists(oEdition.edi_cheminFichier) Then
                                ' -1 is treated as failure; any other value is the code of the
                                ' FICHIER that now holds the layout.
                                codeFichier = oEdition.saveRepxSql(UnitOfWork1, oEdition.edi_cheminFichier)
                                If codeFichier <> -1 Then
                                    oEdition.fic_code = codeFichier
                                    ' Renaming to .bak makes File.Exists fail on later runs, so
                                    ' the same layout is not uploaded twice.
                                    File.Move(oEdition.edi_cheminFichier, oEdition.edi_cheminFichier & ".bak")
                                    UnitOfWork1.CommitChanges()
                                End If

                            End If
                        End If
                    Next

                End Using
                'Param Grille 

                Dim chemin As String = ZenvaLin.Ralnono.Core.cheminParametrage.getCheminParametrage
                Dim HashList2 As New ArrayList
                Dim prmItem As PARAM_GRILLE
                Using collid As New DevExpress.Xpo.XPCollection(Of PARAM_GRILLE)(UnitOfWork1, New DevExpress.Data.Filtering.BinaryOperator("fic_code", 0))
                    For Each prmItem In collid
                        HashList2.Add(prmItem.prm_code)
                    Next
                    For I As Integer = 0 To HashList2.Count - 1
                        Dim oParamGrille As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(New DevExpress.Data.Filtering.BinaryOperator("prm_code", HashList2.Item(I)))
                        If Not IsNothing(oParamGrille) Then
                            ' prm_fichier is resolved relative to the parametrage folder.
                            Dim cheminFichier As String = IO.Path.Combine(chemin, oParamGrille.prm_fichier)
                            If File.Exists(cheminFichier) Then
                                Dim fic As New ZenvaLin.ORDER.FICHIER(UnitOfWork1)
                                fic.fic_nom = oParamGrille.prm_nom
                                fic.fic_type = ZenvaLin.ORDER.FICHIER.TypeFichier.TypeParamGrille
                                fic.fic_version = 0
                                fic.fic_user = GlobCodeUtilisateur
                                ' The FICHIER row is committed before its content is saved, and if
                                ' saving returns -1 it is deleted again so no empty record is
                                ' left.
                                UnitOfWork1.CommitChanges()
                                codeFichier = fic.saveFichierSql(UnitOfWork1, cheminFichier, ZenvaLin.ORDER.FICHIER.TypeFichier.TypeParamGrille)
                                If codeFichier <> -1 Then
                                    oParamGrille.fic_code = codeFichier
                                    File.Move(cheminFichier, cheminFichier & ".bak")
                                    UnitOfWork1.CommitChanges()
                                Else
                                    fic.Delete()
                                    UnitOfWork1.CommitChanges()
                                End If

                            End If
                        End If
                    Next

                End Using
                ' The logo file is not renamed afterwards, so every qualifying run saves it again
                ' into the same "LOGO" record.
                If IO.File.Exists(dosObj.soc_CheminImage) Then
                    Dim fic As ORDER.FICHIER = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.FICHIER)(New DevExpress.Data.Filtering.BinaryOperator("fic_nom", "LOGO"))
                    If IsNothing(fic) Then
                        fic = New ZenvaLin.ORDER.FICHIER(UnitOfWork1)
                        fic.fic_nom = "LOGO"
                        fic.fic_type = ZenvaLin.ORDER.FICHIER.TypeFichier.TypeLogo
                        UnitOfWork1.CommitChanges()
                    End If
                    codeFichierVieux = fic.saveFichierSql(UnitOfWork1, dosObj.soc_CheminImage, ZenvaLin.ORDER.FICHIER.TypeFichier.TypeLogo)
                End If

                Using collid As New DevExpress.Xpo.XPCollection(Of ZenvaLin.ORDER.SITE)(UnitOfWork1)
                    For Each oSite In collid
                        If IO.File.Exists(oSite.sit_CheminImage) Then
                            ' Site logos are named "LOGOSITE" plus the site code, e.g. site 7
                            ' gives "LOGOSITE7", which is the name ChargeHashTable parses back
                            ' into a site code.
                            Dim fic As ORDER.FICHIER = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.FICHIER)(New DevExpress.Data.Filtering.BinaryOperator("fic_nom", "LOGOSITE" & oSite.sit_code))
                            If IsNothing(fic) Then
                                fic = New ZenvaLin.ORDER.FICHIER(UnitOfWork1)
                                fic.fic_nom = "LOGOSITE" & oSite.sit_code
                                fic.fic_type = ZenvaLin.ORDER.FICHIER.TypeFichier.TypeLogo
                                UnitOfWork1.CommitChanges()
                            End If
                            codeFichierVieux = fic.saveFichierSql(UnitOfWork1, oSite.sit_CheminImage, ZenvaLin.ORDER.FICHIER.TypeFichier.TypeLogo)
                        End If
                    Next
                End Using
                Return True
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
                Return False
            End Try


        Else


        End If

    End Function

    Public Shared Function MajInitFichier(UnitOfWork1 As UnitOfWork) As Boolean
        Try
            Dim item1 As ZenvaLin.ORDER.FICHIER

            item1 = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.FICHIER)(New DevExpress.Data.Filtering.NullOperator("fic_type"))

            Dim flag As Boolean = IsNothing(item1)
            Dim editionObj As ZenvaLin.ORDER.EDITION = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.EDITION)(New DevExpress.Data.Filtering.BinaryOperator("edi_code", -1))
            Dim prmObj As PARAM_GRILLE = UnitOfWork1.FindObject(Of PARAM_GRILLE)(New DevExpress.Data.Filtering.BinaryOperator("prm_code", -1))
            flag = IsNothing(editionObj)
            ' The updates run synchronously, and incrementing OptimisticLockField lets XPO's
            ' optimistic locking detect rows changed behind loaded objects.
            UnitOfWork1.ExecuteNonQuery("UPDATE FICHIER SET fic_type=" & 1 & ", OptimisticLockField=OptimisticLockField+1 WHERE fic_type is null")
            ' A fic_code of 0 is what RepriseHisto's filters look for, so rows with null codes
            ' become candidates for upload.
            UnitOfWork1.ExecuteNonQuery("UPDATE EDITION SET fic_code=0 where fic_code is null")
            UnitOfWork1.ExecuteNonQuery("UPDATE PARAM_GRILLE SET fic_code=0 where fic_code is null")
            Return True
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing when the key is absent, including before ChargeHashTable has run; keys use
    ''' the "E" and "P" prefixes.
    ''' </summary>
    Public Shared Function GetMemoryStream(KeyHash As String) As System.IO.MemoryStream
        If GlobHashFichier.ContainsKey(KeyHash) Then
            Dim ms As System.IO.MemoryStream = GlobHashFichier.Item(KeyHash)
            ' Every caller gets the same stream instance, so it is rewound before being handed out
            ' because an earlier read leaves its position at the end.
            ms.Position = 0
            Return ms
        End If
        Return Nothing
    End Function

End Class
