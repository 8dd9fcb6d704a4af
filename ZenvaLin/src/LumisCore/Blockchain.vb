Namespace Global.LumisCore

    ''' <summary>
    ''' Chaîne de maillons en mémoire ; la chaîne des pièces est conservée en base dans
    ''' BLOCKCHAIN_HISTO.
    ''' </summary>
    Public Class Blockchain

        Private ReadOnly m_blocs As New List(Of Block)

        ''' <summary>
        ''' Ajoute le maillon en fin de chaîne ; son empreinte précédente est celle donnée à sa
        ''' construction.
        ''' </summary>
        Public Sub AddBlock(bloc As Block)
            m_blocs.Add(bloc)
        End Sub

    End Class
End Namespace
