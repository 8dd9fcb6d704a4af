' Synchronises a PrestaShop catalogue, reached through PrestaSharp factories with a base URL,
' account and password, with the local XPO database. One routine rebuilds the option values and
' combinations of each web product that carries a value of one attribute group, pricing every
' combination from a coefficient stored locally. Another exports each product to a CSV line and
' downloads its default image into a dated folder. Both walk the whole product list in order,
' report progress through SynchroLog into an optional TextEdit, and hand any exception to
' Messaging.LogMsg, which ends the run at that product.
Imports ZenvaLin.Ralnono.Core
Imports Bukimedia.PrestaSharp
Imports Bukimedia.PrestaSharp.Entities
Imports DevExpress.XtraEditors

Public Class RalnonoPrestaExtended
    Private Const m_tempo As Integer = 0


    ''' <summary>
    ''' Rebuilds the combinations of every web product linked to the local attribute group, and
    ''' writes "id;name" for each such product to a timestamped text file in My Documents.
    ''' </summary>
    Public Shared Function ListeArticle(ByVal baseURl As String, ByVal Account As String, ByVal Password As String, ByRef txtMsg As TextEdit) As Boolean


        Try

            ' The attribute group is picked by its web id, fixed here; if no local group has that
            ' id, nothing is processed and no message is shown.
            Dim IdWebAttribut As Integer = 5
            Dim OutPut As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "ListeProduit_MajPrix" & Date.Now.ToString("yyyy.MM.dd_HHmmss") & ".txt")
            Dim uow As New DevExpress.Xpo.UnitOfWork
            Dim atg As ORDER.ATTRIBUT_GROUPE = uow.FindObject(Of ORDER.ATTRIBUT_GROUPE)(New DevExpress.Data.Filtering.BinaryOperator("atg_idWeb", IdWebAttribut))
            If Not IsNothing(atg) Then
                ' Sorting by atd_ordre ascending sets the order in which option values and
                ' combinations are created, and the detail with order 1 becomes the default
                ' combination.
                Dim coll_atd As New DevExpress.Xpo.XPCollection(Of ORDER.ATTRIBUT_GROUPE_DETAIL)(uow, New DevExpress.Data.Filtering.BinaryOperator("atg_code", atg))
                coll_atd.Sorting.Clear()
                coll_atd.Sorting.Add(New DevExpress.Xpo.SortProperty("atd_ordre", DevExpress.Xpo.DB.SortingDirection.Ascending))

                Dim filtre As New Dictionary(Of String, String)
                Dim list_POV As New List(Of Entities.product_option_value)
                Dim GenFactPOV As New Bukimedia.PrestaSharp.Factories.ProductOptionValueFactory(baseURl, Account, Password)
                Dim GenFactProduct As New Bukimedia.PrestaSharp.Factories.ProductFactory(baseURl, Account, Password)
                Dim listeProduit As List(Of Entities.product) = GenFactProduct.GetAll()
                Dim FlCommande As Boolean = False
                Dim listeRef As New ArrayList
                ' A product matches when any of its option value ids equals the atd_idWeb of any
                ' group detail; both loops exit on the first match, so each product is written and
                ' counted once.
                For i As Integer = 0 To listeProduit.Count - 1
                    FlCommande = False
                    'se produit est associé a l'attribut choisis
                    For cnt_u As Integer = 0 To listeProduit(i).associations.product_option_values.Count - 1
                        For Each atd As ORDER.ATTRIBUT_GROUPE_DETAIL In coll_atd
                            If atd.atd_idWeb = listeProduit(i).associations.product_option_values(cnt_u).id Then
                                Debug.Print(listeProduit(i).id.ToString & "-" & listeProduit(i).name(0).Value)
                                Fichier.EcritLigne(listeProduit(i).id.ToString & ";" & listeProduit(i).name(0).Value, OutPut)

                                listeRef.Add(listeProduit(i))
                                FlCommande = True
                                Exit For
                            End If
                        Next
                        If FlCommande Then
                            Exit For
                        End If
                    Next
                    If FlCommande Then
                        SynchroLog("Traitement " & listeProduit(i).name(0).Value.ToString & " - " & i, txtMsg)

                        ' Every existing option value and combination association is removed,
                        ' always from index 0, until the lists are empty, and the emptied product
                        ' is saved before the new ones are built.
                        While listeProduit(i).associations.product_option_values.Count > 0
                            listeProduit(i).associations.product_option_values.Remove(listeProduit(i).associations.product_option_values(0))
                        End While
                        While listeProduit(i).associations.combinations.Count > 0
                            listeProduit(i).associations.combinations.Remove(listeProduit(i).associations.combinations(0))
                        End While
                        listeProduit(i).position_in_category = 0
                        GenFactProduct.Update(listeProduit(i))

                        Dim factComb As New Bukimedia.PrestaSharp.Factories.CombinationFactory(baseURl, Account, Password)
                        Dim PrixAchat As Decimal = 5.5D
                        Dim Cnt_atd As Integer = 0
                        For Each atd As ORDER.ATTRIBUT_GROUPE_DETAIL In coll_atd
                            Cnt_atd += 1
                            filtre.Clear()
                            filtre.Add("id", atd.atd_idWeb)
                            ' Filtering on the id asks the shop for the option value whose id
                            ' equals atd_idWeb, so the inner loop normally runs at most once per
                            ' detail.
                            list_POV = GenFactPOV.GetByFilter(filtre, Nothing, Nothing)
                            If list_POV.Count > 0 Then
                                For Each pov As Entities.product_option_value In list_POV
                                    Dim assoPov As New Entities.AuxEntities.product_option_value
                                    assoPov.id = pov.id
                                    listeProduit(i).associations.product_option_values.Add(assoPov)
                                    ' The product is saved with the new option value before the
                                    ' combination that refers to it is created.
                                    GenFactProduct.Update(listeProduit(i))
                                    Dim combOption1 As New Entities.combination
                                    combOption1.id_product = listeProduit(i).id
                                    combOption1.minimal_quantity = 1
                                    If atd.atd_ordre = 1 Then
                                        combOption1.default_on = Convert.ToInt32(True)
                                    Else
                                        combOption1.default_on = Convert.ToInt32(False)
                                    End If
                                    ' The price impact makes the combination's final price equal
                                    ' coeff × base price. Example: price 10, coeff 0.5 gives
                                    ' Round(5, 2) = 5, then -(10 - 5) = -5. With coeff 1.2, -(10 -
                                    ' 12) = +2. A base price of 0 gives an impact of 0.
                                    If Not listeProduit(i).price = 0 Then

                                        combOption1.price = -Math.Round(listeProduit(i).price - Math.Round(atd.atd_coeff * listeProduit(i).price, 2), 2)
                                    Else
                                        combOption1.price = 0
                                    End If

                                    combOption1.associations.product_option_values.Add(assoPov)
                                    ' The entity returned by Add holds the id assigned by the
                                    ' shop, and that id is what gets linked back into the
                                    ' product's combinations.
                                    combOption1 = factComb.Add(combOption1)
                                    'sauvegarde de la combinaison dans le produit
                                    Dim Comb1 As New Entities.AuxEntities.combinations
                                    Comb1.id = combOption1.id
                                    listeProduit(i).associations.combinations.Add(Comb1)
                                    listeProduit(i).position_in_category = 0
                                    GenFactProduct.Update(listeProduit(i))
                                Next
                            End If
                        Next
                    End If
                Next

                Ralnono.Core.Messaging.ShowInfoMsg(listeRef.Count & " produits en poids", "confirmation")
            End If

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Function
    ''' <summary>
    ''' Exports every web product to a CSV file and saves its default image, both inside a folder
    ''' named after today's date under the first DOSSIER's photo directory.
    ''' </summary>
    Public Shared Function ListeRecupBaseArticle(ByVal baseURl As String, ByVal Account As String, ByVal Password As String, ByRef txtMsg As TextEdit) As Boolean


        Try

            Dim OutPut As String
            Dim uow As New DevExpress.Xpo.UnitOfWork
            ' Takes the first DOSSIER with dos_code >= 0. If there is none, the next line throws
            ' and the exception is logged before any product is read.
            Dim dossier As ORDER.DOSSIER = uow.FindObject(Of ORDER.DOSSIER)(New DevExpress.Data.Filtering.BinaryOperator("dos_code", 0, DevExpress.Data.Filtering.BinaryOperatorType.GreaterOrEqual))
            Dim RepPathImageRecup As String = dossier.soc_repertoirePhotoWeb & "\Recup_" & Date.Now.Date.ToString("yyyy_MM_dd") & "\"
            Dim PathImageRecup As String
            If Not IO.Directory.Exists(RepPathImageRecup) Then
                IO.Directory.CreateDirectory(RepPathImageRecup)
            End If

            PathImageRecup = IO.Path.Combine(RepPathImageRecup, "BaseImage" & Date.Now.ToString("yyyy.MM.dd_HHmmss") & ".csv")
            Dim filtre As New Dictionary(Of String, String)
            Dim GenFactProduct As New Bukimedia.PrestaSharp.Factories.ProductFactory(baseURl, Account, Password)
            Dim GenFactImg As New Bukimedia.PrestaSharp.Factories.ImageFactory(baseURl, Account, Password)
            Dim listeProduit As List(Of Entities.product) = GenFactProduct.GetAll()
            Dim FlCommande As Boolean = False
            Dim listeRef As New ArrayList
            For i As Integer = 0 To listeProduit.Count - 1
                SynchroLog("Traitement " & listeProduit(i).name(0).Value.ToString & " - " & i, txtMsg)
                ' Builds one line per product: id;reference;name;short description;ATTRIBUT=OUI or
                ' NON, depending on whether the product has option values. The photo file name and
                ' full path are appended later.
                OutPut = listeProduit(i).id.Value.ToString & ";"
                OutPut &= listeProduit(i).reference.ToString & ";"
                OutPut &= listeProduit(i).name(0).Value.ToString & ";"
                OutPut &= listeProduit(i).description_short(0).Value.ToString & ";"
                If listeProduit(i).associations.product_option_values.Count > 0 Then
                    OutPut &= "ATTRIBUT=OUI;"
                Else
                    OutPut &= "ATTRIBUT=NON;"
                End If

                ' The default photo name is "id-name.jpg". A local ARTICLE whose art_code equals
                ' the product reference, and whose art_photo is set, supplies its file name
                ' instead.
                Dim NomFichierPhoto As String = listeProduit(i).id.Value.ToString & "-" & listeProduit(i).name(0).Value.ToString & ".jpg"
                Dim art As ORDER.ARTICLE = uow.FindObject(Of ORDER.ARTICLE)(New DevExpress.Data.Filtering.BinaryOperator("art_code", listeProduit(i).reference.ToString))
                If Not IsNothing(art) Then
                    If Not String.IsNullOrEmpty(art.art_photo) Then
                        Dim fic As New IO.FileInfo(art.art_photo)
                        NomFichierPhoto = fic.Name
                    End If
                End If
                ' Example: id 12 with name "Bol 1/2" gives "12-Bol 1/2.jpg"; the '/' is not
                ' allowed in file names, so the result is "12-Bol 1-2.jpg".
                NomFichierPhoto = ConvertToValideFileName(NomFichierPhoto, Char.Parse("-"))

                Dim PathFichierPhoto As String = RepPathImageRecup & NomFichierPhoto
                ' FileMode.CreateNew throws when the file already exists, so any earlier copy from
                ' the same day is deleted first.
                If IO.File.Exists(PathFichierPhoto) Then
                    IO.File.Delete(PathFichierPhoto)
                End If
                Using wStream As New IO.FileStream(PathFichierPhoto, IO.FileMode.CreateNew, IO.FileAccess.Write)
                    ' Downloads the bytes of the product's default image and writes them
                    ' unchanged, so the ".jpg" extension is only a name.
                    Dim imageData() As Byte = GenFactImg.GetProductImage(listeProduit(i).id.Value, listeProduit(i).id_default_image.Value)
                    wStream.Write(imageData, 0, imageData.Length)
                End Using

                OutPut &= NomFichierPhoto & ";"
                OutPut &= PathFichierPhoto & ";"

                Fichier.EcritLigne(OutPut, PathImageRecup)

            Next


            Ralnono.Core.Messaging.ShowInfoMsg("Fin recup image", "confirmation")

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try

    End Function
    ''' <summary>
    ''' Shows the message with the current time in the TextEdit when one is given, then pumps the
    ''' message queue so the form stays responsive during the long loops. It always returns True.
    ''' </summary>
    Public Shared Function SynchroLog(ByVal msg As String, ByRef txtMsg As TextEdit) As Boolean
        If Not IsNothing(txtMsg) Then
            txtMsg.Text = Date.Now & " - " & msg
        End If

        Application.DoEvents()

        Return True

    End Function
    ''' <summary>
    ''' Returns False as soon as FileName contains any character from Path.GetInvalidFileNameChars,
    ''' and True otherwise; an empty name returns True.
    ''' </summary>
    Private Function IsValideFileName(ByVal FileName As String) As Boolean

        Dim ListeChar As Char() = IO.Path.GetInvalidFileNameChars
        For Each c As Char In ListeChar
            If FileName.Contains(c.ToString) Then
                Return False
            End If
        Next


        Return True
    End Function
    ''' <summary>
    ''' Replaces each character listed by Path.GetInvalidFileNameChars with RemplaceChar. An empty
    ''' name comes back empty, and FileName must not be Nothing, because Contains is called on it.
    ''' </summary>
    Public Shared Function ConvertToValideFileName(ByVal FileName As String, ByVal RemplaceChar As Char) As String
        Dim ListeChar As Char() = IO.Path.GetInvalidFileNameChars
        For Each c As Char In ListeChar
            If FileName.Contains(c.ToString) Then
                FileName = FileName.Replace(c, RemplaceChar)
            End If
        Next


        Return FileName
    End Function
End Class
