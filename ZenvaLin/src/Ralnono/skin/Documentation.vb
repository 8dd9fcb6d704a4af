' Turns a database field name into a readable label using the shared lexicon GlobLexique.MyColl,
' keyed by the upper-cased name. For an unknown field, a label is derived from its name, saved as
' a new committed LEXIQUE record and added to the collection, so later lookups find it there.
Namespace Ralnono.skin
Public Class Documentation
    ''' <summary>
    ''' Description and Typetag come back through ByRef; an empty name returns "" and leaves both
    ''' unchanged.
    ''' </summary>
    Public Shared Function NomClair(ByVal Nomchamp As String, ByRef Description As String, ByRef Typetag As String, ByVal uow1 As DevExpress.Xpo.UnitOfWork) As String
        If Nomchamp.Length = 0 Then Return ""
        If GlobLexique.MyColl.ContainsKey(Nomchamp.ToUpper) Then
            Typetag = GlobLexique.MyColl.Item(Nomchamp.ToUpper).typechamp
            Description = GlobLexique.MyColl.Item(Nomchamp.ToUpper).Description
            Return GlobLexique.MyColl.Item(Nomchamp.ToUpper).NomClair
        Else
            Dim LibelleClair As String
            ' Text up to the first underscore is dropped: "CLI_NOM" becomes "NOM", then "Nom"
            ' after the case change below.
            If Nomchamp.Contains("_") Then
                Dim position = Nomchamp.IndexOf("_")
                LibelleClair = Nomchamp.Substring(position + 1)
            Else
                LibelleClair = Nomchamp
            End If

            LibelleClair = LibelleClair.Substring(0, 1).ToUpper + LibelleClair.Substring(1).ToLower

            Description = "Description: " & LibelleClair

            Dim mylexique As New LEXIQUE(uow1)
            mylexique.lex_champ = Nomchamp.ToUpper
            mylexique.lex_table = "---"
            mylexique.lex_Description = "Description " & LibelleClair
            mylexique.lex_LibelleClair = LibelleClair
            mylexique.lex_typechamp = "--"
            ' The commit saves the new record at once, together with any other pending changes in
            ' uow1.
            uow1.CommitChanges()

            Dim myMagLexique As New Ralnono.Lexiquelocal.LexiqueTerme
            myMagLexique.NomChamp = mylexique.lex_champ
            myMagLexique.Description = mylexique.lex_Description
            myMagLexique.NomClair = mylexique.lex_LibelleClair
            myMagLexique.typechamp = mylexique.lex_typechamp
            ' The key is upper-cased like the lookup above, so the next call finds the field.
            GlobLexique.MyColl.Add(myMagLexique.NomChamp, myMagLexique)
            Return LibelleClair
        End If

    End Function
End Class
End Namespace
