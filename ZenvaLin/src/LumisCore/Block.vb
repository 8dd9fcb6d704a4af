Imports System.Security.Cryptography
Imports System.Text

Namespace Global.LumisCore

    ''' <summary>
    ''' Maillon de la chaîne d'intégrité des pièces validées : l'empreinte dépend de l'horodatage, de
    ''' l'empreinte du maillon précédent et des données, si bien que modifier l'un d'eux change
    ''' l'empreinte de ce maillon et de tous les suivants.
    ''' </summary>
    Public Class Block

        ''' <summary>
        ''' Empreinte SHA-256 en base 64, calculée une fois à la construction. Les mêmes valeurs
        ''' redonnent toujours la même empreinte, quelle que soit la culture du poste.
        ''' </summary>
        Public ReadOnly Property Hash As String

        ''' <summary>
        ''' previousHash vaut une chaîne vide (ou Nothing) pour le premier maillon. L'horodatage
        ''' entre à la seconde près ; les appelants le tronquent à la minute.
        ''' </summary>
        Public Sub New(timeStamp As DateTime, previousHash As String, data As String)
            Dim texte As String = timeStamp.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "|" & If(previousHash, "") & "|" & If(data, "")
            Using sha As SHA256 = SHA256.Create()
                Hash = Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(texte)))
            End Using
        End Sub

    End Class
End Namespace
