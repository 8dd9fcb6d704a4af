' Form that edits a client or supplier record, set up by two constructors that fill shared fields
' for new-or-existing state, code and type. Closing the form passes the key 60_ plus the code to
' Verrouillage.supprimerVerrou, and showing it puts the cursor in the code editor.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports ZenvaLin.Ralnono.Core
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid

Partial Public Class XRUClientFiche
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal CodeClient As String, ByVal typeDoc As Integer, ByRef Lkp As LookUpEdit)

        InitializeComponent()
        m_new = True
        m_codeclient = CodeClient
        m_lkp = Lkp
        Me.modeSaisie = "LOOKUP"
        ' typeDoc 10 gives FOURNISSEUR; any other value, for example 3, gives CLIENT.
        If typeDoc = 10 Then
            m_type = "FOURNISSEUR"
        Else
            m_type = "CLIENT"
        End If
    End Sub

    Public Sub New(ByVal CodeClient As String, ByVal type As String)
        InitializeComponent()
        ' An empty or Nothing code means a new record and leaves m_codeclient unset.
        If String.IsNullOrEmpty(CodeClient) Then
            m_new = True
            m_type = type

        Else
            m_codeclient = CodeClient
            m_type = type
        End If

    End Sub


    Private Sub XRUClientFiche_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Ralnono.Core.Verrouillage.supprimerVerrou(60 & "_" & m_codeclient)
    End Sub

    Private Sub XRUClientFiche_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        cli_codeButtonEdit.Focus()
        cli_codeButtonEdit.SelectAll()
    End Sub

End Class
