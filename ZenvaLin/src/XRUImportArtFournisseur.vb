' Form where the user picks an ORDER.FTP record by its ftp_code in a lookup, sees that record's
' supplier name, line number and delimiter, and starts Import.importArticlesFournisseur with it.
' Neither handler stores the record in a field; each looks it up again through UnitOfWork1 from
' the lookup's current EditValue.
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.skin
Imports ZenvaLin.ORDER
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo


Public Class XRUImportArtFournisseur

    Private Sub XRUImportArtFournisseur_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Ribbon.InitSkin(RibbonControl1, UnitOfWork1)


    End Sub


    Private Sub BarBtnImporter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnImporter.ItemClick

        ' When no record matches, FindObject returns Nothing and the click does nothing, with no
        ' message, unlike the lookup handler.
        Dim ftp = UnitOfWork1.FindObject(Of ORDER.FTP)(New DevExpress.Data.Filtering.BinaryOperator("ftp_code", LkUpFtp.EditValue))

        If Not IsNothing(ftp) Then

            ' Passes the same UnitOfWork1 session that loaded ftp.
            Ralnono.Core.Import.importArticlesFournisseur(UnitOfWork1, SplashScreenManager1, ftp, False, Me)

        End If

    End Sub


    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick

        Me.Close()

    End Sub

    Private Sub LkUpFtp_EditValueChanged(sender As Object, e As EventArgs) Handles LkUpFtp.EditValueChanged


        ' Exceptions here are logged through Messaging.LogMsg rather than shown to the user.
        Try
            Dim ftp = UnitOfWork1.FindObject(Of ORDER.FTP)(New DevExpress.Data.Filtering.BinaryOperator("ftp_code", LkUpFtp.EditValue))
            If Not IsNothing(ftp) Then

                ' If ftp_fournisseur is Nothing the supplier field is cleared and a message is shown.
                If IsNothing(ftp.ftp_fournisseur) Then
                    TxtFournisseur.Text = ""
                    DevExpress.XtraEditors.XtraMessageBox.Show("Aucun fournisseur n'est renseigné pour ce paramètrage Ftp", "Fournisseur", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    TxtFournisseur.Text = ftp.ftp_fournisseur.cli_facintitule
                End If
                ' Line number and delimiter are filled even when the supplier is missing.
                TxtNumLigne.Text = ftp.ftp_numLigne
                TxtDelimite.Text = ftp.ftp_delimite

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Aucun paramètrage Ftp est renseigné pour le fournisseur choisi", "Fournisseur", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
