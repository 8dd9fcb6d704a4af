' Provides a form for maintaining VAT (TVA) records through an XPO unit of work. Edits made in the
' grid are committed as soon as a row is updated. The add button commits pending changes and then
' opens a new row for editing. The delete button refuses to delete a record that is still
' referenced by accounting categories; otherwise it deletes and commits the record, then reloads
' XpCollTva. Exceptions in the add and row-update handlers are passed to LogMsg and not rethrown.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class XRUTVA

#Region "Event"
    Private Sub XRUTVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilter(GrvTva, UnitOfWork1)
    End Sub
#End Region

#Region "Grid"
    ''' <summary>
    ''' Each finished row edit is committed at once, so this unit of work holds no long-lived
    ''' pending changes.
    ''' </summary>
    Private Sub GrvTva_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvTva.RowUpdated
        Try
            UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
#End Region

#Region "Bar"
    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Pending changes are saved before the blank row is added. Focus then moves to the
            ' label column with its editor open, so typing starts there.
            UnitOfWork1.CommitChanges()
            GrvTva.AddNewRow()
            GrvTva.FocusedColumn = coltva_libelle
            GrvTva.ShowEditor()

        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        ' Looks up the focused row's record by tva_code. If no record matches, the result is
        ' Nothing and the handler does nothing.
        Dim ITva = UnitOfWork1.FindObject(Of ORDER.TVA)(New BinaryOperator("tva_code", GrvTva.GetFocusedRowCellValue("tva_code")))

        If Not IsNothing(ITva) Then
            Dim result As DialogResult
            result = XtraMessageBox.Show("Voulez-vous supprimer la TVA : " & ITva.tva_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                Dim XpCollCategorieComptable As XPCollection(Of ORDER.CATEGORIE_COMPTABLE) = New XPCollection(Of ORDER.CATEGORIE_COMPTABLE)(UnitOfWork1)
                ' "!Key" compares the referenced object's key to this tva_code, so any accounting
                ' category that points at the record blocks deletion.
                XpCollCategorieComptable.Criteria = New BinaryOperator("tva_code!Key", ITva.tva_code)
                If XpCollCategorieComptable.Count > 0 Then
                    XtraMessageBox.Show("Cette TVA est lié à une ou plusieurs catégorie comptable", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    XpCollCategorieComptable.Dispose()
                    Return
                End If
                XpCollCategorieComptable.Dispose()

                Dim XpCollArticleComptable As XPCollection(Of ORDER.CATEGORIE_COMPTABLE_VISU) = New XPCollection(Of ORDER.CATEGORIE_COMPTABLE_VISU)(UnitOfWork1)
                ' The same reference check runs against the CATEGORIE_COMPTABLE_VISU objects. Each
                ' collection is disposed on both the refusing path and the continuing path.
                XpCollArticleComptable.Criteria = New BinaryOperator("tva_code!Key", ITva.tva_code)
                If XpCollArticleComptable.Count > 0 Then
                    XtraMessageBox.Show("Cette TVA est lié à un ou plusieurs support (Article,Famille,Sous-famille...)", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    XpCollArticleComptable.Dispose()
                    Return
                End If
                XpCollArticleComptable.Dispose()

                UnitOfWork1.Delete(ITva)
                ' Delete marks the object, and the purge then removes objects marked as deleted
                ' before the commit and the reload.
                UnitOfWork1.PurgeDeletedObjects()
                UnitOfWork1.CommitChanges()
                XpCollTva.Reload()
            End If
        End If
    End Sub
    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
#End Region

End Class
