Namespace Ralnono.Lexiquelocal
    ''' <summary>
    ''' Holds one LEXIQUE row as filled by Lexiques.initColl. Every value, including typechamp, is
    ''' stored as the text from ToString.
    ''' </summary>
    Class LexiqueTerme
        ''' <summary>
        ''' A new instance leaves all four fields Nothing until they are set, and each setter stores
        ''' its value, Nothing included, with no check.
        ''' </summary>
        Private m_Nomchamp As String
        Private m_NomClair As String
        Private m_Description As String
        Private m_typechamp As String

        ''' <summary>
        ''' Filled from lex_champ, whose upper-cased text is also the key in Lexiques.MyColl, so
        ''' changing NomChamp after loading does not change the term's key.
        ''' </summary>
        Public Property NomChamp As String
            Get
                Return m_Nomchamp
            End Get
            Set(value As String)
                m_Nomchamp = value
            End Set
        End Property

        ''' <summary>
        ''' Filled from the lex_LibelleClair column, not from a column named after the property.
        ''' </summary>
        Public Property NomClair As String
            Get
                Return m_NomClair
            End Get
            Set(value As String)
                m_NomClair = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property

        Public Property typechamp As String
            Get
                Return m_typechamp
            End Get
            Set(value As String)
                m_typechamp = value
            End Set
        End Property
    End Class
End Namespace
