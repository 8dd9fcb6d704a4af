' Lets the user view, add, edit and delete SITE records in a DevExpress grid bound to an XPO
' collection, and every change is committed through the form's single UnitOfWork. When a row is
' validated as principal, the principal flag is cleared on every other site so that only one site
' stays principal. A site cannot be deleted while any DOCENTETE order refers to it, either through
' its sit_code reference or as the requesting site.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class XSite
    Private Sub XSite_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Hiding the navigator's Append and Remove buttons means rows can only be added or deleted
        ' through SplAjouter and SplSupprimer, which run their own commits and checks.
        ralnono.skin.GridView.GridFilter(Me.GrvSite, Me.UnitOfWork1)
        GrdCtlSite.EmbeddedNavigator.Buttons.Append.Visible = False
        GrdCtlSite.EmbeddedNavigator.Buttons.Remove.Visible = False
    End Sub
    Private Sub GrvSite_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GrvSite.ValidateRow
        Dim siteLigne As ORDER.SITE = DirectCast(e.Row, ORDER.SITE)
        Try
            ' The row is committed before other sites are changed. For example, if site 5 is saved
            ' as principal, decocherPrincipal sets sit_principal to False on every other loaded
            ' site, and the reload then refreshes the grid.
            Me.UnitOfWork1.CommitChanges()
            If siteLigne.sit_principal Then
                Me.decocherPrincipal(siteLigne.sit_code)
                Me.XpCollSite.Reload()
            End If
        Catch ex As Exception
            Call ralnono.Core.Messaging.LogMsg(ex)
        End Try

    End Sub
    Private Sub GrvSite_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GrvSite.RowUpdated
        Try
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Call ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the loop finishes. If an exception is logged, no Return runs, so the
    ''' function gives the default value False.
    ''' </summary>
    Private Function decocherPrincipal(ByVal ligneCoche As Integer) As Boolean
        Try
            If Me.XpCollSite.Count > 0 Then
                For Each item As ORDER.SITE In Me.XpCollSite

                    If item.sit_code = ligneCoche Then

                    Else
                        item.sit_principal = False
                    End If
                    ' The commit runs on every pass of the loop, including for the matching site
                    ' that was not changed.
                    Me.UnitOfWork1.CommitChanges()
                Next
            End If
            Return True
        Catch ex As Exception
            Call ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Function
    Private Sub SplAjouter_Click(sender As Object, e As EventArgs) Handles SplAjouter.Click
        Try
            ' Pending edits are committed first. The new row then opens with the editor on the
            ' label column.
            Me.UnitOfWork1.CommitChanges()
            Me.GrvSite.AddNewRow()
            GrvSite.FocusedColumn = colsit_libelle
            Me.GrvSite.ShowEditor()
        Catch ex As Exception
            Call ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
    Private Sub SplSupprimer_Click(sender As Object, e As EventArgs) Handles SplSupprimer.Click

        ' The focused row's sit_code is converted through ToString and CInt before the lookup.
        Dim siteSupprime As ORDER.SITE = Me.UnitOfWork1.FindObject(Of ORDER.SITE)(New BinaryOperator("sit_code", CInt(GrvSite.GetFocusedRowCellValue("sit_code").ToString)))
        If Not IsNothing(siteSupprime) Then
            Dim results As DialogResult = XtraMessageBox.Show("Voulez-vous supprimer le site : " & siteSupprime.sit_libelle & " ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If results = DialogResult.Yes Then
                Dim Cdo As New XPCollection(Of ORDER.DOCENTETE)(Me.UnitOfWork1)
                ' The "!Key" form compares the key of the order's referenced site.
                Cdo.Criteria = New BinaryOperator("sit_code!Key", siteSupprime.sit_code)
                If Cdo.Count > 0 Then
                    XtraMessageBox.Show("Ce site est lié à une ou plusieurs commandes", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Cdo.Dispose()
                    Exit Sub
                End If
                Cdo.Criteria = New BinaryOperator("doe_siteDemandeur", siteSupprime.sit_code)
                If Cdo.Count > 0 Then
                    XtraMessageBox.Show("Ce site est lié à une ou plusieurs commandes", "Suppression impossible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Cdo.Dispose()
                    Exit Sub
                End If
                Try
                    ' The user links are removed first. The deleted object is then purged and
                    ' committed, and the grid is reloaded.
                    siteSupprime.supprimerUserSite(Me.UnitOfWork1)
                    Me.UnitOfWork1.Delete(siteSupprime)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()
                    Me.XpCollSite.Reload()
                Catch ex As Exception
                    ralnono.Core.Messaging.LogMsg(ex)
                End Try
                Cdo.Dispose()
            End If
        End If
    End Sub
    Private Sub SplFermer_Click(sender As Object, e As EventArgs) Handles SplFermer.Click
        Me.Close()
    End Sub

End Class
