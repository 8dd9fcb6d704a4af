' Recomputes the stock totals kept on each ARTICLE record from signed quantities and weights
' summed over DOCLIGNE rows. The targeted articles first have their six quantity and weight fields
' set to zero. Three grouped XPView aggregations then run over the same filter: one over all
' matching lines, one over lines with doe_type 10 and one over lines with doe_type 20. Each
' aggregate row is mapped back to its article by narrowing the shared article collection. Changes
' are committed through the caller's UnitOfWork.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.ORDER

Module ModTraitement
    Sub MajArticleDispo(unitofwork1 As UnitOfWork, filtreglobal As CriteriaOperator, codeArticleStr As String)
        Dim xpcArticles As XPCollection(Of ARTICLE) = Nothing
        Dim XpvDispo As DevExpress.Xpo.XPView = Nothing
        Dim XpvApprov As DevExpress.Xpo.XPView = Nothing
        Dim xpvVente As DevExpress.Xpo.XPView = Nothing
        Try
            Dim filterTmp As CriteriaOperator = filtreglobal
            ' When a code is given, lines are matched through the art_code reference's own
            ' art_code, so all three views aggregate only that article; otherwise filtreglobal is
            ' used unchanged.
            If Not String.IsNullOrEmpty(codeArticleStr) Then
                filterTmp = CriteriaOperator.And(filtreglobal, New BinaryOperator("art_code.art_code", codeArticleStr))
            End If

            xpcArticles = New XPCollection(Of ARTICLE)(unitofwork1)
            ' On ARTICLE the key is art_code itself, not the reference path used on DOCLIGNE.
            If Not String.IsNullOrEmpty(codeArticleStr) Then
                xpcArticles.Criteria = New BinaryOperator("art_code", codeArticleStr)
            End If

            ' Resetting before aggregating means articles with no matching lines end at zero
            ' instead of keeping earlier totals; each reset is committed straight away.
            For Each article In xpcArticles
                article.art_quantiteDispo = 0
                article.art_quantiteAppro = 0
                article.art_quantiteVente = 0
                article.art_poidsAppro = 0
                article.art_poidsVente = 0
                article.art_poidsDispo = 0
                unitofwork1.CommitChanges()
            Next
            unitofwork1.CommitChanges()

            'Calcul des quantites et poids Dispo
            XpvDispo = New DevExpress.Xpo.XPView(unitofwork1, GetType(DOCLIGNE))
            ' Grouping on art_code gives one row per article; the grouped value is the ARTICLE
            ' reference, hence the ?.art_code lookups below.
            XpvDispo.AddProperty("art_code", "art_code", True, True)
            XpvDispo.AddProperty("QteDispo", "Sum(dol_quantitesigne)", False, True)
            XpvDispo.AddProperty("PoidsDispo", "Sum(dol_poidssigne)", False, True)
            XpvDispo.Criteria = filterTmp
            Dim codeArticle As String
            Dim i As Integer
            For i = 0 To XpvDispo.Count - 1
                codeArticle = XpvDispo(i)("art_code")?.art_code
                Diagnostics.Debug.Print(codeArticle)
                ' Rows whose summed quantity is zero are skipped, so the article keeps its reset
                ' values even if the summed weight is not zero.
                If Not CDbl(XpvDispo(i)("QteDispo")) = 0 Then
                    ' Filter narrows the already loaded collection and replaces the previous
                    ' Filter each pass. The Count = 1 test writes only on an exact single match; a
                    ' code outside the loaded articles gives 0 and is ignored.
                    xpcArticles.Filter = New BinaryOperator("art_code", XpvDispo(i)("art_code"))

                    If xpcArticles.Count = 1 Then
                        xpcArticles(0).art_quantiteDispo = XpvDispo(i)("QteDispo")
                        xpcArticles(0).art_poidsDispo = XpvDispo(i)("PoidsDispo")
                        unitofwork1.CommitChanges()
                    End If
                End If
            Next

            'Calcul des quantites et poids Appros
            XpvApprov = New DevExpress.Xpo.XPView(unitofwork1, GetType(DOCLIGNE))
            XpvApprov.AddProperty("art_code", "art_code", True, True)
            XpvApprov.AddProperty("QteAppro", "Sum(dol_quantitesigne)", False, True)
            XpvApprov.AddProperty("PoidsAppro", "Sum(dol_poidssigne)", False, True)
            ' Same grouped sums, limited to lines whose doe_type is 10; totals keep the sign
            ' stored on each line.
            XpvApprov.Criteria = CriteriaOperator.And(filterTmp, New BinaryOperator("doe_type", 10))
            Dim codeArticleAppro As String
            Dim iAppro As Integer
            For iAppro = 0 To XpvApprov.Count - 1
                codeArticleAppro = XpvApprov(iAppro)("art_code")?.art_code
                Diagnostics.Debug.Print(codeArticleAppro)
                If Not CDbl(XpvApprov(iAppro)("QteAppro")) = 0 Then
                    xpcArticles.Filter = New BinaryOperator("art_code", XpvApprov(iAppro)("art_code"))
                    If xpcArticles.Count = 1 Then
                        xpcArticles(0).art_quantiteAppro = XpvApprov(iAppro)("QteAppro")
                        xpcArticles(0).art_poidsAppro = XpvApprov(iAppro)("PoidsAppro")
                        unitofwork1.CommitChanges()
                    End If
                End If
            Next

            'Calcul des quantites et poids  de Ventes
            xpvVente = New DevExpress.Xpo.XPView(unitofwork1, GetType(DOCLIGNE))
            xpvVente.AddProperty("art_code", "art_code", True, True)
            xpvVente.AddProperty("QteVente", "Sum(dol_quantitesigne)", False, True)
            xpvVente.AddProperty("PoidsVente", "Sum(dol_poidssigne)", False, True)
            ' Same grouped sums, limited to lines whose doe_type is 20.
            xpvVente.Criteria = CriteriaOperator.And(filterTmp, New BinaryOperator("doe_type", 20))
            Dim codeArticleVente As String
            Dim iVente As Integer
            For iVente = 0 To xpvVente.Count - 1
                codeArticleVente = xpvVente(iVente)("art_code")?.art_code
                Debug.Print(codeArticleVente)
                If Not CDbl(xpvVente(iVente)("QteVente")) = 0 Then
                    xpcArticles.Filter = New BinaryOperator("art_code", xpvVente(iVente)("art_code"))
                    If xpcArticles.Count = 1 Then
                        xpcArticles(0).art_quantiteVente = xpvVente(iVente)("QteVente")
                        xpcArticles(0).art_poidsVente = xpvVente(iVente)("PoidsVente")
                        unitofwork1.CommitChanges()
                    End If
                End If
            Next
        Catch ex As Exception
            ' The exception is logged and not rethrown, so callers see no failure, and totals
            ' committed before the error stay in place.
            Messaging.LogMsg(ex)
        Finally
            ' Each view and the collection is disposed only if it was created before any
            ' exception.
            If XpvDispo IsNot Nothing Then XpvDispo.Dispose()
            If XpvApprov IsNot Nothing Then XpvApprov.Dispose()
            If xpvVente IsNot Nothing Then xpvVente.Dispose()
            If xpcArticles IsNot Nothing Then xpcArticles.Dispose()
        End Try
    End Sub
End Module
