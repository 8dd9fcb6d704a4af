' Home screen form that builds its tile menu from the first DOSSIER record found and passes tile
' clicks to the MDI parent. On load, the tile layout follows the high-DPI level, InitTuile fills
' the tiles using the navbar given to the constructor, and a notification form opens when the
' record's demo option is set. The loading flag is cleared only when loading finishes without an
' exception, and it gates the keyboard shortcuts.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Public Class Xaccueil

    Private m_navbar As NavBarControl
    ''' <summary>
    ''' Stays True if loading throws, so the shortcut keys stay disabled.
    ''' </summary>
    Private m_isloading As Boolean = True
    Private m_colorStruc As Color = Color.DarkRed
    Private m_colorGestion As Color = Color.DarkRed
    Private m_colorAnalyse As Color = Color.DarkRed
    Private m_colorOutil As Color = Color.DimGray
    Private odos As ORDER.DOSSIER
    '*******************************************************************************************************************
    Sub New(ByVal onavbar As NavBarControl)
        InitializeComponent()
        m_navbar = onavbar
    End Sub

    Private Sub Xaccueil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ret As String = ""
        Try
            ' Takes a record whose dos_code is zero or more; if none exists, no tiles are built
            ' but loading still counts as finished.
            odos = UnitOfWork1.FindObject(Of ORDER.DOSSIER)(New BinaryOperator("dos_code", 0, BinaryOperatorType.GreaterOrEqual))
            If Not IsNothing(odos) Then
                If globNiveauHighDPI >= 1 Then
                    TileControl1.LayoutMode = TileControlLayoutMode.Adaptive
                Else
                    TileControl1.LayoutMode = TileControlLayoutMode.Default
                End If
                Ralnono.skin.Menu.InitTuile(UnitOfWork1, odos, SvgImageCollection1, m_navbar, TileControl1)
                If odos.soc_optDemo = True Then
                    Dim ofrm As New XruHomeNotif
                    ofrm.MdiParent = MdiParent
                    ofrm.Show()
                End If
            End If
            m_isloading = False
        Catch ex As Exception
            Ralnono.Core.Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub TileControl1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileControl1.ItemClick

        Dim omdi As XMdi
        Select Case e.Item.Tag
            Case "NavBarDossier"
                Dim ouser As ORDER.UTILISATEUR = UnitOfWork1.FindObject(Of ORDER.UTILISATEUR)(New BinaryOperator("CodeUtilisateur", GlobCodeUtilisateur))
                ' Only the two administrator profiles may follow the dossier tile; other users get
                ' a silent return.
                If Not ouser.CodeProfil = SuiviProdEnum.Profil.AdminRALNONO And Not ouser.CodeProfil = SuiviProdEnum.Profil.Administrateur Then
                    Return
                End If
        End Select
        ' Every other tag, including an allowed NavBarDossier, reaches LinkClick with the tag text
        ' as the link name.
        omdi = CType(MdiParent, XMdi)
        omdi.LinkClick(CStr(e.Item.Tag))

    End Sub


    Private Sub TileControl1_KeyUp(sender As Object, e As KeyEventArgs) Handles TileControl1.KeyUp
        If Not m_isloading Then
            ' F10 opens the lock form, F11 shows the parent's navbar, and F12 does nothing.
            Select Case e.KeyCode
                Case Keys.F10
                    Dim ofrmverrou As New XVerrou
                    ofrmverrou.MdiParent = MdiParent
                    ofrmverrou.Show()
                Case Keys.F11
                    Dim omdi As XMdi = CType(MdiParent, XMdi)
                    omdi.NavBarControl1.Visible = True
                Case Keys.F12
            End Select
        End If
    End Sub


End Class
