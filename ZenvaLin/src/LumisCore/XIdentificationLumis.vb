Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Namespace Global.LumisCore

    ''' <summary>
    ''' Fenêtre d'identification au démarrage : contrôle l'identifiant et le mot de passe dans UTILISATEUR.
    ''' m_res vaut True quand l'utilisateur est reconnu ; GlobCodeUtilisateur, GlobNomUtilisateur et GlobDernLogin sont alors renseignés.
    ''' </summary>
    Public Class XIdentificationLumis

        Public m_res As Boolean = False

        Public Sub New(bModeAuto As Boolean, owner As Form)

            ' Cet appel est requis par le concepteur.
            InitializeComponent()

            Me.Owner = owner
        End Sub

        Private Sub XIdentificationLumis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            ' Propose le dernier identifiant mémorisé (DERN_LOG).
            Dim dic As Dictionary(Of String, String) = Nothing
            ZenvaLin.configUser.ChargePref(ZenvaLin.configUser.typePref.prefLogin, dic)
            If dic IsNot Nothing AndAlso dic.ContainsKey("DERN_LOG") Then TxtLogin.Text = dic("DERN_LOG")
        End Sub

        Private Sub BtnValider_Click(sender As Object, e As EventArgs) Handles BtnValider.Click
            Dim user = UnitOfWork1.FindObject(Of ZenvaLin.ORDER.UTILISATEUR)(New BinaryOperator("login", TxtLogin.Text))
            ' Un mot de passe vide en base se compare à une saisie vide.
            If user Is Nothing OrElse If(user.motDePasse, "") <> If(TxtMotDePasse.Text, "") Then
                m_res = False
                TxtMotDePasse.Text = ""
                XtraMessageBox.Show("Identifiant ou mot de passe incorrect.", "Identification", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ZenvaLin.ModMain.GlobCodeUtilisateur = user.CodeUtilisateur
            ZenvaLin.ModMain.GlobNomUtilisateur = user.Nom
            ZenvaLin.ModMain.GlobDernLogin = user.login
            ZenvaLin.configUser.MemoJsonApi(UnitOfWork1)
            m_res = True
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Private Sub BtnAnnuler_Click(sender As Object, e As EventArgs) Handles BtnAnnuler.Click
            m_res = False
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

    End Class
End Namespace
