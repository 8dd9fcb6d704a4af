' Loads the field lexicon from the LEXIQUE objects through an XPO view and indexes each entry by
' its upper-cased field name in MyColl. initColl must run before MyColl is read, and each call
' rebuilds the dictionary from the database inside its own short-lived UnitOfWork.
Namespace Ralnono.Lexiquelocal
    Class Lexiques

        ''' <summary>
        ''' Keyed by lex_champ in upper case, so lookups must upper-case the field name first; the
        ''' stored NomChamp keeps the original casing.
        ''' </summary>
        Public MyColl As New Dictionary(Of String, LexiqueTerme)

        Public Sub initColl()
            Using vUow As New DevExpress.Xpo.UnitOfWork

            Dim obj As LexiqueTerme

            Dim vViewLexique As New DevExpress.Xpo.XPView(vUow, GetType(LEXIQUE))
            vViewLexique.Properties.AddRange(New DevExpress.Xpo.ViewProperty() _
                 {
                     New DevExpress.Xpo.ViewProperty("lex_champ", DevExpress.Xpo.SortDirection.None, "[lex_champ]", False, True),
                     New DevExpress.Xpo.ViewProperty("lex_LibelleClair", DevExpress.Xpo.SortDirection.None, "[lex_LibelleClair]", False, True),
                     New DevExpress.Xpo.ViewProperty("lex_typechamp", DevExpress.Xpo.SortDirection.None, "[lex_typechamp]", False, True),
                     New DevExpress.Xpo.ViewProperty("lex_Description", DevExpress.Xpo.SortDirection.None, "[lex_Description]", False, True)
                  })
            Debug.Print("Debut lexique:" & Now.ToString)
            ' Clearing first makes each call a full rebuild rather than a merge with entries left
            ' from an earlier load.
            MyColl.Clear()
            For i = 0 To vViewLexique.Count - 1
                ' Field names differing only by case collapse to one key and the first row read
                ' wins, e.g. rows "Prix" then "PRIX" leave only the "Prix" entry under "PRIX".
                If Not MyColl.ContainsKey(vViewLexique(i)("lex_champ").ToString.ToUpper) Then
                    obj = New LexiqueTerme

                    obj.NomChamp = vViewLexique(i)("lex_champ").ToString
                    obj.NomClair = vViewLexique(i)("lex_LibelleClair").ToString
                    obj.Description = vViewLexique(i)("lex_Description").ToString
                    obj.typechamp = vViewLexique(i)("lex_typechamp").ToString
                    MyColl.Add(vViewLexique(i)("lex_champ").ToString.ToUpper, obj)
                End If
            Next
            Debug.Print("fin lexique:" & Now.ToString)
            End Using

        End Sub
    End Class
End Namespace
