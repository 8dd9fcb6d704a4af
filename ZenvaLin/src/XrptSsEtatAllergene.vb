''' <summary>
''' Allergen sub-report over ARTICLE_ALLERGENE; the callers filter XpCollArtAllerg on the articles
''' of the piece.
''' </summary>
Public Class XrptSsEtatAllergene

End Class
