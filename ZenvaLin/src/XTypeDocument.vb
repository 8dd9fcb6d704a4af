' Lets the user maintain document types in an XPO-bound grid and saves changes through
' UnitOfWork1. Each edited row is committed as soon as the grid reports it updated. A Remove click
' on the grid's navigator is intercepted: after a confirmation, the type is deleted only if no
' ORDER.DOCENTETE record refers to its dot_code. Commit errors are logged rather than raised.
Imports DevExpress.Xpo
Public Class XTypeDocument

    Private Sub XTypeDocument_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ZenvaLin.Ralnono.skin.GridView.GridNoFilter(Me.GrvDocType, UnitOfWork1)
    End Sub

    ''' <summary>
    ''' Commits after every row update, so edits persist one row at a time rather than when the form
    ''' closes.
    ''' </summary>
    Private Sub GrvDocType_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvDocType.RowUpdated
        Try
            UnitOfWork1.CommitChanges()

        Catch ex As Exception
            ZenvaLin.Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrdCtlTypeDoc_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GrdCtlTypeDoc.EmbeddedNavigator.ButtonClick
        If XpCollDocType.Count > 0 Then

            ' The currency manager's current item is the row the navigator acts on; the Count
            ' check above ensures there is one.
            Dim _CurrentDocType As ORDER.DOCTYPE = TryCast(Me.BindingContext(XpCollDocType), CurrencyManager).Current
            If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("Etes-vous sûr de vouloir supprimer cette édition ?", "Demande de confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    'Verifie si ce type de doc est a des pieces
                    Dim xPcoll As New XPCollection(Of ORDER.DOCENTETE)(UnitOfWork1)
                    ' Any header whose dot_code equals this type's code counts as a linked
                    ' document and blocks the deletion.
                    xPcoll.Criteria = New DevExpress.Data.Filtering.BinaryOperator("dot_code", _CurrentDocType.dot_code)

                    If xPcoll.Count > 0 Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("Des documents sont liés au type sélectionné", "INFORMATION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Setting Handled stops the grid's own Remove, so the row stays in place.
                        e.Handled = True
                        Return
                    End If

                    ' The object is deleted directly, and the grid's default removal is suppressed
                    ' on the next line.
                    _CurrentDocType.Delete()
                    e.Handled = True

                    Try
                        UnitOfWork1.CommitChanges()

                    Catch ex As Exception
                        ZenvaLin.Ralnono.Core.Messaging.LogMsg(ex)
                    End Try
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub
End Class
