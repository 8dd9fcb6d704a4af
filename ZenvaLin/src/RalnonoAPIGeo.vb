' Looks up French communes through the public geo API, by town name or by postal code, and fills a
' caller-supplied ArrayList with Commune records. Each search shows a wait form around a
' synchronous RestSharp GET. It then deserializes the JSON array into ExpandoObjects and reads
' their fields late-bound. The Boolean result reports whether the call and parsing succeeded, not
' whether any commune was found.
Imports ZenvaLin.Ralnono.Core
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Dynamic


''' <summary>
''' One result row holds a commune's API code (stored as CodeInsee), one of its postal codes and its
''' name.
''' </summary>
Public Class Commune
    Public CodeInsee As String
    Public CodePostal As String
    Public Nom As String
End Class
Public Class RalnonoAPIGeo

    Private m_urlGeo As String = "https://geo.api.gouv.fr/"

    Public Shared Function RechercheParVille(ByVal nomVille As String, ByVal Fen As Form, ByRef ArrayCommune As ArrayList) As Boolean
        Try
            ' The limit of 10 caps communes, not Commune rows, since one commune can yield several
            ' postal-code rows below.
            Dim urlGeo = "https://geo.api.gouv.fr/communes?nom=" & nomVille & "&fields=codesPostaux&boost=population&limit=" & "10"
            Dim client As New RestClient(urlGeo)
            Dim request As New RestSharp.RestRequest(Method.GET)
            waitForm.ShowWait(Fen, "Recherche du code postal associé...")
            Dim response As IRestResponse = client.Execute(request)
            waitForm.CloseWait(Fen)
            Dim rep As String = String.Empty
            If Not IsNothing(response) Then rep = response.Content

            'Fournisseur Géo a un problème on retourne une réponse vide.
            If rep.Contains("502 Bad Gateway") Then
                Return False
            End If

            ' Declared as Object so count, codesPostaux, nom and code are resolved at run time on
            ' each ExpandoObject. Empty content deserializes to Nothing, which leaves the list
            ' untouched and returns True. Non-JSON content throws into the Catch.
            Dim communes As Object = JsonConvert.DeserializeObject(Of List(Of ExpandoObject))(rep)

            If Not IsNothing(communes) Then
                ' The list is cleared for every answer, so an empty answer returns True with an
                ' empty list.
                ArrayCommune.Clear()
                If communes.count > 0 Then
                    For index As Integer = 0 To communes.count - 1
                        ' Each postal code adds its own Commune: a commune listing codesPostaux
                        ' ["75001","75002"] adds two rows that share its name and code.
                        For i As Integer = 0 To communes(index).codesPostaux.count - 1
                            Debug.Print(communes(index).code & " - " & communes(index).nom & "-" & " - " & communes(index).codesPostaux(i))
                            Dim uneCommune As New Commune
                            uneCommune.Nom = communes(index).nom
                            uneCommune.CodePostal = communes(index).codesPostaux(i)
                            uneCommune.CodeInsee = communes(index).code
                            ArrayCommune.Add(uneCommune)
                        Next
                    Next
                End If

            End If
            Return True

        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return False
        End Try

    End Function

    Public Shared Function RechercheParCodePostal(ByVal codepostal As String, ByVal Fen As Form, ByRef ArrayCommune As ArrayList) As Boolean
        Try

            Dim urlGeo = "https://geo.api.gouv.fr/communes?codePostal=" & codepostal & "&fields=codesPostaux&boost=population&limit=" & "10"
            'https://geo.api.gouv.fr/communes?codePostal=91100&format=json&geometry=centre&boost=population&fields=codesPostaux&boost=population
            Dim client As New RestClient(urlGeo)
            Dim request As New RestSharp.RestRequest(Method.GET)
            waitForm.ShowWait(Fen, "Recherche de la ville associée...")
            Dim response As IRestResponse = client.Execute(request)
            waitForm.CloseWait(Fen)

            Dim rep As String = String.Empty
            If Not IsNothing(response) Then rep = response.Content
            'Fournisseur Géo a un problème on retourne une réponse vide.
            If rep.Contains("502 Bad Gateway") Then
                Return False
            End If
            Dim communes As Object = JsonConvert.DeserializeObject(Of List(Of ExpandoObject))(rep)

            If Not IsNothing(communes) Then
                ArrayCommune.Clear()
                If communes.count > 0 Then
                    For index As Integer = 0 To communes.count - 1

                        Dim uneCommune As New Commune
                        uneCommune.Nom = communes(index).nom
                        ' The postal code is taken from the query, not the response, so each
                        ' commune adds exactly one row.
                        uneCommune.CodePostal = codepostal
                        uneCommune.CodeInsee = communes(index).code
                        ArrayCommune.Add(uneCommune)

                    Next

                End If

            End If
            Return True
        Catch ex As Exception
            Messaging.LogMsg(ex)
            Return False
        End Try

    End Function
End Class
