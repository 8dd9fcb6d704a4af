''' <summary>
''' One sheet per article of the ARTICLE collection the caller sets as DataSource.
''' </summary>
Public Class XrptFicheArticle

End Class
