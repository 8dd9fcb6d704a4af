' Handles a manual clock-in/clock-out form. The operator enters an employee code and initials, and
' validating the initials looks up the matching employee and any production that employee still
' has open. The form then switches into one of two modes. It either offers clock-out for the open
' production, showing its start time, or offers clock-in, unlocking the order and operation
' fields. The handlers share m_employe and m_mode, and MajInformations shows the current mode once
' the lookup has finished.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class XPointageManuel
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Txtinitiales_Validated(sender As Object, e As EventArgs) Handles Txtinitiales.Validated
        Dim logerror As Boolean = True
        ' Both the code and the initials must match the same employee, so a correct code with the
        ' wrong initials is treated the same as an unknown code.
        m_employe = UnitOfWork1.FindObject(Of ORDER.EMPLOYE)(CriteriaOperator.And(New BinaryOperator("emp_code", Me.TxtCodeEmploye.Text), New BinaryOperator("emp_initiales", Me.Txtinitiales.Text)))
        If IsNothing(m_employe) Then
            Me.TxtNomEmploye.Text = "---Erreur initiales pour ce code employé"
            m_mode = ""
            ' Both action buttons are disabled so that no clocking can start without a matching
            ' employee.
            Me.SplPointage.Enabled = False
            Me.SplDepointage.Enabled = False
        Else
            Me.TxtNomEmploye.Text = m_employe.emp_nom & " " & m_employe.emp_prenom
            'récupération Pointage En cours
            Dim ProdEnCours As ORDER.PRODUCTION
            ProdEnCours = m_employe.PointageEnCours(UnitOfWork1)
            If Not IsNothing(ProdEnCours) Then
                Me.TxtOrdreFabrication.Text = ProdEnCours.of_code.of_code
                Me.TxtCodeOperation.Text = ProdEnCours.ope_code.ope_code
                ' The order and operation fields are locked to the open production, so the
                ' clock-out can only apply to that production.
                Me.TxtCodeOperation.Enabled = False
                Me.TxtOrdreFabrication.Enabled = False
                ' For example, a production that started at 08:15 shows "DEPOINTAGE", a line
                ' break, then "HEURE DEBUT:" followed by 08:15:00 in the culture's long time
                ' format.
                m_mode = "DEPOINTAGE" & vbCrLf & "HEURE DEBUT:" & ProdEnCours.pro_datedeb.ToLongTimeString
                Me.SplPointage.Enabled = False
                Me.SplDepointage.Enabled = True
                Me.SplDepointage.Focus()
            Else
                'pas de pointage en cours
                m_mode = "POINTAGE"
                Me.TxtCodeOperation.Enabled = True
                Me.TxtOrdreFabrication.Enabled = True
                Me.TxtOrdreFabrication.Focus()
                Me.SplPointage.Enabled = True
                Me.SplDepointage.Enabled = False
                ' SplPointage is focused last, so focus ends up there rather than on the order
                ' field.
                Me.SplPointage.Focus()
            End If
        End If
        ' This runs for every outcome; after a failed lookup m_mode is empty.
        MajInformations(Now, Me.TxtCodeEmploye.Text)
    End Sub

    Private Sub TxtCodeOperation_EditValueChanged(sender As Object, e As EventArgs) Handles TxtCodeOperation.EditValueChanged
        Dim ope As ORDER.OPERATION
        ' The lookup runs on every edit value change, so a partial or unknown code shows "---"
        ' until it matches an operation.
        ope = UnitOfWork1.FindObject(Of ORDER.OPERATION)(New BinaryOperator("ope_code", TxtCodeOperation.Text))
        If IsNothing(ope) Then
            Me.TxtLibOperation.Text = "---"
        Else
            Me.TxtLibOperation.Text = ope.ope_libelle
        End If
    End Sub

    Public Sub MajInformations(ByVal datepointage As DateTime, ByVal CodeEmploye As String)
        ' Only m_mode is displayed, so this has to run after the validation handler has set the
        ' mode.
        Me.MemoInformations.Text = "MODE :" & m_mode
    End Sub
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub
    Private Sub XPointageManuel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grids are configured before ActualiseHisto is called, and focus finally goes to the
        ' employee code field.
        Ralnono.Skin.GridView.GridNoFilterReadonly(GrdVw1, UnitOfWork1)
        Ralnono.Skin.GridView.GridNoFilterReadonly(GrvProd, UnitOfWork1)
        Me.GrvProd.OptionsView.ShowFooter = False
        ActualiseHisto()
        Ralnono.Skin.DataLayout.initControl(DataLayoutControl1, UnitOfWork1)
        Me.LayoutControlCodeEmploye.Control.Focus()
    End Sub

    Private Sub TxtCodeEmploye_EditValueChanged(sender As Object, e As EventArgs) Handles TxtCodeEmploye.EditValueChanged
        ' Any change to the employee code resets this field to the current time.
        m_dateprochainpointage = Now()
    End Sub

   
    Private Sub TxtCodeEmploye_Enter(sender As Object, e As EventArgs) Handles TxtCodeEmploye.Enter
        TxtCodeEmploye.SelectAll()
    End Sub

    Private Sub Txtinitiales_Enter(sender As Object, e As EventArgs) Handles Txtinitiales.Enter
        Txtinitiales.SelectAll()
    End Sub

    Private Sub TxtOrdreFabrication_Enter(sender As Object, e As EventArgs) Handles TxtOrdreFabrication.Enter
        TxtOrdreFabrication.SelectAll()
    End Sub

    Private Sub TxtCodeOperation_Enter(sender As Object, e As EventArgs) Handles TxtCodeOperation.Enter
        TxtCodeOperation.SelectAll()
    End Sub

    Private Sub SplQuitter_Click(sender As Object, e As EventArgs) Handles SplQuitter.Click
        Me.Close()
    End Sub

  
    Private Sub SplDepointage_Click(sender As Object, e As EventArgs) Handles SplDepointage.Click
        PointageDepointage()
    End Sub

    Private Sub SplAnnuler_Click(sender As Object, e As EventArgs) Handles SplAnnuler.Click
        NewPointage()

    End Sub
End Class
