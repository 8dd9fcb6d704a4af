' Checks that the stored hash chain for documents still matches the current document data, and
' flags each entry in the grid as valid or not. The verify button walks the entries in collection
' order. For each entry it finds the matching document and rebuilds a block from the entry's
' creation date, the previous rebuilt hash and the document's chain data. It then compares the
' result with the stored hash. Entries with no document are reported together in one message at
' the end.
Imports ZenvaLin.ORDER

Public Class XRUFactureValid

    Private Sub BarButtonVerif_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVerif.ItemClick
        Dim _Message As String = String.Empty


        Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
        For Each item As BLOCKCHAIN_HISTO In XpCollBlockChain
            item.bkc_checkValid = False
        Next
        ' The chain starts from an empty hash. Each entry links to the previous rebuilt hash, not
        ' the stored one, so one changed document also fails every later entry.
        Dim _lastHash As String = String.Empty
        Dim _count As Integer = 0
        For Each item As BLOCKCHAIN_HISTO In XpCollBlockChain
            _count += 1
            Ralnono.Core.waitForm.UpdateMessage("Contrôle " + _count.ToString() + "/" + XpCollBlockChain.Count.ToString())

            ' The document is matched on both dot_code and doe_piece together.
            Dim _doc As DOCENTETE = UnitOfWork1.FindObject(Of DOCENTETE)(DevExpress.Data.Filtering.CriteriaOperator.And(New DevExpress.Data.Filtering.BinaryOperator("dot_code", item.dot_code), New DevExpress.Data.Filtering.BinaryOperator("doe_piece", item.doe_piece)))
            If IsNothing(_doc) Then
                item.bkc_checkValid = False
                _Message += "Pièce inexistante :" + CStr(item.dot_code) + " - " + item.doe_piece + vbCrLf
                ' Skipping leaves _lastHash unchanged, so the next entry chains onto the last
                ' found document.
                Continue For
            End If
            Dim _dataBlock As String = _doc.GetDataBlockChain()
            Dim _block As LumisCore.Block
            Dim _blockDateCreate As Date = item.bkc_datecreation
            Debug.Print("Block Entete:" + _blockDateCreate.ToString() + "::" + _dataBlock)

            _block = New LumisCore.Block(_blockDateCreate, _lastHash, _dataBlock)
            _lastHash = _block.Hash
            item.bkc_checkValid = (_block.Hash = item.bkc_hash)
        Next

        Ralnono.Core.waitForm.CloseWait(Me)
        If _Message <> String.Empty Then
            DevExpress.XtraEditors.XtraMessageBox.Show(_Message, "Vérification", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Sub XRUFactureValid_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Makes the grid filterable but read-only before any check runs.
        Ralnono.skin.GridView.GridFilterReadOnly(Me.GrvBlockChain, UnitOfWork1)
        Ralnono.skin.Ribbon.InitSkin(RibbonControl, UnitOfWork1)
    End Sub

    Private Sub BarButtonclose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonclose.ItemClick
        Me.Close()
    End Sub
End Class
