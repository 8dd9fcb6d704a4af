#Region "Imports"

Imports DevExpress.Data.Filtering
#End Region

Namespace Ralnono.Core
Public Class CriteriaLisible

    ''' <summary>
    ''' Returns the criteria string unchanged; the comment above shows a sample input.
    ''' </summary>
    Public Shared Function traduire(ByVal criteriaString As String) As String
        '[client.Nom] Like '%x%' Or [client.CodePostal] Like '%x%' Or [client.Ville] Like '%x%' Or [NumeroCompte] Like '%x%' Or [Code] Like '%x%' Or [IBAN] Like '%x%' Or [ModuleGestion] Like '%x%'
        Return criteriaString
    End Function


End Class
End Namespace
