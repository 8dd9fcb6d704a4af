' Lists FTP settings records in a grid bound to an XPO collection through one unit of work, and
' reloads that collection each time the form is activated. Edits made in the grid are committed
' row by row. Double-clicking a row opens the detail form for that record's code, and the add
' button opens the same form with code 0. Deletion looks up the focused record by its code in the
' same unit of work, then deletes, purges and commits it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo

Public Class XRUParametreFTP
    Private Sub XRUParametreFTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(Me.RibbonControl1, Me.UnitOfWork1)
        Ralnono.skin.GridView.GridNoFilterReadonly(Me.GrvFtp, Me.UnitOfWork1)
    End Sub

    Private Sub XRUParametreFTP_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs on every activation, not only the first, so the list is re-read whenever the form
        ' regains focus.
        Me.XpCollFTP.Reload()
    End Sub

    Private Sub GrvFtp_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GrvFtp.RowUpdated
        Try
            ' Commits as soon as a row edit is accepted; a failure is only logged, not shown to
            ' the user.
            Me.UnitOfWork1.CommitChanges()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub GrvFtp_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GrvFtp.RowClick
        ' The auto-filter row has its own handle and holds no record, so clicks on it are ignored.
        If Me.GrvFtp.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            If e.Clicks = 2 Then
                Ralnono.Core.waitForm.ShowWait(Me, String.Empty)
                Dim f As Form = New XRUFicheFTP(CInt(Me.GrvFtp.GetFocusedRowCellValue("ftp_code")))
                f.Tag = "Fiche N° " & Me.GrvFtp.GetFocusedRowCellValue("ftp_code").ToString
                f.MdiParent = Me.MdiParent
                f.Show()
                Ralnono.Core.waitForm.CloseWait(Me)
            End If
        End If
    End Sub

    Private Sub BarBtnAjouter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnAjouter.ItemClick
        Try
            ' Code 0 opens the detail form for a new record.
            Dim F As Form = New XRUFicheFTP(0)
            F.Tag = "Nouveau paramétrage"
            F.MdiParent = Me.MdiParent
            F.Show()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnSupprimer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnSupprimer.ItemClick
        Dim codeFtp As Integer = CInt(Me.GrvFtp.GetFocusedRowCellValue("ftp_code"))
        If XtraMessageBox.Show("Voulez-vous supprimer cet élément ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Matches on ftp_code equality; if nothing is found, nothing is deleted or committed.
            Dim ftp As ORDER.FTP = Me.UnitOfWork1.FindObject(Of ORDER.FTP)(New DevExpress.Data.Filtering.BinaryOperator("ftp_code", codeFtp))
            Try
                If Not IsNothing(ftp) Then
                    Me.UnitOfWork1.Delete(ftp)
                    Me.UnitOfWork1.PurgeDeletedObjects()
                    Me.UnitOfWork1.CommitChanges()
                End If
            Catch ex As Exception
                Ralnono.Core.Messaging.LogMsg(ex)
            End Try
        End If
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub

    Private Sub RptBtnRepLocal_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RptBtnRepLocal.ButtonClick
        Dim oDialg As New FolderBrowserDialog
        Try
            If oDialg.ShowDialog = DialogResult.OK Then
                ' Trimming and then appending a backslash leaves exactly one at the end: "C:\Data"
                ' and "C:\Data\" both become "C:\Data\".
                Me.GrvFtp.SetFocusedRowCellValue("ftp_repertoireLocal", oDialg.SelectedPath.TrimEnd("\"c) & "\")
            End If

        Catch exp As Exception
            MessageBox.Show("Le fichier est déjà ouvert :  " & exp.Message)
        End Try
    End Sub
End Class
