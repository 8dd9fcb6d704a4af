''' <summary>
''' Creates or edits one FTP settings record through the bound collection XpCollFTP and the unit of
''' work UnitOfWork1. The constructor decides the mode from the code it receives. Load then either
''' adds a new bound item or filters the collection to that code, and keeps the current item in oFtp
''' for the buttons to use. Validate commits only when IsValide returns no error text, and Cancel
''' closes without committing.
''' </summary>
Public Class XRUFicheFTP
    Private m_new As Boolean
    Private m_codeFtp As Integer
    Private oFtp As ORDER.FTP

    Public Sub New(ByVal codeFtp As Integer)
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        m_codeFtp = codeFtp
        ' A code of 0 selects creation mode, and any other value is used as the ftp_code of an
        ' existing record.
        If m_codeFtp = 0 Then
            m_new = True
        Else
            m_new = False
        End If
    End Sub

    Private Sub XRUFicheFTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)
        Ralnono.skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)
        If m_new Then
            ' AddNew appends a new item so the editors write into it, and Current then returns
            ' that item.
            Me.BindingContext(XpCollFTP).AddNew()
            Me.Text = "Nouveau paramètrage"
            oFtp = CType(Me.BindingContext(XpCollFTP).Current, ORDER.FTP)
        Else
            Me.XpCollFTP.Criteria = New DevExpress.Data.Filtering.BinaryOperator("ftp_code", m_codeFtp)
            oFtp = CType(Me.BindingContext(XpCollFTP).Current, ORDER.FTP)
        End If

    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Dim string_error As String = ""
        Try
            If Not IsNothing(oFtp) Then
                ' An empty or null result means the record is valid. If oFtp is Nothing, the text
                ' stays empty and the commit still runs.
                string_error = oFtp.IsValide()
            End If
            If Not String.IsNullOrEmpty(string_error) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(string_error, "Erreurs", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            UnitOfWork1.CommitChanges()

            Me.Close()
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnAnnuler_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnAnnuler.ItemClick
        Me.Close()
    End Sub

    Private Sub ftp_repertoireLocalTextEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ftp_repertoireLocalTextEdit.ButtonClick
        Dim dialog As System.Windows.Forms.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Try
            If dialog.ShowDialog() = DialogResult.OK Then
                ' Trimming and then appending gives exactly one trailing backslash, so "C:\Data"
                ' and "C:\Data\" both become "C:\Data\".
                Me.ftp_repertoireLocalTextEdit.Text = dialog.SelectedPath.TrimEnd("\"c) & "\"
            End If

        Catch ex As Exception
            MessageBox.Show("Le fichier est déjà ouvert :  " + ex.Message)
        End Try

    End Sub

    Private Sub BarBtnTestConnexion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnTestConnexion.ItemClick
        Try
            ' Uses the values currently held in oFtp, so the test runs without committing
            ' anything.
            Dim ftpConnexion As New MyFTP(oFtp.ftp_hote, oFtp.ftp_port, oFtp.ftp_user, oFtp.ftp_mdp, oFtp.ftp_ttl, oFtp.ftp_ssh)
            If ftpConnexion.Connexion() Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Connexion réussie", "Test connexion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Echec de la connexion", "Test connexion", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub
End Class
