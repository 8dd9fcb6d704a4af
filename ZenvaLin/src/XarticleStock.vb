''' <summary>
''' Declares the XarticleStock class with no members, fields or behaviour.
''' </summary>
Public Class XarticleStock

End Class
