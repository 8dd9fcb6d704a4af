''' <summary>
''' Groups the article type codes as string constants under ArticleType, so callers write
''' ArticleType.Poids.
''' </summary>
Public Class RalnonoEnum
    Public Structure ArticleType
        Public Const Compose As String = "COMPOSE"
        Public Const Poids As String = "POIDS"
        Public Const Standard As String = "STANDARD"
        Public Const Traiteur As String = "TRAITEUR"
    End Structure

End Class
