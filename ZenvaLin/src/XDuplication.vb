' Lets the user choose a client, delivery address and delivery date and time for duplicating an
' order, prefilled from the order passed to the constructor. Load copies that order's client and
' address into the lookups, defaults the date to tomorrow and limits the address list to that
' client. Validation looks up the chosen client and address in UnitOfWork1, stores them with the
' combined date and time in the public fields, then closes the form. m_DateLiv and m_HeureLiv are
' assigned only during validation, so closing with Fermer leaves them unchanged.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports ZenvaLin.Ralnono.Core
Imports ZenvaLin.Ralnono.skin
Public Class XDuplication
    ''' <summary>
    ''' Source order, read only in Load to prefill the editors.
    ''' </summary>
    Private m_ocom As ORDER.DOCENTETE
    Public m_oclient As ORDER.CLIENT
    Public m_DateLiv As DateTime
    Public m_HeureLiv As DateTime
    Public m_oLiv As ORDER.CLIENT_LIVRAISON

    Public Sub New(ocom As ORDER.DOCENTETE)
        InitializeComponent()
        m_ocom = ocom
    End Sub

    Private Sub XDuplication_Load(sender As Object, e As EventArgs) Handles Me.Load
        Ralnono.skin.Ribbon.InitSkin(RibbonControl1, UnitOfWork1)

        LkpClient.EditValue = m_ocom.doe_tiers.cli_code
        LkUpLiv.EditValue = m_ocom.clv_code
        m_oclient = m_ocom.doe_tiers

        DateLiv.EditValue = DateTime.Now.AddDays(1)
        ' Runs after LkpClient is set, so the address view is filtered by the prefilled client.
        ActualiseLiv()
    End Sub

    Sub ActualiseLiv()
        ' Keeps only addresses whose cli_code reference key equals the selected client code.
        XpVwLiv.Criteria = New BinaryOperator("cli_code!Key", LkpClient.EditValue)
    End Sub

    Private Sub BarBtnValider_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnValider.ItemClick
        Dim oClient As ORDER.CLIENT
        Dim olivraison As ORDER.CLIENT_LIVRAISON
        Dim DateEncour As New DateTime
        Try
            oClient = UnitOfWork1.FindObject(Of ORDER.CLIENT)(New BinaryOperator("cli_code", LkpClient.EditValue))
            If IsNothing(oClient) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Veuillez choisir un client", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not IsNothing(oClient) Then
                m_oclient = oClient
                ' An empty date editor converts to DateTime.MinValue, which the check below
                ' rejects.
                m_DateLiv = DateLiv.EditValue
                DateEncour = TimeLiv.EditValue

                If IsNothing(m_oclient) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Veuillez choisir un client", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If IsNothing(m_DateLiv) = True Or m_DateLiv = DateTime.MinValue Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Veuillez choisir une date de liv./Retr.", "Duplication", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' If no address matches the lookup value, m_oLiv becomes Nothing.
                olivraison = UnitOfWork1.FindObject(Of ORDER.CLIENT_LIVRAISON)(New BinaryOperator("clv_code", LkUpLiv.EditValue))
                m_oLiv = olivraison

                If IsNothing(m_DateLiv) = False And DateTime.MinValue <> m_DateLiv Then
                    ' Takes the day from the date editor and the hour and minute from the time
                    ' editor; a time of 14:35:50 gives that day at 14:35, dropping seconds.
                    DateEncour = DateSerial(m_DateLiv.Year, m_DateLiv.Month, m_DateLiv.Day)
                    DateEncour = DateEncour.AddHours(CDate(TimeLiv.EditValue).Hour)
                    DateEncour = DateEncour.AddMinutes(CDate(TimeLiv.EditValue).Minute)

                    m_HeureLiv = DateEncour
                End If
            End If
            ' Any exception before this point is logged and the form stays open.
            Me.Close()
        Catch ex As Exception
            Messaging.LogMsg(ex)
        End Try
    End Sub

    Private Sub BarBtnFermer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarBtnFermer.ItemClick
        Me.Close()
    End Sub
End Class
