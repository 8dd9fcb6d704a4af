' Exercises the LumisCore blockchain types. TEst builds two blocks carrying the same payload,
' links the second to the first through the first block's hash, adds both to one chain and shows
' each hash as hex. Any exception is logged instead of raised. StrToHex turns a string's ASCII
' bytes into lowercase hex digits.
#Region "Imports"

Imports System.Text
Imports LumisCore

#End Region


Namespace Ralnono.Core
Public Class BlockChain

#Region "Test"
    Public Shared Sub TEst()
        Try

            Dim chaineBlocs = New LumisCore.Blockchain

            'add block
            Dim previousHash As String = String.Empty
            Dim block As New LumisCore.Block(DateTime.Now, previousHash, "FA200000110/08/201512345")

            chaineBlocs.AddBlock(block)
            ' Feeding this hash into the second block is what chains it to the first.
            previousHash = block.Hash
            Messaging.ShowInfoMsg(StrToHex(block.Hash), "Block1")

            Dim blockb As New LumisCore.Block(DateTime.Now, previousHash, "FA200000110/08/201512345")
            chaineBlocs.AddBlock(blockb)

            Messaging.ShowInfoMsg(StrToHex(blockb.Hash), "Block2")

        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Public Shared Function StrToHex(ByRef Data As String) As String
        Dim x As Integer
        Dim sb As New System.Text.StringBuilder
        Dim byteData As Byte()

        byteData = System.Text.Encoding.ASCII.GetBytes(Data)

        ' now loop through bytes returning its hex representation
        For x = 0 To byteData.Length - 1
            sb.Append(byteData(x).ToString("x"))
        Next x

        StrToHex = sb.ToString()

    End Function

#End Region
End Class
End Namespace
