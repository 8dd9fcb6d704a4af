Namespace Global.LumisCore

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XIdentificationLumis
        Inherits DevExpress.XtraEditors.XtraForm

        'Form remplace la méthode Dispose pour nettoyer la liste des composants.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Requise par le Concepteur Windows Form
        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.LblLogin = New DevExpress.XtraEditors.LabelControl()
            Me.TxtLogin = New DevExpress.XtraEditors.TextEdit()
            Me.LblMotDePasse = New DevExpress.XtraEditors.LabelControl()
            Me.TxtMotDePasse = New DevExpress.XtraEditors.TextEdit()
            Me.BtnValider = New DevExpress.XtraEditors.SimpleButton()
            Me.BtnAnnuler = New DevExpress.XtraEditors.SimpleButton()
            Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork(Me.components)
            Me.SuspendLayout()
            '
            'LblLogin
            '
            Me.LblLogin.Location = New System.Drawing.Point(20, 23)
            Me.LblLogin.Name = "LblLogin"
            Me.LblLogin.Text = "Identifiant"
            '
            'TxtLogin
            '
            Me.TxtLogin.Location = New System.Drawing.Point(130, 20)
            Me.TxtLogin.Name = "TxtLogin"
            Me.TxtLogin.Size = New System.Drawing.Size(200, 20)
            Me.TxtLogin.TabIndex = 0
            '
            'LblMotDePasse
            '
            Me.LblMotDePasse.Location = New System.Drawing.Point(20, 57)
            Me.LblMotDePasse.Name = "LblMotDePasse"
            Me.LblMotDePasse.Text = "Mot de passe"
            '
            'TxtMotDePasse
            '
            Me.TxtMotDePasse.Location = New System.Drawing.Point(130, 54)
            Me.TxtMotDePasse.Name = "TxtMotDePasse"
            Me.TxtMotDePasse.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.TxtMotDePasse.Size = New System.Drawing.Size(200, 20)
            Me.TxtMotDePasse.TabIndex = 1
            '
            'BtnValider
            '
            Me.BtnValider.Location = New System.Drawing.Point(130, 92)
            Me.BtnValider.Name = "BtnValider"
            Me.BtnValider.Size = New System.Drawing.Size(95, 26)
            Me.BtnValider.TabIndex = 2
            Me.BtnValider.Text = "Valider"
            '
            'BtnAnnuler
            '
            Me.BtnAnnuler.Location = New System.Drawing.Point(235, 92)
            Me.BtnAnnuler.Name = "BtnAnnuler"
            Me.BtnAnnuler.Size = New System.Drawing.Size(95, 26)
            Me.BtnAnnuler.TabIndex = 3
            Me.BtnAnnuler.Text = "Annuler"
            '
            'XIdentificationLumis
            '
            Me.AcceptButton = Me.BtnValider
            Me.ClientSize = New System.Drawing.Size(352, 136)
            Me.Controls.Add(Me.LblLogin)
            Me.Controls.Add(Me.TxtLogin)
            Me.Controls.Add(Me.LblMotDePasse)
            Me.Controls.Add(Me.TxtMotDePasse)
            Me.Controls.Add(Me.BtnValider)
            Me.Controls.Add(Me.BtnAnnuler)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XIdentificationLumis"
            Me.Text = "Identification"
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents LblLogin As DevExpress.XtraEditors.LabelControl
        Friend WithEvents TxtLogin As DevExpress.XtraEditors.TextEdit
        Friend WithEvents LblMotDePasse As DevExpress.XtraEditors.LabelControl
        Friend WithEvents TxtMotDePasse As DevExpress.XtraEditors.TextEdit
        Friend WithEvents BtnValider As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents BtnAnnuler As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents UnitOfWork1 As DevExpress.Xpo.UnitOfWork
    End Class
End Namespace
